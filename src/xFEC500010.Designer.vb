<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC500010
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500010))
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection()
        Me.mlyPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.ClientesGrid = New DevExpress.XtraGrid.GridControl()
        Me.ClientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.crtlClientesSelectColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PorcentajeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClientIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PuntoVentaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FechaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MonedaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClienteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TasaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FormaDePagoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EstadoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.mlyBarManager = New DevExpress.XtraBars.BarManager()
        Me.mlyMainBar = New DevExpress.XtraBars.Bar()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BitacoraBtn = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ExaminarPbjtoBtn = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem6 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.EditarAddendaBtn = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.AjustesFoliosBtn = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.mlyBar2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection16 = New DevExpress.Utils.ImageCollection()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.NavBarControl = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.TipoCmb = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.lblTipo = New DevExpress.XtraEditors.LabelControl()
        Me.SerieCmb = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSerie = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MensajeLbl = New DevExpress.XtraEditors.LabelControl()
        Me.SubMensajeLbl = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.XtraProgressControl = New Global.LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mlyPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ClientesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mlyBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.TipoCmb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SerieCmb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "")
        Me.ImageCollection.Images.SetKeyName(1, "")
        Me.ImageCollection.Images.SetKeyName(2, "")
        Me.ImageCollection.Images.SetKeyName(3, "")
        Me.ImageCollection.Images.SetKeyName(4, "")
        Me.ImageCollection.Images.SetKeyName(5, "")
        Me.ImageCollection.Images.SetKeyName(6, "")
        Me.ImageCollection.Images.SetKeyName(7, "")
        '
        'mlyPanel
        '
        Me.mlyPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.mlyPanel.Location = New System.Drawing.Point(0, 83)
        Me.mlyPanel.Name = "mlyPanel"
        Me.mlyPanel.Size = New System.Drawing.Size(644, 33)
        Me.mlyPanel.TabIndex = 0
        Me.mlyPanel.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ClientesGrid)
        Me.Panel2.Controls.Add(Me.NavBarControl)
        Me.Panel2.Controls.Add(Me.XtraProgressControl)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 116)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(644, 321)
        Me.Panel2.TabIndex = 1
        '
        'ClientesGrid
        '
        Me.ClientesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientesGrid.Location = New System.Drawing.Point(234, 2)
        Me.ClientesGrid.MainView = Me.ClientesView
        Me.ClientesGrid.MenuManager = Me.mlyBarManager
        Me.ClientesGrid.Name = "ClientesGrid"
        Me.ClientesGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.ClientesGrid.Size = New System.Drawing.Size(408, 317)
        Me.ClientesGrid.TabIndex = 1
        Me.ClientesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ClientesView})
        '
        'ClientesView
        '
        Me.ClientesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.crtlClientesSelectColumn, Me.PorcentajeColumn, Me.ClientIdColumn, Me.PuntoVentaColumn, Me.FolioColumn, Me.FechaColumn, Me.TipoColumn, Me.MonedaColumn, Me.ClienteColumn, Me.TasaColumn, Me.FormaDePagoColumn, Me.EstadoColumn, Me.DiaColumn})
        Me.ClientesView.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
        Me.ClientesView.GridControl = Me.ClientesGrid
        Me.ClientesView.GroupPanelText = ""
        Me.ClientesView.Name = "ClientesView"
        Me.ClientesView.OptionsView.ShowFooter = True
        Me.ClientesView.OptionsView.ShowGroupPanel = False
        '
        'crtlClientesSelectColumn
        '
        Me.crtlClientesSelectColumn.Caption = ""
        Me.crtlClientesSelectColumn.FieldName = ""
        Me.crtlClientesSelectColumn.Name = "crtlClientesSelectColumn"
        Me.crtlClientesSelectColumn.OptionsColumn.AllowEdit = False
        Me.crtlClientesSelectColumn.OptionsColumn.AllowFocus = False
        Me.crtlClientesSelectColumn.OptionsColumn.ReadOnly = True
        Me.crtlClientesSelectColumn.Visible = True
        Me.crtlClientesSelectColumn.VisibleIndex = 0
        Me.crtlClientesSelectColumn.Width = 32
        '
        'PorcentajeColumn
        '
        Me.PorcentajeColumn.Caption = ""
        Me.PorcentajeColumn.FieldName = ""
        Me.PorcentajeColumn.Name = "PorcentajeColumn"
        Me.PorcentajeColumn.OptionsColumn.AllowEdit = False
        Me.PorcentajeColumn.OptionsColumn.AllowFocus = False
        Me.PorcentajeColumn.OptionsColumn.ReadOnly = True
        Me.PorcentajeColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "", "{0}")})
        Me.PorcentajeColumn.Visible = True
        Me.PorcentajeColumn.VisibleIndex = 1
        Me.PorcentajeColumn.Width = 25
        '
        'ClientIdColumn
        '
        Me.ClientIdColumn.Caption = ""
        Me.ClientIdColumn.DisplayFormat.FormatString = ""
        Me.ClientIdColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ClientIdColumn.FieldName = ""
        Me.ClientIdColumn.Name = "ClientIdColumn"
        Me.ClientIdColumn.OptionsColumn.AllowEdit = False
        Me.ClientIdColumn.OptionsColumn.AllowFocus = False
        Me.ClientIdColumn.OptionsColumn.ReadOnly = True
        Me.ClientIdColumn.Visible = True
        Me.ClientIdColumn.VisibleIndex = 2
        Me.ClientIdColumn.Width = 33
        '
        'PuntoVentaColumn
        '
        Me.PuntoVentaColumn.Caption = ""
        Me.PuntoVentaColumn.FieldName = ""
        Me.PuntoVentaColumn.Name = "PuntoVentaColumn"
        Me.PuntoVentaColumn.OptionsColumn.AllowEdit = False
        Me.PuntoVentaColumn.OptionsColumn.AllowFocus = False
        Me.PuntoVentaColumn.OptionsColumn.ReadOnly = True
        Me.PuntoVentaColumn.Visible = True
        Me.PuntoVentaColumn.VisibleIndex = 3
        Me.PuntoVentaColumn.Width = 33
        '
        'FolioColumn
        '
        Me.FolioColumn.Caption = ""
        Me.FolioColumn.FieldName = ""
        Me.FolioColumn.Name = "FolioColumn"
        Me.FolioColumn.OptionsColumn.AllowEdit = False
        Me.FolioColumn.OptionsColumn.AllowFocus = False
        Me.FolioColumn.OptionsColumn.FixedWidth = True
        Me.FolioColumn.OptionsColumn.ReadOnly = True
        Me.FolioColumn.Visible = True
        Me.FolioColumn.VisibleIndex = 4
        Me.FolioColumn.Width = 72
        '
        'FechaColumn
        '
        Me.FechaColumn.Caption = ""
        Me.FechaColumn.FieldName = ""
        Me.FechaColumn.Name = "FechaColumn"
        Me.FechaColumn.OptionsColumn.AllowEdit = False
        Me.FechaColumn.OptionsColumn.AllowFocus = False
        Me.FechaColumn.OptionsColumn.ReadOnly = True
        Me.FechaColumn.Visible = True
        Me.FechaColumn.VisibleIndex = 5
        Me.FechaColumn.Width = 32
        '
        'TipoColumn
        '
        Me.TipoColumn.Caption = ""
        Me.TipoColumn.FieldName = ""
        Me.TipoColumn.Name = "TipoColumn"
        Me.TipoColumn.OptionsColumn.AllowEdit = False
        Me.TipoColumn.OptionsColumn.AllowFocus = False
        Me.TipoColumn.OptionsColumn.ReadOnly = True
        Me.TipoColumn.Visible = True
        Me.TipoColumn.VisibleIndex = 6
        Me.TipoColumn.Width = 32
        '
        'MonedaColumn
        '
        Me.MonedaColumn.Caption = ""
        Me.MonedaColumn.FieldName = ""
        Me.MonedaColumn.Name = "MonedaColumn"
        Me.MonedaColumn.OptionsColumn.AllowEdit = False
        Me.MonedaColumn.OptionsColumn.AllowFocus = False
        Me.MonedaColumn.OptionsColumn.ReadOnly = True
        Me.MonedaColumn.Visible = True
        Me.MonedaColumn.VisibleIndex = 7
        Me.MonedaColumn.Width = 32
        '
        'ClienteColumn
        '
        Me.ClienteColumn.Caption = ""
        Me.ClienteColumn.DisplayFormat.FormatString = ""
        Me.ClienteColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ClienteColumn.FieldName = ""
        Me.ClienteColumn.Name = "ClienteColumn"
        Me.ClienteColumn.OptionsColumn.AllowEdit = False
        Me.ClienteColumn.OptionsColumn.AllowFocus = False
        Me.ClienteColumn.OptionsColumn.ReadOnly = True
        Me.ClienteColumn.Visible = True
        Me.ClienteColumn.VisibleIndex = 8
        Me.ClienteColumn.Width = 32
        '
        'TasaColumn
        '
        Me.TasaColumn.Caption = ""
        Me.TasaColumn.DisplayFormat.FormatString = ""
        Me.TasaColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TasaColumn.FieldName = ""
        Me.TasaColumn.Name = "TasaColumn"
        Me.TasaColumn.OptionsColumn.AllowEdit = False
        Me.TasaColumn.OptionsColumn.AllowFocus = False
        Me.TasaColumn.OptionsColumn.ReadOnly = True
        Me.TasaColumn.Visible = True
        Me.TasaColumn.VisibleIndex = 9
        Me.TasaColumn.Width = 32
        '
        'FormaDePagoColumn
        '
        Me.FormaDePagoColumn.Caption = ""
        Me.FormaDePagoColumn.DisplayFormat.FormatString = ""
        Me.FormaDePagoColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FormaDePagoColumn.FieldName = ""
        Me.FormaDePagoColumn.Name = "FormaDePagoColumn"
        Me.FormaDePagoColumn.OptionsColumn.AllowEdit = False
        Me.FormaDePagoColumn.OptionsColumn.AllowFocus = False
        Me.FormaDePagoColumn.OptionsColumn.ReadOnly = True
        Me.FormaDePagoColumn.Visible = True
        Me.FormaDePagoColumn.VisibleIndex = 10
        Me.FormaDePagoColumn.Width = 61
        '
        'EstadoColumn
        '
        Me.EstadoColumn.Caption = ""
        Me.EstadoColumn.FieldName = ""
        Me.EstadoColumn.Name = "EstadoColumn"
        Me.EstadoColumn.OptionsColumn.AllowEdit = False
        Me.EstadoColumn.OptionsColumn.AllowFocus = False
        Me.EstadoColumn.OptionsColumn.ReadOnly = True
        '
        'DiaColumn
        '
        Me.DiaColumn.Caption = ""
        Me.DiaColumn.FieldName = ""
        Me.DiaColumn.Name = "DiaColumn"
        Me.DiaColumn.OptionsColumn.AllowEdit = False
        Me.DiaColumn.OptionsColumn.AllowFocus = False
        Me.DiaColumn.OptionsColumn.ReadOnly = True
        '
        'mlyBarManager
        '
        Me.mlyBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mlyMainBar, Me.mlyBar2, Me.bar1})
        Me.mlyBarManager.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("", New System.Guid("3c0fa8d1-6b2e-4f57-9a41-0d7e5c2b8f19"))})
        Me.mlyBarManager.DockControls.Add(Me.BarDockControlTop)
        Me.mlyBarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.mlyBarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.mlyBarManager.DockControls.Add(Me.BarDockControlRight)
        Me.mlyBarManager.Form = Me
        Me.mlyBarManager.Images = Me.ImageCollection16
        Me.mlyBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarLargeButtonItem1, Me.BarLargeButtonItem5, Me.BarLargeButtonItem6, Me.BarLargeButtonItem2, Me.BarStaticItem1, Me.BarStaticItem2, Me.BarStaticItem3, Me.ExaminarPbjtoBtn, Me.BitacoraBtn, Me.BarButtonItem1, Me.AjustesFoliosBtn, Me.EditarAddendaBtn})
        Me.mlyBarManager.LargeImages = Me.ImageCollection
        Me.mlyBarManager.MainMenu = Me.mlyMainBar
        Me.mlyBarManager.MaxItemId = 18
        Me.mlyBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar2, Me.RepositoryItemProgressBar1})
        Me.mlyBarManager.StatusBar = Me.mlyBar2
        '
        'mlyMainBar
        '
        Me.mlyMainBar.BarName = ""
        Me.mlyMainBar.DockCol = 0
        Me.mlyMainBar.DockRow = 0
        Me.mlyMainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mlyMainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BitacoraBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.ExaminarPbjtoBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.EditarAddendaBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.AjustesFoliosBtn)})
        Me.mlyMainBar.OptionsBar.AllowQuickCustomization = False
        Me.mlyMainBar.OptionsBar.MultiLine = True
        Me.mlyMainBar.OptionsBar.UseWholeRow = True
        Me.mlyMainBar.Text = ""
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = ""
        Me.BarLargeButtonItem1.CategoryGuid = New System.Guid("3c0fa8d1-6b2e-4f57-9a41-0d7e5c2b8f19")
        Me.BarLargeButtonItem1.Id = 0
        Me.BarLargeButtonItem1.ImageIndex = 0
        Me.BarLargeButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarLargeButtonItem1.LargeImageIndex = 0
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarLargeButtonItem1.SuperTip = SuperToolTip1
        '
        'BarLargeButtonItem5
        '
        Me.BarLargeButtonItem5.Caption = ""
        Me.BarLargeButtonItem5.CategoryGuid = New System.Guid("3c0fa8d1-6b2e-4f57-9a41-0d7e5c2b8f19")
        Me.BarLargeButtonItem5.Id = 3
        Me.BarLargeButtonItem5.LargeImageIndex = 1
        Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarLargeButtonItem5.SuperTip = SuperToolTip2
        '
        'BitacoraBtn
        '
        Me.BitacoraBtn.Caption = ""
        Me.BitacoraBtn.Id = 14
        Me.BitacoraBtn.LargeImageIndex = 5
        Me.BitacoraBtn.Name = "BitacoraBtn"
        '
        'ExaminarPbjtoBtn
        '
        Me.ExaminarPbjtoBtn.Caption = ""
        Me.ExaminarPbjtoBtn.Id = 13
        Me.ExaminarPbjtoBtn.LargeImageIndex = 4
        Me.ExaminarPbjtoBtn.Name = "ExaminarPbjtoBtn"
        ToolTipTitleItem4.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.ExaminarPbjtoBtn.SuperTip = SuperToolTip3
        '
        'BarLargeButtonItem6
        '
        Me.BarLargeButtonItem6.Caption = ""
        Me.BarLargeButtonItem6.Id = 6
        Me.BarLargeButtonItem6.LargeImageIndex = 2
        Me.BarLargeButtonItem6.Name = "BarLargeButtonItem6"
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = ""
        Me.BarLargeButtonItem2.Id = 7
        Me.BarLargeButtonItem2.LargeImageIndex = 3
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        '
        'EditarAddendaBtn
        '
        Me.EditarAddendaBtn.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.EditarAddendaBtn.Caption = ""
        Me.EditarAddendaBtn.Id = 17
        Me.EditarAddendaBtn.LargeImageIndex = 7
        Me.EditarAddendaBtn.Name = "EditarAddendaBtn"
        Me.EditarAddendaBtn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'AjustesFoliosBtn
        '
        Me.AjustesFoliosBtn.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.AjustesFoliosBtn.Caption = ""
        Me.AjustesFoliosBtn.Id = 16
        Me.AjustesFoliosBtn.LargeImageIndex = 6
        Me.AjustesFoliosBtn.Name = "AjustesFoliosBtn"
        '
        'mlyBar2
        '
        Me.mlyBar2.BarName = ""
        Me.mlyBar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.mlyBar2.DockCol = 0
        Me.mlyBar2.DockRow = 0
        Me.mlyBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.mlyBar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem3)})
        Me.mlyBar2.OptionsBar.AllowQuickCustomization = False
        Me.mlyBar2.OptionsBar.DrawDragBorder = False
        Me.mlyBar2.OptionsBar.UseWholeRow = True
        Me.mlyBar2.Text = ""
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = ""
        Me.BarStaticItem2.Id = 11
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = ""
        Me.BarStaticItem3.Id = 12
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bar1
        '
        Me.bar1.BarName = ""
        Me.bar1.DockCol = 0
        Me.bar1.DockRow = 1
        Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.bar1.OptionsBar.AllowQuickCustomization = False
        Me.bar1.OptionsBar.UseWholeRow = True
        Me.bar1.Text = ""
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = ""
        Me.BarButtonItem1.Id = 15
        Me.BarButtonItem1.ImageIndex = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem6.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BarButtonItem1.SuperTip = SuperToolTip4
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(644, 83)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 437)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(644, 27)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 83)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 354)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(644, 83)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 354)
        '
        'ImageCollection16
        '
        Me.ImageCollection16.ImageStream = CType(resources.GetObject("ImageCollection16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection16.Images.SetKeyName(0, "")
        Me.ImageCollection16.Images.SetKeyName(1, "")
        Me.ImageCollection16.Images.SetKeyName(2, "")
        Me.ImageCollection16.Images.SetKeyName(3, "")
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = ""
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        Me.RepositoryItemProgressBar2.Step = 1
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'NavBarControl
        '
        Me.NavBarControl.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl.ContentButtonHint = Nothing
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2})
        Me.NavBarControl.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1})
        Me.NavBarControl.Location = New System.Drawing.Point(2, 2)
        Me.NavBarControl.Name = "NavBarControl"
        Me.NavBarControl.OptionsNavPane.ExpandedWidth = 232
        Me.NavBarControl.Size = New System.Drawing.Size(232, 317)
        Me.NavBarControl.TabIndex = 0
        Me.NavBarControl.Text = "NavBarControl"
        Me.NavBarControl.Visible = False
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = ""
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 99
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.BtnSearch)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.TipoCmb)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lblTipo)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.SerieCmb)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lblSerie)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(230, 98)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageIndex = 2
        Me.BtnSearch.ImageList = Me.ImageCollection16
        Me.BtnSearch.Location = New System.Drawing.Point(70, 64)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(118, 23)
        Me.BtnSearch.TabIndex = 5
        Me.BtnSearch.Text = ""
        '
        'TipoCmb
        '
        Me.TipoCmb.EditValue = ""
        Me.TipoCmb.Location = New System.Drawing.Point(70, 38)
        Me.TipoCmb.MenuManager = Me.mlyBarManager
        Me.TipoCmb.Name = "TipoCmb"
        Me.TipoCmb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TipoCmb.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, ""), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, ""), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "")})
        Me.TipoCmb.Size = New System.Drawing.Size(118, 20)
        Me.TipoCmb.TabIndex = 4
        '
        'lblTipo
        '
        Me.lblTipo.Location = New System.Drawing.Point(8, 41)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 13)
        Me.lblTipo.TabIndex = 3
        Me.lblTipo.Text = ""
        '
        'SerieCmb
        '
        Me.SerieCmb.Location = New System.Drawing.Point(70, 13)
        Me.SerieCmb.MenuManager = Me.mlyBarManager
        Me.SerieCmb.Name = "SerieCmb"
        Me.SerieCmb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SerieCmb.Size = New System.Drawing.Size(119, 20)
        Me.SerieCmb.TabIndex = 2
        '
        'lblSerie
        '
        Me.lblSerie.Location = New System.Drawing.Point(8, 16)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(56, 13)
        Me.lblSerie.TabIndex = 0
        Me.lblSerie.Text = ""
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "NavBarItem1"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.MensajeLbl)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.SubMensajeLbl)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(230, 47)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'MensajeLbl
        '
        Me.MensajeLbl.Appearance.BackColor = System.Drawing.Color.White
        Me.MensajeLbl.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MensajeLbl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MensajeLbl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.MensajeLbl.Location = New System.Drawing.Point(104, 11)
        Me.MensajeLbl.Name = "MensajeLbl"
        Me.MensajeLbl.Size = New System.Drawing.Size(84, 21)
        Me.MensajeLbl.TabIndex = 1
        Me.MensajeLbl.ToolTip = ""
        Me.MensajeLbl.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'SubMensajeLbl
        '
        Me.SubMensajeLbl.Location = New System.Drawing.Point(8, 15)
        Me.SubMensajeLbl.Name = "SubMensajeLbl"
        Me.SubMensajeLbl.Size = New System.Drawing.Size(90, 13)
        Me.SubMensajeLbl.TabIndex = 0
        Me.SubMensajeLbl.Text = ""
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = ""
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.GroupClientHeight = 48
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.NavigationPaneVisible = False
        '
        'XtraProgressControl
        '
        Me.XtraProgressControl.Location = New System.Drawing.Point(316, 104)
        Me.XtraProgressControl.MaxValue = 100
        Me.XtraProgressControl.MinValue = 0
        Me.XtraProgressControl.Name = "XtraProgressControl"
        Me.XtraProgressControl.ShowPorcentage = False
        Me.XtraProgressControl.Size = New System.Drawing.Size(150, 150)
        Me.XtraProgressControl.Step = 0
        Me.XtraProgressControl.TabIndex = 2
        Me.XtraProgressControl.Value = 0
        Me.XtraProgressControl.Visible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = ""
        '
        'xFEC500010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 464)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.mlyPanel)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEC500010"
        Me.Text = ""
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mlyPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ClientesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mlyBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        CType(Me.TipoCmb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SerieCmb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageCollection As Global.DevExpress.Utils.ImageCollection
    Friend WithEvents mlyPanel As Global.DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As Global.DevExpress.XtraEditors.PanelControl
    Friend WithEvents mlyBarManager As Global.DevExpress.XtraBars.BarManager
    Friend WithEvents mlyMainBar As Global.DevExpress.XtraBars.Bar
    Friend WithEvents mlyBar2 As Global.DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As Global.DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As Global.DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As Global.DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As Global.DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollection16 As Global.DevExpress.Utils.ImageCollection
    Friend WithEvents BarLargeButtonItem1 As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ClientesGrid As Global.DevExpress.XtraGrid.GridControl
    Friend WithEvents ClientesView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarControl As Global.DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As Global.DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents BarLargeButtonItem5 As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem6 As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem2 As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents NavBarItem1 As Global.DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroupControlContainer1 As Global.DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents SerieCmb As Global.DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSerie As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents TipoCmb As Global.DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lblTipo As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavBarGroupControlContainer2 As Global.DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents MensajeLbl As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubMensajeLbl As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroup2 As Global.DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents crtlClientesSelectColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClientIdColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PuntoVentaColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FechaColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TipoColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MonedaColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClienteColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TasaColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FormaDePagoColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PorcentajeColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar2 As Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemProgressBar1 As Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarStaticItem1 As Global.DevExpress.XtraBars.BarStaticItem
    Friend WithEvents XtraProgressControl As Global.LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents BarStaticItem2 As Global.DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As Global.DevExpress.XtraBars.BarStaticItem
    Friend WithEvents EstadoColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExaminarPbjtoBtn As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BitacoraBtn As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bar1 As Global.DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As Global.DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DiaColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EditarAddendaBtn As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents AjustesFoliosBtn As Global.DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DefaultLookAndFeel1 As Global.DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
