<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1100010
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1100010))
        Me.rpAdministracion = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgAcciones = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbiNuevo = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiModificar = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEliminar = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiTablasUsoGenerico = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSucursales = New DevExpress.XtraBars.BarButtonItem()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.gcSucursales = New DevExpress.XtraGrid.GridControl()
        Me.gvSucursales = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNombreComercial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rpgAccionesExtra = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgFiltros = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.colCodigoTipoSucursal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCodigoCiudad = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiNuevo, Me.bbiModificar, Me.bbiEliminar, Me.bbiTablasUsoGenerico, Me.bbiSucursales})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 15
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpAdministracion})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.gcSucursales)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "ibook_new.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "ibook_edit.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "ibook_delete.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "ibook_preview.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "filter.png")
        '
        'rpAdministracion
        '
        Me.rpAdministracion.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgAcciones})
        Me.rpAdministracion.Name = "rpAdministracion"
        Me.rpAdministracion.Text = "Administración"
        '
        'rpgAcciones
        '
        Me.rpgAcciones.ItemLinks.Add(Me.bbiNuevo)
        Me.rpgAcciones.ItemLinks.Add(Me.bbiModificar)
        Me.rpgAcciones.ItemLinks.Add(Me.bbiEliminar)
        Me.rpgAcciones.Name = "rpgAcciones"
        Me.rpgAcciones.Text = "Acciones"
        '
        'bbiNuevo
        '
        Me.bbiNuevo.Caption = "Nuevo"
        Me.bbiNuevo.Id = 9
        Me.bbiNuevo.LargeImageIndex = 2
        Me.bbiNuevo.Name = "bbiNuevo"
        ToolTipTitleItem1.Text = "Nuevo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Agrega un nuevo empleado"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>F2</b> - Agregar"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbiNuevo.SuperTip = SuperToolTip1
        '
        'bbiModificar
        '
        Me.bbiModificar.Caption = "Modificar"
        Me.bbiModificar.Id = 10
        Me.bbiModificar.LargeImageIndex = 4
        Me.bbiModificar.Name = "bbiModificar"
        ToolTipTitleItem3.Text = "Modificar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica los datos del empleado seleccionado"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<b>F2</b> - Agregar"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bbiModificar.SuperTip = SuperToolTip2
        '
        'bbiEliminar
        '
        Me.bbiEliminar.Caption = "Eliminar"
        Me.bbiEliminar.Id = 11
        Me.bbiEliminar.LargeImageIndex = 3
        Me.bbiEliminar.Name = "bbiEliminar"
        ToolTipTitleItem5.Text = "Eliminar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Elimina el empleado seleccionado"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "<b>F2</b> - Agregar"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.bbiEliminar.SuperTip = SuperToolTip3
        '
        'bbiTablasUsoGenerico
        '
        Me.bbiTablasUsoGenerico.Caption = "Tablas de uso génerario"
        Me.bbiTablasUsoGenerico.Id = 13
        Me.bbiTablasUsoGenerico.LargeImageIndex = 5
        Me.bbiTablasUsoGenerico.Name = "bbiTablasUsoGenerico"
        '
        'bbiSucursales
        '
        Me.bbiSucursales.Caption = "Relación de sucursales"
        Me.bbiSucursales.Id = 14
        Me.bbiSucursales.LargeImageIndex = 5
        Me.bbiSucursales.Name = "bbiSucursales"
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "ibook32_new.gif")
        Me.LargeImageCollection.Images.SetKeyName(1, "ibook32_modify.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "ibook32_delete.gif")
        Me.LargeImageCollection.Images.SetKeyName(3, "ibook32_preview.gif")
        Me.LargeImageCollection.Images.SetKeyName(4, "filter32.png")
        Me.LargeImageCollection.Images.SetKeyName(5, "tablero32.png")
        '
        'gcSucursales
        '
        Me.gcSucursales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSucursales.Location = New System.Drawing.Point(0, 0)
        Me.gcSucursales.MainView = Me.gvSucursales
        Me.gcSucursales.MenuManager = Me.RibbonControl
        Me.gcSucursales.Name = "gcSucursales"
        Me.gcSucursales.Size = New System.Drawing.Size(780, 417)
        Me.gcSucursales.TabIndex = 0
        Me.gcSucursales.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSucursales})
        '
        'gvSucursales
        '
        Me.gvSucursales.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNombre, Me.colNombreComercial, Me.colCodigoTipoSucursal, Me.colCodigoCiudad})
        Me.gvSucursales.GridControl = Me.gcSucursales
        Me.gvSucursales.GroupPanelText = "Datos de relación de sucursales"
        Me.gvSucursales.Name = "gvSucursales"
        Me.gvSucursales.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSucursales.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSucursales.OptionsBehavior.Editable = False
        Me.gvSucursales.OptionsBehavior.ReadOnly = True
        Me.gvSucursales.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colNombre
        '
        Me.colNombre.Caption = "Nombre"
        Me.colNombre.FieldName = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.Visible = True
        Me.colNombre.VisibleIndex = 0
        Me.colNombre.Width = 89
        '
        'colNombreComercial
        '
        Me.colNombreComercial.Caption = "NombreComercial"
        Me.colNombreComercial.FieldName = "NombreComercial"
        Me.colNombreComercial.Name = "colNombreComercial"
        Me.colNombreComercial.Visible = True
        Me.colNombreComercial.VisibleIndex = 1
        '
        'rpgAccionesExtra
        '
        Me.rpgAccionesExtra.ItemLinks.Add(Me.bbiNuevo)
        Me.rpgAccionesExtra.ItemLinks.Add(Me.bbiModificar)
        Me.rpgAccionesExtra.ItemLinks.Add(Me.bbiEliminar)
        Me.rpgAccionesExtra.Name = "rpgAccionesExtra"
        Me.rpgAccionesExtra.Text = "Acciones"
        '
        'rpgFiltros
        '
        Me.rpgFiltros.Name = "rpgFiltros"
        Me.rpgFiltros.Text = "Filtros disponibles"
        '
        'colCodigoTipoSucursal
        '
        Me.colCodigoTipoSucursal.Caption = "CodigoTipoSucursal"
        Me.colCodigoTipoSucursal.FieldName = "CodigoTipoSucursal"
        Me.colCodigoTipoSucursal.Name = "colCodigoTipoSucursal"
        Me.colCodigoTipoSucursal.Visible = True
        Me.colCodigoTipoSucursal.VisibleIndex = 2
        '
        'colCodigoCiudad
        '
        Me.colCodigoCiudad.Caption = "CodigoCiudad"
        Me.colCodigoCiudad.FieldName = "CodigoCiudad"
        Me.colCodigoCiudad.Name = "colCodigoCiudad"
        Me.colCodigoCiudad.Visible = True
        Me.colCodigoCiudad.VisibleIndex = 3
        '
        'xFEC1100010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC1100010"
        Me.Text = "Relación de sucursales"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bbiNuevo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpAdministracion As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents gcSucursales As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSucursales As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bbiModificar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEliminar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rpgAcciones As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgAccionesExtra As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgFiltros As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colNombreComercial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bbiTablasUsoGenerico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSucursales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colCodigoTipoSucursal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodigoCiudad As DevExpress.XtraGrid.Columns.GridColumn

End Class
