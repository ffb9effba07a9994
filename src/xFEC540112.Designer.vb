Partial Class xFEC540112
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC540112))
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeroComprobanteSAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRFCCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerieFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstadoTimbre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCBBCancelacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCBBFechaHoraCancelacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCBBFechaHoraCertificacionSAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimbrarSW = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.xtraProgressControl = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.spnEjercicio = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ReporteDinamico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAplicacionPagosParciales = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNotasAutomaticas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEdoCtaFactoraje = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModificarCFDI = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPolizas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConsultarSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnCancelarFacturaCFDI33 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarFactura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnValidacionCFDI = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnAplicacionPagos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelacionCBB = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConvalidacionPagos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReportes = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEjercicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnModificarCFDI, Me.btnCancelarFactura, Me.btnCancelacionCBB, Me.btnConvalidacionPagos, Me.btnValidacionCFDI, Me.btnReportes, Me.btnAplicacionPagos, Me.btnCancelarFacturaCFDI33, Me.btnPolizas, Me.btnConsultarSaldo, Me.btnAplicacionPagosParciales, Me.btnNotasAutomaticas, Me.btnEdoCtaFactoraje, Me.ReporteDinamico})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 38
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(1360, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.xtraProgressControl)
        Me.ClientPanel.Controls.Add(Me.GridControl2)
        Me.ClientPanel.Controls.Add(Me.PanelControl2)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1360, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "jug.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "logo.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "convertxmlicon.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Imprimir.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Calculator.ico")
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col5, Me.Col1, Me.Col15, Me.Col16, Me.Col17, Me.Col18, Me.colNumeroComprobanteSAT, Me.colRFCCliente, Me.Col6, Me.Col21, Me.colSerieFolio})
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Col5
        '
        Me.Col5.Caption = "GeneralNomEmi"
        Me.Col5.FieldName = "GeneralNomRec"
        Me.Col5.Name = "Col5"
        Me.Col5.Width = 300
        '
        'Col1
        '
        Me.Col1.Caption = "GeneralNomEmi"
        Me.Col1.FieldName = "GeneralNomRec"
        Me.Col1.Name = "Col1"
        '
        'Col15
        '
        Me.Col15.Caption = "Fecha"
        Me.Col15.FieldName = "GeneralFecTra"
        Me.Col15.Name = "Col15"
        Me.Col15.OptionsColumn.AllowEdit = False
        Me.Col15.OptionsColumn.ReadOnly = True
        Me.Col15.Visible = True
        Me.Col15.VisibleIndex = 1
        Me.Col15.Width = 158
        '
        'Col16
        '
        Me.Col16.Caption = "Total"
        Me.Col16.DisplayFormat.FormatString = "{0:c}"
        Me.Col16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col16.FieldName = "GeneralNetOri"
        Me.Col16.Name = "Col16"
        Me.Col16.OptionsColumn.AllowEdit = False
        Me.Col16.OptionsColumn.ReadOnly = True
        Me.Col16.Visible = True
        Me.Col16.VisibleIndex = 2
        Me.Col16.Width = 144
        '
        'Col17
        '
        Me.Col17.Caption = "Notas de Credito"
        Me.Col17.FieldName = "GeneralCFDITip"
        Me.Col17.Name = "Col17"
        Me.Col17.OptionsColumn.AllowEdit = False
        Me.Col17.OptionsColumn.AllowFocus = False
        Me.Col17.OptionsColumn.ReadOnly = True
        Me.Col17.Visible = True
        Me.Col17.VisibleIndex = 3
        Me.Col17.Width = 126
        '
        'Col18
        '
        Me.Col18.Caption = "IvaTraslado"
        Me.Col18.FieldName = "GeneralCBBNom"
        Me.Col18.Name = "Col18"
        '
        'colNumeroComprobanteSAT
        '
        Me.colNumeroComprobanteSAT.Caption = "SubTotal"
        Me.colNumeroComprobanteSAT.FieldName = "GeneralStaCfdi"
        Me.colNumeroComprobanteSAT.Name = "colNumeroComprobanteSAT"
        Me.colNumeroComprobanteSAT.OptionsColumn.AllowEdit = False
        Me.colNumeroComprobanteSAT.OptionsColumn.AllowFocus = False
        Me.colNumeroComprobanteSAT.OptionsColumn.ReadOnly = True
        Me.colNumeroComprobanteSAT.Visible = True
        Me.colNumeroComprobanteSAT.VisibleIndex = 4
        Me.colNumeroComprobanteSAT.Width = 120
        '
        'colRFCCliente
        '
        Me.colRFCCliente.Caption = "Cliente"
        Me.colRFCCliente.FieldName = "GeneralNomRec"
        Me.colRFCCliente.Name = "colRFCCliente"
        Me.colRFCCliente.OptionsColumn.AllowEdit = False
        Me.colRFCCliente.OptionsColumn.ReadOnly = True
        Me.colRFCCliente.Visible = True
        Me.colRFCCliente.VisibleIndex = 0
        Me.colRFCCliente.Width = 336
        '
        'Col6
        '
        Me.Col6.Caption = "Descuento"
        Me.Col6.FieldName = "EstadoCFDI"
        Me.Col6.Name = "Col6"
        Me.Col6.OptionsColumn.AllowEdit = False
        Me.Col6.Visible = True
        Me.Col6.VisibleIndex = 5
        Me.Col6.Width = 133
        '
        'Col21
        '
        Me.Col21.Caption = "GeneralMotCan"
        Me.Col21.FieldName = "GeneralMotCan"
        Me.Col21.Name = "Col21"
        Me.Col21.OptionsColumn.AllowEdit = False
        Me.Col21.Visible = True
        Me.Col21.VisibleIndex = 6
        Me.Col21.Width = 175
        '
        'colSerieFolio
        '
        Me.colSerieFolio.Caption = "UUID"
        Me.colSerieFolio.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colSerieFolio.FieldName = "GeneralUUID"
        Me.colSerieFolio.Name = "colSerieFolio"
        Me.colSerieFolio.OptionsColumn.AllowEdit = False
        Me.colSerieFolio.OptionsColumn.ReadOnly = True
        Me.colSerieFolio.Visible = True
        Me.colSerieFolio.VisibleIndex = 7
        Me.colSerieFolio.Width = 150
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit2.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checked
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView1
        GridLevelNode1.RelationName = "DetalleEmitidos"
        Me.GridControl2.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl2.Location = New System.Drawing.Point(0, 27)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(1360, 391)
        Me.GridControl2.TabIndex = 9
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView1})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.colEstadoTimbre, Me.colCBBCancelacion, Me.colCBBFechaHoraCancelacion, Me.colCBBFechaHoraCertificacionSAT, Me.GridColumn10, Me.Col4, Me.GridColumn9, Me.Col7, Me.Col2, Me.colTimbrarSW, Me.GridColumn11, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.col13, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(607, 480, 216, 183)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupPanelText = "Arrastre la columna donde quiere agrupar"
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralSubTot", Me.GridColumn9, "{0:c}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralImpTra1", Me.Col7, "{0:c}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralImpRet1", Me.Col2, "{0:c}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EstadoCFDI", Me.col13, "")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GeneralNomEmi"
        Me.GridColumn3.FieldName = "GeneralNomRec"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "RFC"
        Me.GridColumn5.FieldName = "GeneralRfcEmi"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Fecha"
        Me.GridColumn6.FieldName = "GeneralFecTra"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Folio"
        Me.GridColumn7.FieldName = "GeneralFolio"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "GeneralFolio", "{0}")})
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Folio Cancelacion"
        Me.GridColumn8.FieldName = "GeneralFolio"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        '
        'colEstadoTimbre
        '
        Me.colEstadoTimbre.Caption = "EstadoTimbre"
        Me.colEstadoTimbre.FieldName = "GeneralStaCfdi"
        Me.colEstadoTimbre.Name = "colEstadoTimbre"
        Me.colEstadoTimbre.OptionsColumn.AllowEdit = False
        Me.colEstadoTimbre.OptionsColumn.ReadOnly = True
        Me.colEstadoTimbre.Visible = True
        Me.colEstadoTimbre.VisibleIndex = 4
        '
        'colCBBCancelacion
        '
        Me.colCBBCancelacion.Caption = "CBBCancelacion"
        Me.colCBBCancelacion.FieldName = "GeneralCBBCan"
        Me.colCBBCancelacion.Name = "colCBBCancelacion"
        Me.colCBBCancelacion.OptionsColumn.AllowEdit = False
        Me.colCBBCancelacion.OptionsColumn.AllowFocus = False
        Me.colCBBCancelacion.OptionsColumn.ReadOnly = True
        Me.colCBBCancelacion.Visible = True
        Me.colCBBCancelacion.VisibleIndex = 5
        '
        'colCBBFechaHoraCancelacion
        '
        Me.colCBBFechaHoraCancelacion.Caption = "CBBFechaHoraCancelacion"
        Me.colCBBFechaHoraCancelacion.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.colCBBFechaHoraCancelacion.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCBBFechaHoraCancelacion.FieldName = "GeneralFecCan"
        Me.colCBBFechaHoraCancelacion.Name = "colCBBFechaHoraCancelacion"
        Me.colCBBFechaHoraCancelacion.OptionsColumn.AllowEdit = False
        Me.colCBBFechaHoraCancelacion.OptionsColumn.ReadOnly = True
        Me.colCBBFechaHoraCancelacion.Visible = True
        Me.colCBBFechaHoraCancelacion.VisibleIndex = 6
        '
        'colCBBFechaHoraCertificacionSAT
        '
        Me.colCBBFechaHoraCertificacionSAT.Caption = "CBBFechaHoraCertificacionSAT"
        Me.colCBBFechaHoraCertificacionSAT.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.colCBBFechaHoraCertificacionSAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCBBFechaHoraCertificacionSAT.FieldName = "GeneralFecTim"
        Me.colCBBFechaHoraCertificacionSAT.Name = "colCBBFechaHoraCertificacionSAT"
        Me.colCBBFechaHoraCertificacionSAT.OptionsColumn.AllowEdit = False
        Me.colCBBFechaHoraCertificacionSAT.OptionsColumn.AllowFocus = False
        Me.colCBBFechaHoraCertificacionSAT.OptionsColumn.ReadOnly = True
        Me.colCBBFechaHoraCertificacionSAT.Visible = True
        Me.colCBBFechaHoraCertificacionSAT.VisibleIndex = 7
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "UsoCFDI"
        Me.GridColumn10.FieldName = "GeneralUsoCfd"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 8
        '
        'Col4
        '
        Me.Col4.Caption = "TipoRelacion"
        Me.Col4.FieldName = "GeneralTipRel"
        Me.Col4.Name = "Col4"
        Me.Col4.OptionsColumn.AllowEdit = False
        Me.Col4.OptionsColumn.ReadOnly = True
        Me.Col4.Visible = True
        Me.Col4.VisibleIndex = 9
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "SubTotal"
        Me.GridColumn9.DisplayFormat.FormatString = "{0:c}"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "GeneralSubTot"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralSubTot", "{0:c}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 10
        '
        'Col7
        '
        Me.Col7.Caption = "GeneralImpTra1"
        Me.Col7.DisplayFormat.FormatString = "{0:c}"
        Me.Col7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col7.FieldName = "GeneralImpTra1"
        Me.Col7.Name = "Col7"
        Me.Col7.OptionsColumn.AllowEdit = False
        Me.Col7.OptionsColumn.ReadOnly = True
        Me.Col7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralImpTra1", "{0:c}")})
        Me.Col7.Visible = True
        Me.Col7.VisibleIndex = 11
        '
        'Col2
        '
        Me.Col2.Caption = "GeneralImpRet1"
        Me.Col2.DisplayFormat.FormatString = "{0:c}"
        Me.Col2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col2.FieldName = "GeneralImpRet1"
        Me.Col2.Name = "Col2"
        Me.Col2.OptionsColumn.AllowEdit = False
        Me.Col2.OptionsColumn.ReadOnly = True
        Me.Col2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GeneralImpRet1", "{0:c}")})
        Me.Col2.Visible = True
        Me.Col2.VisibleIndex = 12
        '
        'colTimbrarSW
        '
        Me.colTimbrarSW.Caption = "TimbrarSW"
        Me.colTimbrarSW.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.colTimbrarSW.FieldName = "GeneralTimSW"
        Me.colTimbrarSW.Name = "colTimbrarSW"
        Me.colTimbrarSW.OptionsColumn.AllowEdit = False
        Me.colTimbrarSW.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit3.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checked
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "RespuestaCTL"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn11.FieldName = "GeneralResCTL"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 13
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checkOn
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "SerieCBB"
        Me.GridColumn13.FieldName = "GeneralFolCBB"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 14
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "FolioCBB"
        Me.GridColumn14.FieldName = "GeneralCBBSto"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 16
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "CBBTotal"
        Me.GridColumn15.FieldName = "GeneralCBBNom"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 17
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "CBBFechaHoraEmisionSAT"
        Me.GridColumn16.FieldName = "GeneralFecTra"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "CBBCFDIRelacionado"
        Me.GridColumn17.FieldName = "GeneralCFDIRel"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "CBBFolioCancelacionTMP"
        Me.GridColumn18.FieldName = "GeneralCBBCanTmp"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "CBBMotivoCancelacion"
        Me.GridColumn19.FieldName = "GeneralMotCan"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "CBBFechaHoraTMP"
        Me.GridColumn20.FieldName = "GeneralFecTmp"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "CBBTipoDeComprobante"
        Me.GridColumn21.DisplayFormat.FormatString = "{0:c}"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn21.FieldName = "GeneralTipCom"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        '
        'col13
        '
        Me.col13.Caption = "Cancelacion SAT"
        Me.col13.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.col13.FieldName = "EstadoCFDI"
        Me.col13.Name = "col13"
        Me.col13.OptionsColumn.AllowEdit = False
        Me.col13.OptionsColumn.ReadOnly = True
        Me.col13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EstadoCFDI", "{0:c}")})
        Me.col13.Visible = True
        Me.col13.VisibleIndex = 15
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "folioCancelacion"
        Me.GridColumn22.FieldName = "GeneralCBBCan"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "A1 SerieCBB"
        Me.GridColumn23.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn23.FieldName = "A1SerieCBB"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "A1SerieCBB", "{0:c}")})
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 18
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "A1 FolioCBB"
        Me.GridColumn24.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn24.FieldName = "A1FolioCBB"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 19
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "TimbrarSW"
        Me.GridColumn28.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn28.FieldName = "GeneralTimSW"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 20
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checkOn
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checkGrayed
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.checkOff
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "EstadoCFDI"
        Me.GridColumn29.FieldName = "GeneralStaCfdi"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Local"
        Me.GridColumn30.FieldName = "GeneralLoc"
        Me.GridColumn30.Name = "GridColumn30"
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "IDActividad"
        Me.GridColumn31.FieldName = "IDActividad"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        Me.GridColumn31.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.False
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit5.DisplayValueChecked = "Cancelar"
        Me.RepositoryItemCheckEdit5.DisplayValueGrayed = "No Cancelar"
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Message.ico")
        Me.ImageCollection1.Images.SetKeyName(1, "ChainBallCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(2, "BookmarkListCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(3, "CubeGlassBlue.ico")
        Me.ImageCollection1.Images.SetKeyName(4, "UsbCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(5, "NetworkGlassGate.ico")
        Me.ImageCollection1.Images.SetKeyName(6, "BulbCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(7, "BulbDownLeftCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(8, "CubeGlassBlueInBox.ico")
        Me.ImageCollection1.Images.SetKeyName(9, "CubeGlassGreen.ico")
        Me.ImageCollection1.Images.SetKeyName(10, "CubeGrid.ico")
        Me.ImageCollection1.Images.SetKeyName(11, "CubeGlassYellow.ico")
        Me.ImageCollection1.Images.SetKeyName(12, "CylinderHydraGlass.ico")
        Me.ImageCollection1.Images.SetKeyName(13, "CylinderHydraGlassRed.ico")
        Me.ImageCollection1.Images.SetKeyName(14, "CylinderHydraGlassYellow.ico")
        Me.ImageCollection1.Images.SetKeyName(15, "CylinderHydraGlassBlue.ico")
        Me.ImageCollection1.Images.SetKeyName(16, "CylinderHydraGlassGray.ico")
        Me.ImageCollection1.Images.SetKeyName(17, "UserCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(18, "UsersCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(19, "PersonsCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(20, "BookCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(21, "BookRedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(22, "BookBlueCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(23, "BookGreenCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(24, "BookYellowCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(25, "BookMutedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(26, "BookRedMutedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(27, "BookBlueMutedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(28, "BookGreenMutedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(29, "BookYellowMutedCrystal.ico")
        Me.ImageCollection1.Images.SetKeyName(30, "BookTools.ico")
        Me.ImageCollection1.Images.SetKeyName(31, "PagoCadena.ico")
        '
        'xtraProgressControl
        '
        Me.xtraProgressControl.Location = New System.Drawing.Point(480, 119)
        Me.xtraProgressControl.MaxValue = 100
        Me.xtraProgressControl.MinValue = 0
        Me.xtraProgressControl.Name = "xtraProgressControl"
        Me.xtraProgressControl.ShowPorcentage = False
        Me.xtraProgressControl.Size = New System.Drawing.Size(126, 121)
        Me.xtraProgressControl.Step = 0
        Me.xtraProgressControl.TabIndex = 11
        Me.xtraProgressControl.Value = 0
        Me.xtraProgressControl.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.spnEjercicio)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.SimpleButton3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1360, 27)
        Me.PanelControl2.TabIndex = 10
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(150, 2)
        Me.ComboBoxEdit1.MenuManager = Me.RibbonControl
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(100, 20)
        Me.ComboBoxEdit1.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Enabled = False
        Me.LabelControl3.Location = New System.Drawing.Point(123, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Mes:"
        Me.LabelControl3.Visible = False
        '
        'spnEjercicio
        '
        Me.spnEjercicio.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.spnEjercicio.Location = New System.Drawing.Point(41, 2)
        Me.spnEjercicio.MenuManager = Me.RibbonControl
        Me.spnEjercicio.Name = "spnEjercicio"
        Me.spnEjercicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spnEjercicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spnEjercicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spnEjercicio.Properties.IsFloatValue = False
        Me.spnEjercicio.Properties.Mask.EditMask = "D"
        Me.spnEjercicio.Properties.MaxLength = 4
        Me.spnEjercicio.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.spnEjercicio.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.spnEjercicio.Properties.ReadOnly = True
        Me.spnEjercicio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.spnEjercicio.Size = New System.Drawing.Size(61, 20)
        Me.spnEjercicio.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Año:"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(268, 1)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "Consultar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup5, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Facturación CFDI 3.3"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ReporteDinamico)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAplicacionPagosParciales)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNotasAutomaticas)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEdoCtaFactoraje)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnModificarCFDI)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPolizas)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnConsultarSaldo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Facturación CFDI 3.3"
        '
        'ReporteDinamico
        '
        Me.ReporteDinamico.Caption = "Reportes Dinámicos"
        Me.ReporteDinamico.Id = 37
        Me.ReporteDinamico.ImageOptions.LargeImageIndex = 31
        Me.ReporteDinamico.Name = "ReporteDinamico"
        '
        'btnAplicacionPagosParciales
        '
        Me.btnAplicacionPagosParciales.Caption = "Aplicación Pagos"
        Me.btnAplicacionPagosParciales.Enabled = False
        Me.btnAplicacionPagosParciales.Id = 34
        Me.btnAplicacionPagosParciales.ImageOptions.LargeImageIndex = 0
        Me.btnAplicacionPagosParciales.Name = "btnAplicacionPagosParciales"
        ToolTipTitleItem1.Text = "Aplicación Pagos"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Aplicar Pagos Parciales y Totales"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presiona F1 para mas informacion"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnAplicacionPagosParciales.SuperTip = SuperToolTip1
        Me.btnAplicacionPagosParciales.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnNotasAutomaticas
        '
        Me.btnNotasAutomaticas.Caption = "Notas Automáticas"
        Me.btnNotasAutomaticas.Enabled = False
        Me.btnNotasAutomaticas.Id = 35
        Me.btnNotasAutomaticas.ImageOptions.LargeImageIndex = 30
        Me.btnNotasAutomaticas.Name = "btnNotasAutomaticas"
        ToolTipTitleItem3.Text = "Notas Automáticas"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Aplicar Pagos Parciales y Totales"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presiona F1 para mas informacion"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnNotasAutomaticas.SuperTip = SuperToolTip2
        Me.btnNotasAutomaticas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnEdoCtaFactoraje
        '
        Me.btnEdoCtaFactoraje.Caption = "Estado de Cta Factoraje"
        Me.btnEdoCtaFactoraje.Enabled = False
        Me.btnEdoCtaFactoraje.Id = 36
        Me.btnEdoCtaFactoraje.ImageOptions.LargeImageIndex = 29
        Me.btnEdoCtaFactoraje.Name = "btnEdoCtaFactoraje"
        ToolTipTitleItem5.Text = "Estado de Cta Factoraje"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Aplicar Pagos Parciales y Totales"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presiona F1 para mas informacion"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnEdoCtaFactoraje.SuperTip = SuperToolTip3
        Me.btnEdoCtaFactoraje.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnModificarCFDI
        '
        Me.btnModificarCFDI.Caption = "Modificar CFDI"
        Me.btnModificarCFDI.Description = "Modificar Datos en Timbrados CFDI"
        Me.btnModificarCFDI.Id = 11
        Me.btnModificarCFDI.ImageOptions.LargeImageIndex = 6
        Me.btnModificarCFDI.Name = "btnModificarCFDI"
        ToolTipTitleItem7.Text = "Modificar CFDI"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Modificar Datos en Timbrados CFDI"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Presiona F1 para mas informacion"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnModificarCFDI.SuperTip = SuperToolTip4
        Me.btnModificarCFDI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnPolizas
        '
        Me.btnPolizas.Caption = "Pólizas Contables"
        Me.btnPolizas.Description = "Generador de Pólizas Contables CFDI (XML)"
        Me.btnPolizas.Id = 24
        Me.btnPolizas.ImageOptions.LargeImageIndex = 22
        Me.btnPolizas.Name = "btnPolizas"
        '
        'btnConsultarSaldo
        '
        Me.btnConsultarSaldo.Caption = "Consultar Creditos Timbres"
        Me.btnConsultarSaldo.Enabled = False
        Me.btnConsultarSaldo.Id = 30
        Me.btnConsultarSaldo.ImageOptions.LargeImageIndex = 27
        Me.btnConsultarSaldo.Name = "btnConsultarSaldo"
        Me.btnConsultarSaldo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCancelarFacturaCFDI33)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCancelarFactura)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnValidacionCFDI)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "CFDI 3.3"
        '
        'btnCancelarFacturaCFDI33
        '
        Me.btnCancelarFacturaCFDI33.Caption = "Cancelar Factura Timbres"
        Me.btnCancelarFacturaCFDI33.Id = 21
        Me.btnCancelarFacturaCFDI33.ImageOptions.LargeImageIndex = 18
        Me.btnCancelarFacturaCFDI33.Name = "btnCancelarFacturaCFDI33"
        '
        'btnCancelarFactura
        '
        Me.btnCancelarFactura.Caption = "Cancelar Factura"
        Me.btnCancelarFactura.Description = "Cancelación de Facturacion Electrónica"
        Me.btnCancelarFactura.Id = 12
        Me.btnCancelarFactura.ImageOptions.LargeImageIndex = 17
        Me.btnCancelarFactura.Name = "btnCancelarFactura"
        ToolTipTitleItem9.Text = "Cancelar Factura"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Cancelación de Facturacion Electrónica"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Presiona F1 para mas informacion"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnCancelarFactura.SuperTip = SuperToolTip5
        '
        'btnValidacionCFDI
        '
        Me.btnValidacionCFDI.Caption = "Validacion CFDI"
        Me.btnValidacionCFDI.Description = "Validación Archivos CFD XML's"
        Me.btnValidacionCFDI.Id = 16
        Me.btnValidacionCFDI.ImageOptions.LargeImageIndex = 19
        Me.btnValidacionCFDI.Name = "btnValidacionCFDI"
        ToolTipTitleItem11.Text = "Validacion CFDI"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Validación Archivos CFD XML's"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Presiona F1 para mas informacion"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.btnValidacionCFDI.SuperTip = SuperToolTip6
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnAplicacionPagos)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnCancelacionCBB)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnConvalidacionPagos)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnReportes)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Consulta CFDI 3.3"
        '
        'btnAplicacionPagos
        '
        Me.btnAplicacionPagos.Caption = "Aplicacion Pagos REP"
        Me.btnAplicacionPagos.Id = 19
        Me.btnAplicacionPagos.ImageOptions.LargeImageIndex = 20
        Me.btnAplicacionPagos.Name = "btnAplicacionPagos"
        Me.btnAplicacionPagos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnCancelacionCBB
        '
        Me.btnCancelacionCBB.Caption = "Cancelación CBB"
        Me.btnCancelacionCBB.Description = "Cancelación de Código Bidimensional"
        Me.btnCancelacionCBB.Id = 13
        Me.btnCancelacionCBB.ImageOptions.LargeImageIndex = 21
        Me.btnCancelacionCBB.Name = "btnCancelacionCBB"
        ToolTipTitleItem13.Text = "Cancelación CBB"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Cancelación de Código Bidimensional"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Presiona F1 para mas informacion"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.btnCancelacionCBB.SuperTip = SuperToolTip7
        Me.btnCancelacionCBB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnConvalidacionPagos
        '
        Me.btnConvalidacionPagos.Caption = "Convalidacion Pagos"
        Me.btnConvalidacionPagos.Description = "Revision de la Correcta Aplicacion de Complementos de Pago"
        Me.btnConvalidacionPagos.Id = 14
        Me.btnConvalidacionPagos.ImageOptions.LargeImageIndex = 22
        Me.btnConvalidacionPagos.Name = "btnConvalidacionPagos"
        ToolTipTitleItem15.Text = "Convalidacion Pagos"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Revision de la Correcta Aplicacion de Complementos de Pago"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Presiona F1 para mas informacion"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.btnConvalidacionPagos.SuperTip = SuperToolTip8
        '
        'btnReportes
        '
        Me.btnReportes.Caption = "Reportes Timbres"
        Me.btnReportes.Id = 17
        Me.btnReportes.ImageOptions.LargeImageIndex = 14
        Me.btnReportes.Name = "btnReportes"
        ToolTipTitleItem17.Text = "Reportes Timbres"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Reportes Consulta para XML"
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Impresión de Reportes CFDI"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.btnReportes.SuperTip = SuperToolTip9
        '
        'xFEC540112
        '
        '
        'Controles que usa el código de la forma y que no creaba este diseño: la rejilla, el año, el
        'mes, el botón de consulta y el de progreso bajo los nombres que leen las piezas
        '
        Me.GridControl1 = Me.GridControl2
        Me.gGrid = Me.GridView2
        Me.GridViewInformation = Me.GridView2
        Me.gcCFDI = Me.GridControl2
        Me.gvCFDI = Me.GridView2
        Me.GridControl_M = Me.GridControl2
        Me.XtraGrid_M = Me.GridView2
        Me.YearSpinEdit = Me.spnEjercicio
        Me.EditorFiltroPorAnio = Me.spnEjercicio
        Me.MonthComboBoxEdit = Me.ComboBoxEdit1
        Me.btnActualizar = Me.SimpleButton3
        Me.barBtnActualizar = Me.SimpleButton3
        Me.btnRefresh = Me.SimpleButton3
        Me.SplashScreenManager2 = Me.xtraProgressControl
        Me.GridColumn_UUID = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "UUID", .FieldName = "EMI_UUID", .Name = "GridColumn_UUID", .Visible = True, .Width = 250}
        Me.GridColumnEMI_STATUS = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Estatus", .FieldName = "EMI_STATUS", .Name = "GridColumnEMI_STATUS"}
        Me.GridColumn_ESTATUS_CANCELACION = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Estatus de cancelación", .FieldName = "EMI_STATUS4CONCEPTS", .Name = "GridColumn_ESTATUS_CANCELACION", .Visible = True, .Width = 140}
        Me.GridColumnTIPO_CAMBIO = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Tipo de cambio", .FieldName = "TipoCambio", .Name = "GridColumnTIPO_CAMBIO", .Visible = True}
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn_UUID, Me.GridColumnEMI_STATUS, Me.GridColumn_ESTATUS_CANCELACION, Me.GridColumnTIPO_CAMBIO})
        Me.GridColumn_UUID.VisibleIndex = 1
        Me.GridColumn_ESTATUS_CANCELACION.VisibleIndex = 2
        Me.GridColumnTIPO_CAMBIO.VisibleIndex = 3
        Me.cmbEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEmpresa.Name = "cmbEmpresa"
        Me.ShowXMLBarButtonItem = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Ver XML", .Name = "ShowXMLBarButtonItem"}
        Me.ShowPDFBarButtonItem = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Ver PDF", .Name = "ShowPDFBarButtonItem"}
        Me.ExportToExcelBarButtonItem = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Exportar a Excel", .Name = "ExportToExcelBarButtonItem"}
        Me.AcusedeRecibo = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Acuse de recibo", .Name = "AcusedeRecibo"}
        Me.bbiCobroFacturas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cobro de facturas", .Name = "bbiCobroFacturas"}
        Me.bbiValidaVigencias = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Validar vigencias", .Name = "bbiValidaVigencias"}
        Me.bbiPoliza = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Póliza", .Name = "bbiPoliza"}
        Me.bbiCfdi = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "CFDI", .Name = "bbiCfdi"}
        Me.bbiCfdiProcess = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Proceso CFDI", .Name = "bbiCfdiProcess"}
        Me.bbiMessageGuardata = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Guardata", .Name = "bbiMessageGuardata"}
        Me.bbiMonederoEspecial = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Monedero especial", .Name = "bbiMonederoEspecial"}
        Me.bbiMonederoElectronico = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Monedero electrónico", .Name = "bbiMonederoElectronico"}
        Me.RibbonPageGroupEmitidos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Text = "Emitidos", .Name = "RibbonPageGroupEmitidos"}
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ShowXMLBarButtonItem, Me.ShowPDFBarButtonItem, Me.ExportToExcelBarButtonItem, Me.AcusedeRecibo, Me.bbiCobroFacturas, Me.bbiValidaVigencias, Me.bbiPoliza, Me.bbiCfdi, Me.bbiCfdiProcess, Me.bbiMessageGuardata, Me.bbiMonederoEspecial, Me.bbiMonederoElectronico})
        Me.RibbonPageGroupEmitidos.ItemLinks.Add(Me.ShowXMLBarButtonItem)
        Me.RibbonPageGroupEmitidos.ItemLinks.Add(Me.ShowPDFBarButtonItem)
        Me.RibbonPageGroupEmitidos.ItemLinks.Add(Me.ExportToExcelBarButtonItem)
        Me.RibbonPageGroupEmitidos.ItemLinks.Add(Me.AcusedeRecibo)
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroupEmitidos)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1360, 579)
        Me.DescripcionFormulario = "acceso a Aplicación principal, Características: Aplicación de la facturación elec" &
    "trónica y nomina electrónica mexico CFDI 3.3"
        Me.FechaCreacionFormulario = New Date(2019, 5, 22, 12, 58, 23, 0)
        Me.KeyPreview = True
        Me.Name = "xFEC540112"
        Me.ProgramadorAutor = "Ing. Juan Pérez"
        Me.Text = "Facturación Electrónica 3.3"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEjercicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumeroComprobanteSAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRFCCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerieFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEstadoTimbre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCBBCancelacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCBBFechaHoraCancelacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCBBFechaHoraCertificacionSAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimbrarSW As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents xtraProgressControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spnEjercicio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ReporteDinamico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAplicacionPagosParciales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNotasAutomaticas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEdoCtaFactoraje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnModificarCFDI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPolizas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConsultarSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCancelarFacturaCFDI33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancelarFactura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnValidacionCFDI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAplicacionPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancelacionCBB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConvalidacionPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReportes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewInformation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcCFDI As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCFDI As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl_M As DevExpress.XtraGrid.GridControl
    Friend WithEvents XtraGrid_M As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents YearSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents EditorFiltroPorAnio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MonthComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnActualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents barBtnActualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplashScreenManager2 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents cmbEmpresa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AcusedeRecibo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCobroFacturas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiValidaVigencias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPoliza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCfdi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCfdiProcess As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMessageGuardata As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMonederoEspecial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMonederoElectronico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupEmitidos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
