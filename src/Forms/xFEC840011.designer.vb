Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC840011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC840011))
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colIdNumDocto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdVersion = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdSerie = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCargosTotales = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAbonosTotales = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colImporteTotal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colObservaciones = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoExEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colNumero_Dias = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSemanal_Meses_Trimestre = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repositoryItemLookUpEdit1View = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFecha_Generacion = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFecha_Envio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RIComboBoxFrecuencia = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.repositoryItemMRUEdit1View = New DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnFilterHideShow = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnLoadData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnReemplazarTexto = New DevExpress.XtraBars.BarButtonItem()
        Me.BarReplaceTxt = New DevExpress.XtraBars.BarEditItem()
        Me.repositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnEditar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditarAEO = New DevExpress.XtraBars.BarEditItem()
        Me.PopupControlContainerEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnSerieName = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandCollapse = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnFind = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.PopupControlContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.MediumSmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ctrlProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemPopupContainerEdit1View = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.LORVAVEX.MINETRA.WinForms.WaitForm1), True, True)
        Me.repositoryItemPopupContainerEdit1View1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIComboBoxFrecuencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemMRUEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupControlContainerEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupControlContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediumSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemPopupContainerEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemPopupContainerEdit1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnLoadData, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnFilterHideShow, Me.BarButtonItem4, Me.btnFind, Me.btnPreview, Me.btnToExcel, Me.btnSerieName, Me.BarEditItem1, Me.BarEditItem3, Me.btnExpandCollapse, Me.btnEditar, Me.BarEditarAEO, Me.btnReemplazarTexto, Me.BarReplaceTxt})
        Me.RibbonControl.LargeImages = Me.MediumSmallImageCollection
        Me.RibbonControl.MaxItemId = 32
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.PopupControlContainerEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemMemoExEdit2, Me.repositoryItemPopupContainerEdit1View, Me.RepositoryItemRichTextEdit1, Me.RepositoryItemMemoEdit1, Me.PopupControlContainerEdit2, Me.repositoryItemPopupContainerEdit1})
        Me.RibbonControl.Size = New System.Drawing.Size(838, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ctrlProgressControl1)
        Me.ClientPanel.Controls.Add(Me.GridControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(838, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "img_Success.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "img_Error.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "img_Information.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "img_Comentario.png")
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.MenuManager = Me.RibbonControl
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIComboBoxFrecuencia, Me.repositoryItemLookUpEdit1View, Me.RepositoryItemMemoExEdit3, Me.repositoryItemMRUEdit1View, Me.repositoryItemPopupContainerEdit1View1})
        Me.GridControl.Size = New System.Drawing.Size(838, 417)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5, Me.GridBand6})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colIdNumDocto, Me.colIdVersion, Me.colIdSerie, Me.colFolio, Me.colCargosTotales, Me.colAbonosTotales, Me.colImporteTotal, Me.colSemanal_Meses_Trimestre, Me.colFecha_Generacion, Me.colFecha_Envio, Me.colNumero_Dias, Me.colObservaciones})
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.GroupPanelText = "Libro de facturas fijas"
        Me.BandedGridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cargos", Me.colCargosTotales, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LIVA", Me.colAbonosTotales, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IMP", Me.colImporteTotal, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Folio", Me.colFolio, "{0}")})
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowFooter = True
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "General"
        Me.GridBand5.Columns.Add(Me.colIdNumDocto)
        Me.GridBand5.Columns.Add(Me.colIdVersion)
        Me.GridBand5.Columns.Add(Me.colIdSerie)
        Me.GridBand5.Columns.Add(Me.colFolio)
        Me.GridBand5.Columns.Add(Me.colCargosTotales)
        Me.GridBand5.Columns.Add(Me.colAbonosTotales)
        Me.GridBand5.Columns.Add(Me.colImporteTotal)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 525
        '
        'colIdNumDocto
        '
        Me.colIdNumDocto.Caption = "Id"
        Me.colIdNumDocto.FieldName = "IdDoc"
        Me.colIdNumDocto.Name = "colIdNumDocto"
        Me.colIdNumDocto.OptionsColumn.ReadOnly = True
        Me.colIdNumDocto.Visible = True
        '
        'colIdVersion
        '
        Me.colIdVersion.Caption = "VersioN"
        Me.colIdVersion.FieldName = "IdVer"
        Me.colIdVersion.Name = "colIdVersion"
        Me.colIdVersion.OptionsColumn.ReadOnly = True
        Me.colIdVersion.Visible = True
        '
        'colIdSerie
        '
        Me.colIdSerie.Caption = "colconcept"
        Me.colIdSerie.FieldName = "colconcept"
        Me.colIdSerie.Name = "colIdSerie"
        Me.colIdSerie.OptionsColumn.ReadOnly = True
        Me.colIdSerie.Visible = True
        '
        'colFolio
        '
        Me.colFolio.Caption = "Folio"
        Me.colFolio.FieldName = "Folio"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.OptionsColumn.ReadOnly = True
        Me.colFolio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Folio", "{0}")})
        Me.colFolio.Visible = True
        '
        'colCargosTotales
        '
        Me.colCargosTotales.Caption = "Cargos Totales"
        Me.colCargosTotales.DisplayFormat.FormatString = "{0:n2}"
        Me.colCargosTotales.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCargosTotales.FieldName = "Cargos"
        Me.colCargosTotales.Name = "colCargosTotales"
        Me.colCargosTotales.OptionsColumn.ReadOnly = True
        Me.colCargosTotales.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cargos", "{0:n2}")})
        Me.colCargosTotales.Visible = True
        '
        'colAbonosTotales
        '
        Me.colAbonosTotales.Caption = "Abonos Totales"
        Me.colAbonosTotales.DisplayFormat.FormatString = "{0:n2}"
        Me.colAbonosTotales.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAbonosTotales.FieldName = "LIVA"
        Me.colAbonosTotales.Name = "colAbonosTotales"
        Me.colAbonosTotales.OptionsColumn.ReadOnly = True
        Me.colAbonosTotales.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LIVA", "{0:n2}")})
        Me.colAbonosTotales.Visible = True
        '
        'colImporteTotal
        '
        Me.colImporteTotal.Caption = "Importe Total"
        Me.colImporteTotal.DisplayFormat.FormatString = "{0:n2}"
        Me.colImporteTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colImporteTotal.FieldName = "IMP"
        Me.colImporteTotal.Name = "colImporteTotal"
        Me.colImporteTotal.OptionsColumn.ReadOnly = True
        Me.colImporteTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IMP", "{0:n2}")})
        Me.colImporteTotal.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "Detalles"
        Me.GridBand6.Columns.Add(Me.colObservaciones)
        Me.GridBand6.Columns.Add(Me.colNumero_Dias)
        Me.GridBand6.Columns.Add(Me.colSemanal_Meses_Trimestre)
        Me.GridBand6.Columns.Add(Me.colFecha_Generacion)
        Me.GridBand6.Columns.Add(Me.colFecha_Envio)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 375
        '
        'colObservaciones
        '
        Me.colObservaciones.Caption = "Descripción"
        Me.colObservaciones.ColumnEdit = Me.repositoryItemPopupContainerEdit1View1
        Me.colObservaciones.FieldName = "ObservacionesDoc"
        Me.colObservaciones.Name = "colObservaciones"
        Me.colObservaciones.Visible = True
        '
        'RepositoryItemMemoExEdit3
        '
        Me.RepositoryItemMemoExEdit3.AutoHeight = False
        Me.RepositoryItemMemoExEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemMemoExEdit3.LookAndFeel.SkinName = "Office 2010 Black"
        Me.RepositoryItemMemoExEdit3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemMemoExEdit3.Name = "RepositoryItemMemoExEdit3"
        '
        'colNumero_Dias
        '
        Me.colNumero_Dias.Caption = "Parámetro"
        Me.colNumero_Dias.FieldName = "Parametro"
        Me.colNumero_Dias.Name = "colNumero_Dias"
        Me.colNumero_Dias.Visible = True
        '
        'colSemanal_Meses_Trimestre
        '
        Me.colSemanal_Meses_Trimestre.Caption = "Frecuencia"
        Me.colSemanal_Meses_Trimestre.ColumnEdit = Me.repositoryItemLookUpEdit1View
        Me.colSemanal_Meses_Trimestre.FieldName = "Frecuencia"
        Me.colSemanal_Meses_Trimestre.Name = "colSemanal_Meses_Trimestre"
        Me.colSemanal_Meses_Trimestre.Visible = True
        '
        'repositoryItemLookUpEdit1View
        '
        Me.repositoryItemLookUpEdit1View.AutoHeight = False
        Me.repositoryItemLookUpEdit1View.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemLookUpEdit1View.Name = "repositoryItemLookUpEdit1View"
        '
        'colFecha_Generacion
        '
        Me.colFecha_Generacion.Caption = "Fecha de generación"
        Me.colFecha_Generacion.FieldName = "FechaGeneracion"
        Me.colFecha_Generacion.Name = "colFecha_Generacion"
        Me.colFecha_Generacion.Visible = True
        '
        'colFecha_Envio
        '
        Me.colFecha_Envio.Caption = "Fecha de envío"
        Me.colFecha_Envio.FieldName = "FechaEnvio"
        Me.colFecha_Envio.Name = "colFecha_Envio"
        Me.colFecha_Envio.Visible = True
        '
        'RIComboBoxFrecuencia
        '
        Me.RIComboBoxFrecuencia.AutoHeight = False
        Me.RIComboBoxFrecuencia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIComboBoxFrecuencia.Items.AddRange(New Object() {"Días", "Mensual", "Anual"})
        Me.RIComboBoxFrecuencia.Name = "RIComboBoxFrecuencia"
        '
        'repositoryItemMRUEdit1View
        '
        Me.repositoryItemMRUEdit1View.AutoHeight = False
        Me.repositoryItemMRUEdit1View.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemMRUEdit1View.Name = "repositoryItemMRUEdit1View"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup3, Me.RibbonPageGroup7, Me.RibbonPageGroup2, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Documentos"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFilterHideShow)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Libro de facturas fijas"
        '
        'btnFilterHideShow
        '
        Me.btnFilterHideShow.Caption = "Libro de facturas fijas"
        Me.btnFilterHideShow.Id = 11
        Me.btnFilterHideShow.LargeImageIndex = 8
        Me.btnFilterHideShow.Name = "btnFilterHideShow"
        ToolTipTitleItem1.Text = "Libro de facturas fijas"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Guarda los cambios realizados en el libro de facturas fijas."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione F1 para obtener ayuda."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnFilterHideShow.SuperTip = SuperToolTip1
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnLoadData)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Documentos"
        '
        'btnLoadData
        '
        Me.btnLoadData.Caption = "Nuevo"
        Me.btnLoadData.Id = 8
        Me.btnLoadData.LargeImageIndex = 0
        Me.btnLoadData.Name = "btnLoadData"
        ToolTipTitleItem3.Text = "Nuevo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Captura una nueva factura fija."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione F1 para obtener ayuda."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnLoadData.SuperTip = SuperToolTip2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Editar"
        Me.BarButtonItem2.Id = 9
        Me.BarButtonItem2.LargeImageIndex = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem5.Text = "Editar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Edita la factura fija seleccionada."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presione F1 para obtener ayuda."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem2.SuperTip = SuperToolTip3
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Eliminar"
        Me.BarButtonItem3.Id = 10
        Me.BarButtonItem3.LargeImageIndex = 1
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem7.Text = "Eliminar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Elimina la factura fija seleccionada."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Presione F1 para obtener ayuda."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem3.SuperTip = SuperToolTip4
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Abrir con plantilla CDFI"
        Me.BarButtonItem4.Id = 12
        Me.BarButtonItem4.LargeImageIndex = 4
        Me.BarButtonItem4.Name = "BarButtonItem4"
        ToolTipTitleItem9.Text = "Abrir con plantilla CDFI"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Replica las facturas fijas seleccionadas en la serie indicada."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Presione F1 para obtener ayuda."
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarButtonItem4.SuperTip = SuperToolTip5
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnReemplazarTexto)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarReplaceTxt)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Reemplazar texto"
        '
        'btnReemplazarTexto
        '
        Me.btnReemplazarTexto.Caption = "Reemplazar texto"
        Me.btnReemplazarTexto.Id = 30
        Me.btnReemplazarTexto.LargeImageIndex = 16
        Me.btnReemplazarTexto.Name = "btnReemplazarTexto"
        '
        'BarReplaceTxt
        '
        Me.BarReplaceTxt.Caption = "Reemplazar"
        Me.BarReplaceTxt.Edit = Me.repositoryItemPopupContainerEdit1
        Me.BarReplaceTxt.Id = 31
        Me.BarReplaceTxt.Name = "BarReplaceTxt"
        Me.BarReplaceTxt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarReplaceTxt.Width = 200
        '
        'repositoryItemPopupContainerEdit1
        '
        Me.repositoryItemPopupContainerEdit1.AutoHeight = False
        Me.repositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemPopupContainerEdit1.Name = "repositoryItemPopupContainerEdit1"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnEditar)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarEditarAEO)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Descripción"
        '
        'btnEditar
        '
        Me.btnEditar.Caption = "Editar"
        Me.btnEditar.Id = 22
        Me.btnEditar.LargeImageIndex = 13
        Me.btnEditar.Name = "btnEditar"
        '
        'BarEditarAEO
        '
        Me.BarEditarAEO.Caption = "Observaciones"
        Me.BarEditarAEO.Edit = Me.PopupControlContainerEdit2
        Me.BarEditarAEO.Id = 29
        Me.BarEditarAEO.Name = "BarEditarAEO"
        Me.BarEditarAEO.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarEditarAEO.Width = 200
        '
        'PopupControlContainerEdit2
        '
        Me.PopupControlContainerEdit2.AutoHeight = False
        Me.PopupControlContainerEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupControlContainerEdit2.Name = "PopupControlContainerEdit2"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnSerieName)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnExpandCollapse)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarEditItem1)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarEditItem3)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Vista"
        '
        'btnSerieName
        '
        Me.btnSerieName.Caption = "Actualizar"
        Me.btnSerieName.Id = 16
        Me.btnSerieName.LargeImageIndex = 9
        Me.btnSerieName.Name = "btnSerieName"
        '
        'btnExpandCollapse
        '
        Me.btnExpandCollapse.Caption = "Expandir Todos"
        Me.btnExpandCollapse.Id = 19
        Me.btnExpandCollapse.LargeImageIndex = 12
        Me.btnExpandCollapse.Name = "btnExpandCollapse"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Fecha inicial"
        Me.BarEditItem1.Edit = Me.RepositoryItemDateEdit1
        Me.BarEditItem1.Id = 17
        Me.BarEditItem1.Name = "BarEditItem1"
        Me.BarEditItem1.Width = 100
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Caption = "Fecha final"
        Me.BarEditItem3.Edit = Me.RepositoryItemDateEdit2
        Me.BarEditItem3.Id = 18
        Me.BarEditItem3.Name = "BarEditItem3"
        Me.BarEditItem3.Width = 100
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnFind)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPreview)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnToExcel)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Herramientas"
        '
        'btnFind
        '
        Me.btnFind.Caption = "Buscar"
        Me.btnFind.Id = 13
        Me.btnFind.LargeImageIndex = 7
        Me.btnFind.Name = "btnFind"
        ToolTipTitleItem11.Text = "Buscar"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Muestra el panel de búsqueda."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Presione F1 para obtener ayuda."
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.btnFind.SuperTip = SuperToolTip6
        '
        'btnPreview
        '
        Me.btnPreview.Caption = "Vista Previa"
        Me.btnPreview.Id = 14
        Me.btnPreview.LargeImageIndex = 6
        Me.btnPreview.Name = "btnPreview"
        ToolTipTitleItem13.Text = "Vista Previa"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Muestra la vista preliminar del libro."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Presione F1 para obtener ayuda."
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.btnPreview.SuperTip = SuperToolTip7
        '
        'btnToExcel
        '
        Me.btnToExcel.Caption = "Exportar a Excel"
        Me.btnToExcel.Id = 15
        Me.btnToExcel.LargeImageIndex = 5
        Me.btnToExcel.Name = "btnToExcel"
        ToolTipTitleItem15.Text = "Exportar a Excel"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Exporta la información a formato Excel."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Presione F1 para obtener ayuda."
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.btnToExcel.SuperTip = SuperToolTip8
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        Me.RepositoryItemMemoExEdit2.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.FrameResize
        Me.RepositoryItemMemoExEdit2.WordWrap = False
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'PopupControlContainerEdit1
        '
        Me.PopupControlContainerEdit1.AutoHeight = False
        Me.PopupControlContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupControlContainerEdit1.Name = "PopupControlContainerEdit1"
        '
        'MediumSmallImageCollection
        '
        Me.MediumSmallImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.MediumSmallImageCollection.ImageStream = CType(resources.GetObject("MediumSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.MediumSmallImageCollection.Images.SetKeyName(0, "img_Nuevo.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(1, "img_Eliminar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(2, "img_Editar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(3, "img_Abrir.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(4, "img_Replicar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(5, "img_Excel.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(6, "img_VistaPrevia.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(7, "img_Buscar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(8, "img_Guardar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(9, "img_Actualizar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(10, "img_Configuracion.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(11, "img_Colapsar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(12, "img_Expandir.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(13, "img_EditorSupervisor.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(14, "img_IrA.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(15, "img_Cancelar.png")
        Me.MediumSmallImageCollection.Images.SetKeyName(16, "img_Aplicar.png")
        '
        'ctrlProgressControl1
        '
        Me.ctrlProgressControl1.Location = New System.Drawing.Point(322, 92)
        Me.ctrlProgressControl1.MaxValue = 100
        Me.ctrlProgressControl1.MinValue = 0
        Me.ctrlProgressControl1.Name = "ctrlProgressControl1"
        Me.ctrlProgressControl1.ShowPorcentage = False
        Me.ctrlProgressControl1.Size = New System.Drawing.Size(150, 150)
        Me.ctrlProgressControl1.Step = 0
        Me.ctrlProgressControl1.TabIndex = 1
        Me.ctrlProgressControl1.Value = 0
        Me.ctrlProgressControl1.Visible = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'repositoryItemPopupContainerEdit1View
        '
        Me.repositoryItemPopupContainerEdit1View.AutoHeight = False
        Me.repositoryItemPopupContainerEdit1View.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemPopupContainerEdit1View.Name = "repositoryItemPopupContainerEdit1View"
        '
        'RepositoryItemRichTextEdit1
        '
        Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
        '
        'repositoryItemPopupContainerEdit1View1
        '
        Me.repositoryItemPopupContainerEdit1View1.AutoHeight = False
        Me.repositoryItemPopupContainerEdit1View1.Name = "repositoryItemPopupContainerEdit1View1"
        '
        'xFEC840011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(838, 579)
        Me.Name = "xFEC840011"
        Me.Text = "Generación de facturas fijas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIComboBoxFrecuencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemMRUEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupControlContainerEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupControlContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediumSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemPopupContainerEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemPopupContainerEdit1View1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents RIComboBoxFrecuencia As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents MediumSmallImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents btnLoadData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colIdNumDocto As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIdSerie As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCargosTotales As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAbonosTotales As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colImporteTotal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSemanal_Meses_Trimestre As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFecha_Generacion As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFecha_Envio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnFilterHideShow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents repositoryItemLookUpEdit1View As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colIdVersion As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colObservaciones As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNumero_Dias As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemMemoExEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents repositoryItemMRUEdit1View As DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnSerieName As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExpandCollapse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ctrlProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents PopupControlContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents btnEditar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemMemoExEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents repositoryItemPopupContainerEdit1View As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents BarEditarAEO As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PopupControlContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnReemplazarTexto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarReplaceTxt As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents repositoryItemPopupContainerEdit1View1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
End Namespace
