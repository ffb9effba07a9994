<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC113010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC113010))
        Me.m_FormRibbonPageCategory1 = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.m_FormRibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.m_CommandsRibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnGuardar = New DevExpress.XtraBars.BarButtonItem()
        Me.GrupoDatosGenerales = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_RfcEmisor = New DevExpress.XtraEditors.TextEdit()
        Me.txt_RazonSocial = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefono = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorreo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDistribuidor = New DevExpress.XtraEditors.TextEdit()
        Me.GrupoLicencia = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GrupoComentarios = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdProyecto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicenciaSerial = New DevExpress.XtraEditors.TextEdit()
        Me.m_ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrupoDatosGenerales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoDatosGenerales.SuspendLayout()
        CType(Me.txt_RfcEmisor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_RazonSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorreo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDistribuidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrupoLicencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoLicencia.SuspendLayout()
        CType(Me.GrupoComentarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoComentarios.SuspendLayout()
        CType(Me.txtIdProyecto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLicenciaSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGuardar})
        Me.RibbonControl.LargeImages = Me.m_ImageCollection
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.m_FormRibbonPageCategory1})
        Me.RibbonControl.Size = New System.Drawing.Size(550, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GroupControl2)
        Me.ClientPanel.Controls.Add(Me.GrupoComentarios)
        Me.ClientPanel.Controls.Add(Me.GrupoLicencia)
        Me.ClientPanel.Controls.Add(Me.GrupoDatosGenerales)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(550, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "1-16x16.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Catalogo1.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "4-16x16.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Ventas_V2_032x032_RGB.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Pad_16x16_RGB.ico")
        '
        'm_FormRibbonPageCategory1
        '
        Me.m_FormRibbonPageCategory1.Color = System.Drawing.Color.Empty
        Me.m_FormRibbonPageCategory1.Name = "m_FormRibbonPageCategory1"
        Me.m_FormRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.m_FormRibbonPage1})
        Me.m_FormRibbonPageCategory1.Text = "eFacturas"
        '
        'm_FormRibbonPage1
        '
        Me.m_FormRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.m_CommandsRibbonPageGroup})
        Me.m_FormRibbonPage1.Name = "m_FormRibbonPage1"
        Me.m_FormRibbonPage1.Text = "eFacturas"
        '
        'm_CommandsRibbonPageGroup
        '
        Me.m_CommandsRibbonPageGroup.ItemLinks.Add(Me.btnGuardar)
        Me.m_CommandsRibbonPageGroup.Name = "m_CommandsRibbonPageGroup"
        Me.m_CommandsRibbonPageGroup.Text = "Acciones"
        '
        'btnGuardar
        '
        Me.btnGuardar.Caption = "&Guardar"
        Me.btnGuardar.Id = 9
        Me.btnGuardar.LargeGlyph = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Ventas_V2_032x032_RGB
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'GrupoDatosGenerales
        '
        Me.GrupoDatosGenerales.Controls.Add(Me.LabelControl3)
        Me.GrupoDatosGenerales.Controls.Add(Me.LabelControl2)
        Me.GrupoDatosGenerales.Controls.Add(Me.txt_RfcEmisor)
        Me.GrupoDatosGenerales.Controls.Add(Me.txt_RazonSocial)
        Me.GrupoDatosGenerales.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrupoDatosGenerales.Location = New System.Drawing.Point(0, 0)
        Me.GrupoDatosGenerales.Name = "GrupoDatosGenerales"
        Me.GrupoDatosGenerales.Size = New System.Drawing.Size(550, 81)
        Me.GrupoDatosGenerales.TabIndex = 0
        Me.GrupoDatosGenerales.Text = "Datos Generales"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl3.Location = New System.Drawing.Point(93, 53)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Proveedor:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl2.Location = New System.Drawing.Point(110, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "R.F.C.:"
        '
        'txt_RfcEmisor
        '
        Me.txt_RfcEmisor.Enabled = False
        Me.txt_RfcEmisor.Location = New System.Drawing.Point(149, 24)
        Me.txt_RfcEmisor.MenuManager = Me.RibbonControl
        Me.txt_RfcEmisor.Name = "txt_RfcEmisor"
        Me.txt_RfcEmisor.Size = New System.Drawing.Size(304, 20)
        Me.txt_RfcEmisor.TabIndex = 0
        '
        'txt_RazonSocial
        '
        Me.txt_RazonSocial.Enabled = False
        Me.txt_RazonSocial.Location = New System.Drawing.Point(149, 50)
        Me.txt_RazonSocial.MenuManager = Me.RibbonControl
        Me.txt_RazonSocial.Name = "txt_RazonSocial"
        Me.txt_RazonSocial.Size = New System.Drawing.Size(304, 20)
        Me.txt_RazonSocial.TabIndex = 1
        '
        'txtNombreContacto
        '
        Me.txtNombreContacto.Location = New System.Drawing.Point(149, 24)
        Me.txtNombreContacto.MenuManager = Me.RibbonControl
        Me.txtNombreContacto.Name = "txtNombreContacto"
        Me.txtNombreContacto.Size = New System.Drawing.Size(304, 20)
        Me.txtNombreContacto.TabIndex = 2
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(149, 50)
        Me.txtTelefono.MenuManager = Me.RibbonControl
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(304, 20)
        Me.txtTelefono.TabIndex = 3
        '
        'txtCorreo
        '
        Me.txtCorreo.Location = New System.Drawing.Point(149, 76)
        Me.txtCorreo.MenuManager = Me.RibbonControl
        Me.txtCorreo.Name = "txtCorreo"
        Me.txtCorreo.Size = New System.Drawing.Size(304, 20)
        Me.txtCorreo.TabIndex = 4
        '
        'txtDistribuidor
        '
        Me.txtDistribuidor.Location = New System.Drawing.Point(149, 102)
        Me.txtDistribuidor.MenuManager = Me.RibbonControl
        Me.txtDistribuidor.Name = "txtDistribuidor"
        Me.txtDistribuidor.Size = New System.Drawing.Size(304, 20)
        Me.txtDistribuidor.TabIndex = 5
        '
        'GrupoLicencia
        '
        Me.GrupoLicencia.Controls.Add(Me.LabelControl9)
        Me.GrupoLicencia.Controls.Add(Me.LabelControl7)
        Me.GrupoLicencia.Controls.Add(Me.LabelControl6)
        Me.GrupoLicencia.Controls.Add(Me.LabelControl5)
        Me.GrupoLicencia.Controls.Add(Me.txtDistribuidor)
        Me.GrupoLicencia.Controls.Add(Me.txtCorreo)
        Me.GrupoLicencia.Controls.Add(Me.txtTelefono)
        Me.GrupoLicencia.Controls.Add(Me.txtNombreContacto)
        Me.GrupoLicencia.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrupoLicencia.Location = New System.Drawing.Point(0, 81)
        Me.GrupoLicencia.Name = "GrupoLicencia"
        Me.GrupoLicencia.Size = New System.Drawing.Size(550, 139)
        Me.GrupoLicencia.TabIndex = 1
        Me.GrupoLicencia.Text = "Datos Contacto Comercial"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl9.Location = New System.Drawing.Point(31, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "Nombre del Contacto:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Location = New System.Drawing.Point(97, 53)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Teléfono:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl6.Location = New System.Drawing.Point(97, 79)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Correo:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl5.Location = New System.Drawing.Point(76, 105)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "Distribuidor:"
        '
        'GrupoComentarios
        '
        Me.GrupoComentarios.Controls.Add(Me.LabelControl11)
        Me.GrupoComentarios.Controls.Add(Me.txtIdProyecto)
        Me.GrupoComentarios.Controls.Add(Me.LabelControl10)
        Me.GrupoComentarios.Controls.Add(Me.txtLicenciaSerial)
        Me.GrupoComentarios.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrupoComentarios.Location = New System.Drawing.Point(0, 220)
        Me.GrupoComentarios.Name = "GrupoComentarios"
        Me.GrupoComentarios.Size = New System.Drawing.Size(550, 88)
        Me.GrupoComentarios.TabIndex = 2
        Me.GrupoComentarios.Text = "Datos Licencia"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl11.Location = New System.Drawing.Point(87, 53)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl11.TabIndex = 12
        Me.LabelControl11.Text = "Id. Proyecto:"
        '
        'txtIdProyecto
        '
        Me.txtIdProyecto.Enabled = False
        Me.txtIdProyecto.Location = New System.Drawing.Point(149, 50)
        Me.txtIdProyecto.MenuManager = Me.RibbonControl
        Me.txtIdProyecto.Name = "txtIdProyecto"
        Me.txtIdProyecto.Size = New System.Drawing.Size(304, 20)
        Me.txtIdProyecto.TabIndex = 11
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl10.Location = New System.Drawing.Point(93, 27)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl10.TabIndex = 10
        Me.LabelControl10.Text = "Licencia:"
        '
        'txtLicenciaSerial
        '
        Me.txtLicenciaSerial.Enabled = False
        Me.txtLicenciaSerial.Location = New System.Drawing.Point(149, 24)
        Me.txtLicenciaSerial.MenuManager = Me.RibbonControl
        Me.txtLicenciaSerial.Name = "txtLicenciaSerial"
        Me.txtLicenciaSerial.Size = New System.Drawing.Size(304, 20)
        Me.txtLicenciaSerial.TabIndex = 5
        '
        'm_ImageCollection
        '
        Me.m_ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.m_ImageCollection.ImageStream = CType(resources.GetObject("m_ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.m_ImageCollection.Images.SetKeyName(0, "0-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(1, "1-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(2, "2-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(3, "3-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(4, "4-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(5, "5-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(6, "6-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(7, "7-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(8, "8-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(9, "9-32x32.gif")
        Me.m_ImageCollection.Images.SetKeyName(10, "Busqueda.gif")
        Me.m_ImageCollection.Images.SetKeyName(11, "Ventas_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(12, "Contabilidad_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(13, "Compras_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(14, "Bodega_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(15, "Produccion_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(16, "PuntoDeVenta_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(17, "Parametros_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(18, "Servicios_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(19, "Nomina_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(20, "Personal_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(21, "Activos Fijos_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(22, "Documentacion_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(23, "Finanz_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(24, "Proyectos_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(25, "Capital_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(26, "PropiedadRaiz_V2_032x032_RGB.ico")
        Me.m_ImageCollection.Images.SetKeyName(27, "Repuestos_V2_032x032_RGB.ico")
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 308)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(550, 104)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Comentarios"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Firebrick
        Me.LabelControl12.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(532, 28)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Por favor, escriba cualquier sugerencia o comentario que tenga para mejorar nuest" &
    "ro producto o servicio al cliente."
        '
        'xFEC113010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 580)
        Me.Name = "xFEC113010"
        Me.Text = "Capturador de Cambios 3.3-4.0"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrupoDatosGenerales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoDatosGenerales.ResumeLayout(False)
        Me.GrupoDatosGenerales.PerformLayout()
        CType(Me.txt_RfcEmisor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_RazonSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorreo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDistribuidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrupoLicencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoLicencia.ResumeLayout(False)
        Me.GrupoLicencia.PerformLayout()
        CType(Me.GrupoComentarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoComentarios.ResumeLayout(False)
        Me.GrupoComentarios.PerformLayout()
        CType(Me.txtIdProyecto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLicenciaSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGuardar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents m_FormRibbonPageCategory1 As DevExpress.XtraBars.Ribbon.RibbonPageCategory
    Friend WithEvents m_FormRibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents m_CommandsRibbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrupoLicencia As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicenciaSerial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdProyecto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrupoComentarios As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCorreo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelefono As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNombreContacto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrupoDatosGenerales As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_RfcEmisor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_RazonSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDistribuidor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents m_ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
End Class
