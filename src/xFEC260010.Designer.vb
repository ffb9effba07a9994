<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC260010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC260010))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTodoXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFiltarXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonSolitar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonBuscar = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TextFoliosComprados = New DevExpress.XtraEditors.TextEdit()
        Me.TextFoliosDisponibles = New DevExpress.XtraEditors.TextEdit()
        Me.TextFoliosConsumidos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TextFoliosComprados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFoliosDisponibles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFoliosConsumidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSolitar, Me.BarButtonImprimir, Me.BarButtonBuscar, Me.BarButtonConsulta, Me.BarButtonFiltarXLS, Me.BarButtonTodoXLS})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 20
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(703, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Controls.Add(Me.PanelControl3)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(703, 216)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "16x16_cuaderno1.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "16x16_Find1.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "16x16_Consultar.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "16x16_DownloadXML.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "16x16_CALCUL.BMP")
        Me.ImageCollection1.Images.SetKeyName(1, "16x16_Iniciar.png")
        Me.ImageCollection1.Images.SetKeyName(2, "16x16_basura.gif")
        Me.ImageCollection1.Images.SetKeyName(3, "16x16_CotizarServicios.png")
        Me.ImageCollection1.Images.SetKeyName(4, "16x16_Solicitar_Factura.png")
        Me.ImageCollection1.Images.SetKeyName(5, "16x16_cuentas.png")
        Me.ImageCollection1.Images.SetKeyName(6, "16x16_Email.png")
        Me.ImageCollection1.Images.SetKeyName(7, "16x16_Promtuario.png")
        Me.ImageCollection1.Images.SetKeyName(8, "16x16_DownloadXML.png")
        Me.ImageCollection1.Images.SetKeyName(9, "16x16_Notificaciones.png")
        Me.ImageCollection1.Images.SetKeyName(10, "16x16_Agregar.bmp")
        Me.ImageCollection1.Images.SetKeyName(11, "16x16_EJECUT.BMP")
        Me.ImageCollection1.Images.SetKeyName(12, "16x16_Editar.bmp")
        Me.ImageCollection1.Images.SetKeyName(13, "16x16_registro5.png")
        Me.ImageCollection1.Images.SetKeyName(14, "16x16_Descargar.bmp")
        Me.ImageCollection1.Images.SetKeyName(15, "16x16_CotizarServicios.bmp")
        Me.ImageCollection1.Images.SetKeyName(16, "16x16_Comunicacion.bmp")
        Me.ImageCollection1.Images.SetKeyName(17, "16x16_Asistencia.bmp")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menú Principal"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonConsulta)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonTodoXLS)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonFiltarXLS)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Acciones"
        '
        'BarButtonConsulta
        '
        Me.BarButtonConsulta.Caption = "Carga de Folios"
        Me.BarButtonConsulta.Id = 16
        Me.BarButtonConsulta.ImageOptions.LargeImageIndex = 17
        Me.BarButtonConsulta.Name = "BarButtonConsulta"
        '
        'BarButtonTodoXLS
        '
        Me.BarButtonTodoXLS.Caption = "Todo XLS"
        Me.BarButtonTodoXLS.Id = 19
        Me.BarButtonTodoXLS.ImageOptions.LargeImageIndex = 16
        Me.BarButtonTodoXLS.Name = "BarButtonTodoXLS"
        '
        'BarButtonFiltarXLS
        '
        Me.BarButtonFiltarXLS.Caption = "Filtrar XLS"
        Me.BarButtonFiltarXLS.Id = 17
        Me.BarButtonFiltarXLS.ImageOptions.LargeImageIndex = 15
        Me.BarButtonFiltarXLS.Name = "BarButtonFiltarXLS"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonSolitar)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonImprimir)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonBuscar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Acciones Complementarias"
        '
        'BarButtonSolitar
        '
        Me.BarButtonSolitar.Caption = "Solicitar Folios"
        Me.BarButtonSolitar.Id = 13
        Me.BarButtonSolitar.ImageOptions.LargeImageIndex = 11
        Me.BarButtonSolitar.Name = "BarButtonSolitar"
        '
        'BarButtonImprimir
        '
        Me.BarButtonImprimir.Caption = "Contactar a un Ejecutivo"
        Me.BarButtonImprimir.Id = 14
        Me.BarButtonImprimir.ImageOptions.LargeImageIndex = 10
        Me.BarButtonImprimir.Name = "BarButtonImprimir"
        '
        'BarButtonBuscar
        '
        Me.BarButtonBuscar.Caption = "Ver Instructivo"
        Me.BarButtonBuscar.Id = 15
        Me.BarButtonBuscar.ImageOptions.LargeImageIndex = 12
        Me.BarButtonBuscar.Name = "BarButtonBuscar"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.TextFoliosComprados)
        Me.PanelControl3.Controls.Add(Me.TextFoliosDisponibles)
        Me.PanelControl3.Controls.Add(Me.TextFoliosConsumidos)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(703, 74)
        Me.PanelControl3.TabIndex = 1
        '
        'TextFoliosComprados
        '
        Me.TextFoliosComprados.EditValue = "0"
        Me.TextFoliosComprados.Enabled = False
        Me.TextFoliosComprados.Location = New System.Drawing.Point(12, 33)
        Me.TextFoliosComprados.MenuManager = Me.RibbonControl
        Me.TextFoliosComprados.Name = "TextFoliosComprados"
        Me.TextFoliosComprados.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFoliosComprados.Properties.Appearance.Options.UseFont = True
        Me.TextFoliosComprados.Properties.DisplayFormat.FormatString = "n0"
        Me.TextFoliosComprados.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextFoliosComprados.Properties.EditFormat.FormatString = "n0"
        Me.TextFoliosComprados.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextFoliosComprados.Size = New System.Drawing.Size(167, 26)
        Me.TextFoliosComprados.TabIndex = 5
        '
        'TextFoliosDisponibles
        '
        Me.TextFoliosDisponibles.Enabled = False
        Me.TextFoliosDisponibles.Location = New System.Drawing.Point(504, 31)
        Me.TextFoliosDisponibles.MenuManager = Me.RibbonControl
        Me.TextFoliosDisponibles.Name = "TextFoliosDisponibles"
        Me.TextFoliosDisponibles.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFoliosDisponibles.Properties.Appearance.Options.UseFont = True
        Me.TextFoliosDisponibles.Size = New System.Drawing.Size(167, 26)
        Me.TextFoliosDisponibles.TabIndex = 4
        '
        'TextFoliosConsumidos
        '
        Me.TextFoliosConsumidos.Enabled = False
        Me.TextFoliosConsumidos.Location = New System.Drawing.Point(277, 33)
        Me.TextFoliosConsumidos.MenuManager = Me.RibbonControl
        Me.TextFoliosConsumidos.Name = "TextFoliosConsumidos"
        Me.TextFoliosConsumidos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFoliosConsumidos.Properties.Appearance.Options.UseFont = True
        Me.TextFoliosConsumidos.Size = New System.Drawing.Size(167, 26)
        Me.TextFoliosConsumidos.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(528, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(120, 25)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Disponibles"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(294, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(127, 25)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Consumidos"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(152, 25)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Comprados"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 74)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(703, 142)
        Me.PanelControl1.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(699, 138)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Folio"
        Me.GridColumn1.DisplayFormat.FormatString = "#.###"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "Folio"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 20
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Estatus"
        Me.GridColumn2.FieldName = "Estatus"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 20
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "RFC"
        Me.GridColumn3.FieldName = "EmpresaRFC"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Width = 20
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Fecha"
        Me.GridColumn4.FieldName = "Column 2"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Ingresos"
        Me.GridColumn5.FieldName = "Column 1"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Egresos"
        Me.GridColumn6.FieldName = "Column3"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Saldo"
        Me.GridColumn7.FieldName = "Column4"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        '
        'xFEC260010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(703, 377)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC260010"
        Me.Text = "Consulta de Folios"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TextFoliosComprados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFoliosDisponibles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFoliosConsumidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonSolitar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFiltarXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextFoliosComprados As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextFoliosDisponibles As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextFoliosConsumidos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonTodoXLS As DevExpress.XtraBars.BarButtonItem
End Class
