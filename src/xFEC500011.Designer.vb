Imports DevExpress.Utils
Imports DevExpress.XtraBars
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC500011
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500011))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ciDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.btNuevoDocumento = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem6 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem4 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.lblTitulo = New DevExpress.XtraBars.BarStaticItem()
        Me.lblStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CiSideNavigation = New DevExpress.XtraNavBar.NavBarControl()
        Me.ciPanelBusquedaAvanzada = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ciGroupControlContainerOpcionesBusqueda = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.btnEjecutarBusquedaAvanzada = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection()
        Me.cmbStatusFacturaBusquedaAvanzada = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTipoComprobante = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.ciGroupControlContainerFiltros = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.ciRtnRfc = New DevExpress.XtraEditors.LabelControl()
        Me.ciClienteSociedad = New DevExpress.XtraEditors.LabelControl()
        Me.ciPanelFiltros = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ciDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CiSideNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CiSideNavigation.SuspendLayout()
        Me.ciGroupControlContainerOpcionesBusqueda.SuspendLayout()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatusFacturaBusquedaAvanzada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ciGroupControlContainerFiltros.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "add")
        Me.ImageCollection1.Images.SetKeyName(1, "validar")
        Me.ImageCollection1.Images.SetKeyName(2, "edit")
        Me.ImageCollection1.Images.SetKeyName(3, "filter")
        Me.ImageCollection1.Images.SetKeyName(4, "emitir_factura")
        Me.ImageCollection1.Images.SetKeyName(5, "cancelar")
        Me.ImageCollection1.Images.SetKeyName(6, "imagen6")
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 54)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(644, 33)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ciDetalles)
        Me.PanelControl2.Controls.Add(Me.CiSideNavigation)
        Me.PanelControl2.Controls.Add(Me.ProgressControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 87)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(644, 350)
        Me.PanelControl2.TabIndex = 1
        '
        'ciDetalles
        '
        Me.ciDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ciDetalles.Location = New System.Drawing.Point(205, 2)
        Me.ciDetalles.MainView = Me.GridView1
        Me.ciDetalles.MenuManager = Me.BarManager1
        Me.ciDetalles.Name = "ciDetalles"
        Me.ciDetalles.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.ciDetalles.Size = New System.Drawing.Size(437, 346)
        Me.ciDetalles.TabIndex = 1
        Me.ciDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn7, Me.GridColumn23, Me.GridColumn3, Me.GridColumn2, Me.GridColumn5, Me.GridColumn6, Me.GridColumn8, Me.GridColumn13, Me.GridColumn14, Me.GridColumn16, Me.GridColumn17, Me.GridColumn22})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
        Me.GridView1.GridControl = Me.ciDetalles
        Me.GridView1.GroupPanelText = "Arrastre aquí la columna por la que desea agrupar los resultados"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = " "
        Me.GridColumn10.FieldName = "Seleccionado"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 32
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Id."
        Me.GridColumn7.FieldName = "Id."
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Id.", "Count ={0}")})
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 25
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Fecha"
        Me.GridColumn23.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn23.FieldName = "FechaOperacion"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 2
        Me.GridColumn23.Width = 33
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Serie"
        Me.GridColumn3.FieldName = "Serie"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 33
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "No. Orden"
        Me.GridColumn2.FieldName = "NumeroOrden"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        Me.GridColumn2.Width = 72
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Serie"
        Me.GridColumn5.FieldName = "Status"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 5
        Me.GridColumn5.Width = 32
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "StatusFactura"
        Me.GridColumn6.FieldName = "StatusFactura"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 6
        Me.GridColumn6.Width = 32
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Letra"
        Me.GridColumn8.FieldName = "LetraFactura"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 32
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Subtotal"
        Me.GridColumn13.DisplayFormat.FormatString = "C2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "Subtotal"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        Me.GridColumn13.Width = 32
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Total"
        Me.GridColumn14.DisplayFormat.FormatString = "C2"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "Total"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 9
        Me.GridColumn14.Width = 32
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Creación"
        Me.GridColumn16.DisplayFormat.FormatString = "C2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "FechaCreacion"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 10
        Me.GridColumn16.Width = 61
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Usuario"
        Me.GridColumn17.FieldName = "UsuarioCreacion"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Referencia"
        Me.GridColumn22.FieldName = "Referencia"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.StatusBar})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Restricciones de la aplicación", New System.Guid("e4d2efbb-a127-475c-875d-a15d9b86f060"))})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl5)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btNuevoDocumento, Me.BarLargeButtonItem1, Me.BarLargeButtonItem4, Me.BarStaticItem1, Me.lblTitulo, Me.lblStatus, Me.BarLargeButtonItem2, Me.BarLargeButtonItem6, Me.BarLargeButtonItem5})
        Me.BarManager1.LargeImages = Me.ImageCollection1
        Me.BarManager1.MainMenu = Me.MainMenu
        Me.BarManager1.MaxItemId = 17
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemProgressBar2})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Barra Principal"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btNuevoDocumento), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem5)})
        Me.MainMenu.OptionsBar.AllowQuickCustomization = False
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Barra Principal"
        '
        'btNuevoDocumento
        '
        Me.btNuevoDocumento.Caption = "Nuevo documento"
        Me.btNuevoDocumento.CategoryGuid = New System.Guid("e4d2efbb-a127-475c-875d-a15d9b86f060")
        Me.btNuevoDocumento.Enabled = False
        Me.btNuevoDocumento.Id = 0
        Me.btNuevoDocumento.ImageIndex = 0
        Me.btNuevoDocumento.LargeImageIndex = 0
        Me.btNuevoDocumento.Name = "btNuevoDocumento"
        ToolTipTitleItem1.Text = "Nuevo documento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Da de alta un documento nuevo."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Tips para el Usuario"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btNuevoDocumento.SuperTip = SuperToolTip1
        Me.btNuevoDocumento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Editar documento"
        Me.BarLargeButtonItem1.CategoryGuid = New System.Guid("e4d2efbb-a127-475c-875d-a15d9b86f060")
        Me.BarLargeButtonItem1.Id = 3
        Me.BarLargeButtonItem1.LargeImageIndex = 1
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        ToolTipTitleItem3.Text = "Corrección de errores en los datos de una factura"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Esta opción nos permite editar una factura pero conservando el mismo número de o" &
    "rden."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarLargeButtonItem1.SuperTip = SuperToolTip2
        '
        'BarLargeButtonItem6
        '
        Me.BarLargeButtonItem6.Caption = "Cancelar factura"
        Me.BarLargeButtonItem6.Id = 14
        Me.BarLargeButtonItem6.LargeImageIndex = 5
        Me.BarLargeButtonItem6.Name = "BarLargeButtonItem6"
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = "Eliminar factura"
        Me.BarLargeButtonItem2.Enabled = False
        Me.BarLargeButtonItem2.Id = 13
        Me.BarLargeButtonItem2.LargeImageIndex = 4
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        ToolTipTitleItem4.Text = "Eliminar factura"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Selecciona una o mas facturas para su eliminación"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Tips para el Usuario"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.BarLargeButtonItem2.SuperTip = SuperToolTip3
        Me.BarLargeButtonItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarLargeButtonItem4
        '
        Me.BarLargeButtonItem4.Caption = "BarLargeButtonItem4"
        Me.BarLargeButtonItem4.Id = 6
        Me.BarLargeButtonItem4.LargeImageIndex = 2
        Me.BarLargeButtonItem4.Name = "BarLargeButtonItem4"
        '
        'BarLargeButtonItem5
        '
        Me.BarLargeButtonItem5.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarLargeButtonItem5.Caption = "Exportar a Excel"
        Me.BarLargeButtonItem5.Id = 16
        Me.BarLargeButtonItem5.LargeImageIndex = 6
        Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Barra de Estado"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblTitulo), New DevExpress.XtraBars.LinkPersistInfo(Me.lblStatus)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Barra de Estado"
        '
        'lblTitulo
        '
        Me.lblTitulo.Caption = "Eliminación de facturas"
        Me.lblTitulo.Id = 11
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblStatus
        '
        Me.lblStatus.Caption = "Documento en proceso de emisión"
        Me.lblStatus.Id = 12
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(644, 54)
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl5.Location = New System.Drawing.Point(0, 437)
        Me.BarDockControl5.Size = New System.Drawing.Size(644, 27)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 54)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 383)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl3.Location = New System.Drawing.Point(644, 54)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 383)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.Step = 1
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'CiSideNavigation
        '
        Me.CiSideNavigation.ActiveGroup = Me.ciPanelBusquedaAvanzada
        Me.CiSideNavigation.ContentButtonHint = Nothing
        Me.CiSideNavigation.Controls.Add(Me.ciGroupControlContainerOpcionesBusqueda)
        Me.CiSideNavigation.Controls.Add(Me.ciGroupControlContainerFiltros)
        Me.CiSideNavigation.Dock = System.Windows.Forms.DockStyle.Left
        Me.CiSideNavigation.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.ciPanelBusquedaAvanzada, Me.ciPanelFiltros})
        Me.CiSideNavigation.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1})
        Me.CiSideNavigation.Location = New System.Drawing.Point(2, 2)
        Me.CiSideNavigation.Name = "CiSideNavigation"
        Me.CiSideNavigation.OptionsNavPane.ExpandedWidth = 203
        Me.CiSideNavigation.Size = New System.Drawing.Size(203, 346)
        Me.CiSideNavigation.TabIndex = 0
        Me.CiSideNavigation.Text = "CiSideNavigation"
        Me.CiSideNavigation.Visible = False
        '
        'ciPanelBusquedaAvanzada
        '
        Me.ciPanelBusquedaAvanzada.Caption = "Búsqueda avanzada"
        Me.ciPanelBusquedaAvanzada.ControlContainer = Me.ciGroupControlContainerOpcionesBusqueda
        Me.ciPanelBusquedaAvanzada.Expanded = True
        Me.ciPanelBusquedaAvanzada.GroupClientHeight = 99
        Me.ciPanelBusquedaAvanzada.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.ciPanelBusquedaAvanzada.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1)})
        Me.ciPanelBusquedaAvanzada.Name = "ciPanelBusquedaAvanzada"
        '
        'ciGroupControlContainerOpcionesBusqueda
        '
        Me.ciGroupControlContainerOpcionesBusqueda.Controls.Add(Me.btnEjecutarBusquedaAvanzada)
        Me.ciGroupControlContainerOpcionesBusqueda.Controls.Add(Me.cmbStatusFacturaBusquedaAvanzada)
        Me.ciGroupControlContainerOpcionesBusqueda.Controls.Add(Me.LabelControl21)
        Me.ciGroupControlContainerOpcionesBusqueda.Controls.Add(Me.cmbTipoComprobante)
        Me.ciGroupControlContainerOpcionesBusqueda.Controls.Add(Me.LabelControl22)
        Me.ciGroupControlContainerOpcionesBusqueda.Name = "ciGroupControlContainerOpcionesBusqueda"
        Me.ciGroupControlContainerOpcionesBusqueda.Size = New System.Drawing.Size(201, 98)
        Me.ciGroupControlContainerOpcionesBusqueda.TabIndex = 0
        '
        'btnEjecutarBusquedaAvanzada
        '
        Me.btnEjecutarBusquedaAvanzada.ImageIndex = 2
        Me.btnEjecutarBusquedaAvanzada.ImageList = Me.ImageCollection2
        Me.btnEjecutarBusquedaAvanzada.Location = New System.Drawing.Point(70, 64)
        Me.btnEjecutarBusquedaAvanzada.Name = "btnEjecutarBusquedaAvanzada"
        Me.btnEjecutarBusquedaAvanzada.Size = New System.Drawing.Size(118, 23)
        Me.btnEjecutarBusquedaAvanzada.TabIndex = 5
        Me.btnEjecutarBusquedaAvanzada.Text = "Buscar"
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "Refresh_16x16.png")
        Me.ImageCollection2.Images.SetKeyName(1, "Apply_16x16.png")
        Me.ImageCollection2.Images.SetKeyName(2, "Filter_16x16.png")
        '
        'cmbStatusFacturaBusquedaAvanzada
        '
        Me.cmbStatusFacturaBusquedaAvanzada.EditValue = String.Empty
        Me.cmbStatusFacturaBusquedaAvanzada.Location = New System.Drawing.Point(70, 38)
        Me.cmbStatusFacturaBusquedaAvanzada.MenuManager = Me.BarManager1
        Me.cmbStatusFacturaBusquedaAvanzada.Name = "cmbStatusFacturaBusquedaAvanzada"
        Me.cmbStatusFacturaBusquedaAvanzada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatusFacturaBusquedaAvanzada.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "TODOS"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "CONCLUIDAS"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "PENDIENTES")})
        Me.cmbStatusFacturaBusquedaAvanzada.Size = New System.Drawing.Size(118, 20)
        Me.cmbStatusFacturaBusquedaAvanzada.TabIndex = 4
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(8, 41)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl21.TabIndex = 3
        Me.LabelControl21.Text = "Status:"
        '
        'cmbTipoComprobante
        '
        Me.cmbTipoComprobante.Location = New System.Drawing.Point(70, 13)
        Me.cmbTipoComprobante.MenuManager = Me.BarManager1
        Me.cmbTipoComprobante.Name = "cmbTipoComprobante"
        Me.cmbTipoComprobante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoComprobante.Size = New System.Drawing.Size(119, 20)
        Me.cmbTipoComprobante.TabIndex = 2
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(8, 16)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl22.TabIndex = 0
        Me.LabelControl22.Text = "Comprobante:"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "NavBarItem1"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'ciGroupControlContainerFiltros
        '
        Me.ciGroupControlContainerFiltros.Controls.Add(Me.ciRtnRfc)
        Me.ciGroupControlContainerFiltros.Controls.Add(Me.ciClienteSociedad)
        Me.ciGroupControlContainerFiltros.Name = "ciGroupControlContainerFiltros"
        Me.ciGroupControlContainerFiltros.Size = New System.Drawing.Size(201, 47)
        Me.ciGroupControlContainerFiltros.TabIndex = 1
        '
        'ciRtnRfc
        '
        Me.ciRtnRfc.Appearance.BackColor = System.Drawing.Color.White
        Me.ciRtnRfc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ciRtnRfc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ciRtnRfc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.ciRtnRfc.Location = New System.Drawing.Point(104, 11)
        Me.ciRtnRfc.Name = "ciRtnRfc"
        Me.ciRtnRfc.Size = New System.Drawing.Size(84, 21)
        Me.ciRtnRfc.TabIndex = 1
        Me.ciRtnRfc.ToolTip = "Persona a facturar"
        Me.ciRtnRfc.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ciClienteSociedad
        '
        Me.ciClienteSociedad.Location = New System.Drawing.Point(8, 15)
        Me.ciClienteSociedad.Name = "ciClienteSociedad"
        Me.ciClienteSociedad.Size = New System.Drawing.Size(90, 13)
        Me.ciClienteSociedad.TabIndex = 0
        Me.ciClienteSociedad.Text = "Cliente/Sociedad"
        '
        'ciPanelFiltros
        '
        Me.ciPanelFiltros.Caption = "Filtros disponibles"
        Me.ciPanelFiltros.ControlContainer = Me.ciGroupControlContainerFiltros
        Me.ciPanelFiltros.Expanded = True
        Me.ciPanelFiltros.GroupClientHeight = 48
        Me.ciPanelFiltros.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.ciPanelFiltros.Name = "ciPanelFiltros"
        Me.ciPanelFiltros.NavigationPaneVisible = False
        '
        'ProgressControl1
        '
        Me.ProgressControl1.Location = New System.Drawing.Point(316, 104)
        Me.ProgressControl1.MaxValue = 100
        Me.ProgressControl1.MinValue = 0
        Me.ProgressControl1.Name = "ProgressControl1"
        Me.ProgressControl1.ShowPorcentage = False
        Me.ProgressControl1.Size = New System.Drawing.Size(150, 150)
        Me.ProgressControl1.Step = 0
        Me.ProgressControl1.TabIndex = 2
        Me.ProgressControl1.Value = 0
        Me.ProgressControl1.Visible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Visual Studio 2013 Light"
        '
        'xFEC50001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 464)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl5)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEC50001"
        Me.Text = "e-Documentos "
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ciDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CiSideNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CiSideNavigation.ResumeLayout(False)
        Me.ciGroupControlContainerOpcionesBusqueda.ResumeLayout(False)
        Me.ciGroupControlContainerOpcionesBusqueda.PerformLayout()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatusFacturaBusquedaAvanzada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ciGroupControlContainerFiltros.ResumeLayout(False)
        Me.ciGroupControlContainerFiltros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents btNuevoDocumento As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ciDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CiSideNavigation As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents ciPanelBusquedaAvanzada As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem4 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ciGroupControlContainerOpcionesBusqueda As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cmbTipoComprobante As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStatusFacturaBusquedaAvanzada As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEjecutarBusquedaAvanzada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ciGroupControlContainerFiltros As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents ciRtnRfc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ciClienteSociedad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ciPanelFiltros As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents lblTitulo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem6 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarLargeButtonItem5 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
