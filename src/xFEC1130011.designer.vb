Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSplashScreen
Imports MinetraPresentation
Imports LORVAVEX.MINETRA.Core
Imports eFacturasCore


Partial Public Class xFEC1130011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents MView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonCancela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents surface As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MListFacturas As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTexto As DevExpress.XtraEditors.ButtonEdit

    Friend WithEvents SucursalAddressLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlPagos As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroupPagos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PagoGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DEB1300351Grid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents treComplementos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grd02_View As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvComplementos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grd01_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents AgregaPagoBASSEButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportarFacturasPPDButton As DevExpress.XtraBars.BarButtonItem

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1130011))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MGrid = New DevExpress.XtraGrid.GridControl()
        Me.MGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonCancela = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Button4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button5 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button6 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.surface = New DevExpress.XtraLayout.LayoutControl()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.MListFacturas = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTexto = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.surface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.surface.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTexto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButton3, Me.BarButton2, Me.BarButton1, Me.BarButtonCancela})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(1061, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GroupControl3)
        Me.ClientPanel.Controls.Add(Me.MGrid)
        Me.ClientPanel.Controls.Add(Me.Panel1)
        Me.ClientPanel.Controls.Add(Me.LabelControl2)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1061, 475)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "funnel_delete.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "AnalisisXC.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "excel.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "preview_document_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "searchTextbox.gif")
        '
        'MView
        '
        Me.MView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12})
        Me.MView.GridControl = Me.MGrid
        Me.MView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MView.Name = "MView"
        Me.MView.OptionsView.ColumnAutoWidth = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Serie"
        Me.GridColumn1.FieldName = "nombre"
        Me.GridColumn1.Name = "nombre"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 380
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Folio"
        Me.GridColumn3.FieldName = "Folio"
        Me.GridColumn3.Name = "Folio"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 65
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Serie"
        Me.GridColumn4.FieldName = "Serie"
        Me.GridColumn4.Name = "Serie"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 65
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Cfd"
        Me.GridColumn5.FieldName = "Cfd"
        Me.GridColumn5.Name = "Cfd"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Width = 50
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Cbb"
        Me.GridColumn6.FieldName = "Cbb"
        Me.GridColumn6.Name = "Cbb"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Width = 50
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Fiscal"
        Me.GridColumn7.FieldName = "Fiscal"
        Me.GridColumn7.Name = "Fiscal"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Width = 50
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Pedimento"
        Me.GridColumn8.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "Pedimento"
        Me.GridColumn8.Name = "Pedimento"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 110
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Fecha"
        Me.GridColumn9.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Fecha"
        Me.GridColumn9.Name = "Fecha"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        Me.GridColumn9.Width = 100
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "FechaTimbrado"
        Me.GridColumn10.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "FechaTimbrado"
        Me.GridColumn10.Name = "FechaTimbrado"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 5
        Me.GridColumn10.Width = 100
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "FechaPago"
        Me.GridColumn11.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "FechaPago"
        Me.GridColumn11.Name = "FechaPago"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        Me.GridColumn11.Width = 100
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "nombre"
        Me.GridColumn12.FieldName = "nombre"
        Me.GridColumn12.Name = "eFechaEdicion"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        '
        'MGrid
        '
        Me.MGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.LevelTemplate = Me.MView
        GridLevelNode1.RelationName = "Errores"
        Me.MGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.MGrid.Location = New System.Drawing.Point(12, 116)
        Me.MGrid.MainView = Me.MGridView
        Me.MGrid.MenuManager = Me.RibbonControl
        Me.MGrid.Name = "MGrid"
        Me.MGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.MGrid.Size = New System.Drawing.Size(1032, 329)
        Me.MGrid.TabIndex = 13
        Me.MGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MGridView, Me.MView})
        '
        'MGridView
        '
        Me.MGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn30, Me.GridColumn29})
        Me.MGridView.GridControl = Me.MGrid
        Me.MGridView.Name = "MGridView"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "nombre"
        Me.GridColumn2.FieldName = "nombre"
        Me.GridColumn2.Name = "nombre"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "descripcion"
        Me.GridColumn13.FieldName = "descripcion"
        Me.GridColumn13.Name = "descripcion"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        Me.GridColumn13.Width = 85
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "descripcionProvider"
        Me.GridColumn14.FieldName = "descripcionProvider"
        Me.GridColumn14.Name = "descripcionProvider"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 71
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Clasificacion"
        Me.GridColumn15.FieldName = "Clasificacion"
        Me.GridColumn15.Name = "Clasificacion"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 71
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "TipoComprobante"
        Me.GridColumn16.FieldName = "TipoComprobante"
        Me.GridColumn16.Name = "TipoComprobante"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        Me.GridColumn16.Width = 71
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "TipoRelacion"
        Me.GridColumn17.FieldName = "TipoRelacion"
        Me.GridColumn17.Name = "TipoRelacion"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        Me.GridColumn17.Width = 71
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Subtotal"
        Me.GridColumn18.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "Subtotal"
        Me.GridColumn18.Name = "Subtotal"
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        Me.GridColumn18.Width = 71
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Descuento"
        Me.GridColumn19.FieldName = "Descuento"
        Me.GridColumn19.Name = "Descuento"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Total"
        Me.GridColumn20.FieldName = "Total"
        Me.GridColumn20.Name = "Total"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Cfd"
        Me.GridColumn21.FieldName = "Cfd"
        Me.GridColumn21.Name = "Cfd"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "CBB"
        Me.GridColumn22.FieldName = "CBB"
        Me.GridColumn22.Name = "CBB"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Usuario"
        Me.GridColumn23.FieldName = "Usuario"
        Me.GridColumn23.Name = "Usuario"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Estado"
        Me.GridColumn24.FieldName = "Estado"
        Me.GridColumn24.Name = "Estado"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Fecha"
        Me.GridColumn25.FieldName = "Fecha"
        Me.GridColumn25.Name = "Fecha"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.ReadOnly = True
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "FechaTimbrado"
        Me.GridColumn26.FieldName = "FechaTimbrado"
        Me.GridColumn26.Name = "FechaTimbrado"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.ReadOnly = True
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "FechaPago"
        Me.GridColumn27.FieldName = "FechaPago"
        Me.GridColumn27.Name = "FechaPago"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.ReadOnly = True
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "IdProceso"
        Me.GridColumn28.FieldName = "IdProceso"
        Me.GridColumn28.Name = "IdProceso"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.FieldName = "GridColumn30"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.ReadOnly = True
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "TotalNeto"
        Me.GridColumn29.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn29.FieldName = "TotalNeto"
        Me.GridColumn29.Name = "TotalNeto"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 6
        Me.GridColumn29.Width = 72
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Archivo"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButton2)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButton1)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonCancela)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Transacciones"
        '
        'BarButton2
        '
        Me.BarButton2.Caption = "Nueva Nota"
        Me.BarButton2.Id = 10
        Me.BarButton2.ImageOptions.LargeImageIndex = 6
        Me.BarButton2.Name = "BarButton2"
        '
        'BarButton1
        '
        Me.BarButton1.Caption = "Buscar Cliente"
        Me.BarButton1.Id = 11
        Me.BarButton1.ImageOptions.LargeImageIndex = 3
        Me.BarButton1.Name = "BarButton1"
        '
        'BarButtonCancela
        '
        Me.BarButtonCancela.Caption = "Buscar Cliente"
        Me.BarButtonCancela.Id = 12
        Me.BarButtonCancela.ImageOptions.LargeImageIndex = 5
        Me.BarButtonCancela.Name = "BarButtonCancela"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton3)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Utilerias"
        '
        'BarButton3
        '
        Me.BarButton3.Caption = "Limpiar Filtros"
        Me.BarButton3.Id = 9
        Me.BarButton3.ImageOptions.LargeImageIndex = 2
        Me.BarButton3.Name = "BarButton3"
        '
        'Button1
        '
        Me.Button1.ImageOptions.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.add_page
        Me.Button1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 30)
        Me.Button1.StyleController = Me.Panel1
        ToolTipTitleItem1.Text = "Seleccione fecha"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ingresar los datos del cliente"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Botones"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.Button1.SuperTip = SuperToolTip1
        Me.Button1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Location = New System.Drawing.Point(1050, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1029, 151, 250, 350))
        Me.Panel1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.Panel1.Root = Me.LayoutControlGroup1
        Me.Panel1.Size = New System.Drawing.Size(58, 195)
        Me.Panel1.TabIndex = 17
        Me.Panel1.Text = "Panel1"
        '
        'Button4
        '
        Me.Button4.ImageOptions.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.print_printer
        Me.Button4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button4.Location = New System.Drawing.Point(12, 153)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(34, 30)
        Me.Button4.StyleController = Me.Panel1
        ToolTipTitleItem3.Text = "Imprimir PDF de Facturas"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Seleccione 1 factura"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Botones"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.Button4.SuperTip = SuperToolTip2
        Me.Button4.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.ImageOptions.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.add
        Me.Button5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button5.Location = New System.Drawing.Point(12, 46)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(34, 30)
        Me.Button5.StyleController = Me.Panel1
        ToolTipTitleItem5.Text = "Agregar Nota"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Crea un Nueva Nota"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Botones"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.Button5.SuperTip = SuperToolTip3
        Me.Button5.TabIndex = 5
        '
        'Button6
        '
        Me.Button6.ImageOptions.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.users
        Me.Button6.ImageOptions.ImageList = Me.GeneralSmallImageCollection
        Me.Button6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button6.Location = New System.Drawing.Point(12, 80)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(34, 30)
        Me.Button6.StyleController = Me.Panel1
        ToolTipTitleItem7.Text = "Buscar Cliente"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Buscar por factura, cliente , fecha, etc."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Botones"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.Button6.SuperTip = SuperToolTip4
        Me.Button6.TabIndex = 18
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(58, 195)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Button6
        Me.LayoutControlItem2.CustomizationFormText = "txtLayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem2.Name = "txtLayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Button5
        Me.LayoutControlItem3.CustomizationFormText = "txtLayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem3.Name = "txtLayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.Button1
        Me.LayoutControlItem1.CustomizationFormText = "txtLayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "txtLayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Button4
        Me.LayoutControlItem4.CustomizationFormText = "txtLayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem4.Name = "txtLayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 102)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(38, 39)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'surface
        '
        Me.surface.Controls.Add(Me.Button2)
        Me.surface.Dock = System.Windows.Forms.DockStyle.Fill
        Me.surface.Location = New System.Drawing.Point(0, 0)
        Me.surface.Name = "surface"
        Me.surface.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1232, 22, 250, 350))
        Me.surface.OptionsView.UseDefaultDragAndDropRendering = False
        Me.surface.Root = Me.LayoutControlGroup2
        Me.surface.Size = New System.Drawing.Size(394, 97)
        Me.surface.TabIndex = 0
        Me.surface.Text = "surface"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(294, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 22)
        Me.Button2.StyleController = Me.surface
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Button2"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Root"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem21, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(394, 97)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem13"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(374, 51)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.Button2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(282, 51)
        Me.LayoutControlItem21.Name = "LayoutControlItem2"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(92, 26)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 51)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(282, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(225, 23)
        Me.LabelControl2.TabIndex = 14
        Me.LabelControl2.Text = "Administrar Notas de Credito"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "attach_file.ico")
        Me.ImageCollection1.Images.SetKeyName(1, "brackets-icon.ico")
        Me.ImageCollection1.Images.SetKeyName(2, "identity_card_down.ico")
        Me.ImageCollection1.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.money_delete, "predicted", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "predicted")
        Me.ImageCollection1.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.add, "print", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 4)
        Me.ImageCollection1.Images.SetKeyName(4, "print")
        Me.ImageCollection1.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.photocopy, "xml", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 5)
        Me.ImageCollection1.Images.SetKeyName(5, "xml")
        Me.ImageCollection1.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.mail_out, "zmail_out.ico", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 6)
        Me.ImageCollection1.Images.SetKeyName(6, "zmail_out.ico")
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LayoutControl1)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 35)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1022, 70)
        Me.GroupControl3.TabIndex = 18
        Me.GroupControl3.Text = "Filtros"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtTexto)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 20)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(784, 683, 650, 400))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup3
        Me.LayoutControl1.Size = New System.Drawing.Size(1018, 48)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTexto
        '
        Me.txtTexto.Location = New System.Drawing.Point(113, 12)
        Me.txtTexto.MenuManager = Me.RibbonControl
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtTexto.Properties.Appearance.Options.UseBackColor = True
        Me.txtTexto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtTexto.Size = New System.Drawing.Size(893, 20)
        Me.txtTexto.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Escriba El texto a filtrar"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Este filtro buscara sobre las facturas qeu cumplen con la condicion"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Botones"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.txtTexto.SuperTip = SuperToolTip5
        Me.txtTexto.TabIndex = 4
        Me.txtTexto.Tag = ">>Escriba El texto a filtrar"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1018, 48)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem20.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem20.Control = Me.txtTexto
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(998, 28)
        Me.LayoutControlItem20.Text = "Filtro por Texto"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(98, 13)
        '
        'xFEC1130011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 636)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "xFEC1130011"
        Me.Text = "xFEC1130011"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.surface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.surface.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtTexto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'Los pagos del complemento: la sucursal, la rejilla de pagos (PagoGridControl, también
        'treComplementos/GridControl2/grd02_View; su vista DEB1300351Grid, también
        'gvComplementos/GridView2/grd01_View) y sus botones
        '
        Me.SplashScreenManager1 = Me.MListFacturas
        Me.ImportarFacturasPPDButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportarFacturasPPDButton.Caption = "Generar complemento"
        Me.ImportarFacturasPPDButton.Name = "ImportarFacturasPPDButton"
        Me.RibbonControl.Items.Add(Me.ImportarFacturasPPDButton)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ImportarFacturasPPDButton)
        Me.LayoutControlPagos = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroupPagos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SucursalAddressTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.PopupContainerEdit1 = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.PagoGridControl = New DevExpress.XtraGrid.GridControl()
        Me.DEB1300351Grid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AgregaPagoBASSEButton = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlPagos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LayoutControlPagos.Name = "LayoutControlPagos"
        Me.LayoutControlPagos.Size = New System.Drawing.Size(1061, 190)
        Me.LayoutControlPagos.Root = Me.LayoutControlGroupPagos
        Me.LayoutControlGroupPagos.Name = "LayoutControlGroupPagos"
        Me.LayoutControlGroupPagos.GroupBordersVisible = False
        Me.SucursalAddressTextEdit.Name = "SucursalAddressTextEdit"
        Me.LayoutControlPagos.Controls.Add(Me.SucursalAddressTextEdit)
        Me.SucursalAddressLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.SucursalAddressTextEdit, .Text = "Sucursal", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(700, 26)}
        Me.LayoutControlGroupPagos.Items.Add(Me.SucursalAddressLayoutControlItem)
        Me.AgregaPagoBASSEButton.Name = "AgregaPagoBASSEButton"
        Me.AgregaPagoBASSEButton.Text = "Agregar pago"
        Me.LayoutControlPagos.Controls.Add(Me.AgregaPagoBASSEButton)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.AgregaPagoBASSEButton, .TextVisible = False, .Location = New System.Drawing.Point(700, 0), .Size = New System.Drawing.Size(160, 26)})
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Text = "Cerrar"
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.LayoutControlPagos.Controls.Add(Me.btn_Cancel)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.btn_Cancel, .TextVisible = False, .Location = New System.Drawing.Point(860, 0), .Size = New System.Drawing.Size(160, 26)})
        Me.PopupContainerEdit1.Name = "PopupContainerEdit1"
        Me.PagoGridControl.Name = "PagoGridControl"
        Me.PagoGridControl.MainView = Me.DEB1300351Grid
        Me.PagoGridControl.ViewCollection.Add(Me.DEB1300351Grid)
        Me.DEB1300351Grid.GridControl = Me.PagoGridControl
        Me.DEB1300351Grid.Name = "DEB1300351Grid"
        Me.LayoutControlPagos.Controls.Add(Me.PagoGridControl)
        Me.LayoutControlGroupPagos.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.PagoGridControl, .Text = "Pagos", .TextVisible = False, .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(1020, 150)})
        Me.treComplementos = Me.PagoGridControl
        Me.GridControl2 = Me.PagoGridControl
        Me.grd02_View = Me.PagoGridControl
        Me.gvComplementos = Me.DEB1300351Grid
        Me.GridView2 = Me.DEB1300351Grid
        Me.grd01_View = Me.DEB1300351Grid
        Me.MGrid.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MGrid.Size = New System.Drawing.Size(1032, 200)
        Me.ClientPanel.Controls.Add(Me.LayoutControlPagos)
        AddHandler Me.ImportarFacturasPPDButton.ItemClick, AddressOf Me.ImportarFacturasPPDButton_Click
        AddHandler Me.AgregaPagoBASSEButton.Click, AddressOf Me.AgregaPagoBASSEButton_Click
        AddHandler Me.PagoGridControl.Click, AddressOf Me.PagoGridControl_Click
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
