Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC840111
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC840111))
        Me.GridFacturas = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFacturas = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandDocumento = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridClmnNumDoc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnSaldo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnFolio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnCargo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnAbono = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandCliente = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridClmnRFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnRazonSocial = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnDescripcion = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEditDescripcion = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridClmnMoneda = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnTipoComprobante = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditAcciones = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridClmnVigenciaInicio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridClmnFechaFacturacion = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemComboBoxAcciones = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemMemoExEditDescripcion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMRUEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit()
        Me.RibbonPageFacturaFija = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupSalir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarBtnClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupFacturaFija = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarBtnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnGenerate = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnCopyAll = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupReemplazar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemActionUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemFindAndReplace = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEditFindAndReplace = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RibbonPageGroupCopiar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemPaste = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupContainerEditPasteFac = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEditPaste = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RibbonPageGroupVista = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarBtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemFrom = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEditFrom = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarEditItemTo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEditTo = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RibbonPageGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarBtnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDeletePosting = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.FacturasProgressControl = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemPopupContainerEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.WaitScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDescripcion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditAcciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxAcciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEditDescripcion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMRUEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditFindAndReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditPaste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditFrom.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditTo.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarBtnAdd, Me.BarBtnEdit, Me.BarBtnDel, Me.BarBtnClose, Me.BarBtnGenerate, Me.BarBtnPrint, Me.BarBtnPreview, Me.BarBtnExcel, Me.BarBtnRefresh, Me.BarEditItemFrom, Me.BarEditItemTo, Me.BarBtnGroup, Me.BarButtonItemPaste, Me.PopupContainerEditPasteFac, Me.BarButtonItemActionUpdate, Me.BarEditItemFindAndReplace, Me.BarBtnNotes, Me.BtnCopyAll, Me.BtnDeletePosting})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 36
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageFacturaFija})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEditFrom, Me.RepositoryItemDateEditTo, Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemMemoExEdit1, Me.RepositoryItemPopupContainerEdit2, Me.RepositoryItemRichTextEdit1, Me.RepositoryItemMemoEdit1, Me.RepositoryItemPopupContainerEditPaste, Me.RepositoryItemPopupContainerEditFindAndReplace})
        Me.RibbonControl.Size = New System.Drawing.Size(1121, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.FacturasProgressControl)
        Me.ClientPanel.Controls.Add(Me.GridFacturas)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1121, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Save.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Delete.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Add.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "ContactInformation_16x16.png")
        '
        'GridFacturas
        '
        Me.GridFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFacturas.Location = New System.Drawing.Point(0, 0)
        Me.GridFacturas.MainView = Me.GridViewFacturas
        Me.GridFacturas.MenuManager = Me.RibbonControl
        Me.GridFacturas.Name = "GridFacturas"
        Me.GridFacturas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxAcciones, Me.RepositoryItemLookUpEditAcciones, Me.RepositoryItemMemoExEditDescripcion, Me.RepositoryItemMRUEdit1, Me.RepositoryItemTextEditDescripcion})
        Me.GridFacturas.Size = New System.Drawing.Size(1121, 418)
        Me.GridFacturas.TabIndex = 0
        Me.GridFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFacturas})
        '
        'GridViewFacturas
        '
        Me.GridViewFacturas.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandDocumento, Me.GridBandCliente})
        Me.GridViewFacturas.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.GridClmnNumDoc, Me.GridClmnStatus, Me.GridClmnSaldo, Me.GridClmnFolio, Me.GridClmnCargo, Me.GridClmnAbono, Me.GridClmnTipoComprobante, Me.GridClmnVigenciaInicio, Me.GridClmnFechaFacturacion, Me.GridClmnMoneda, Me.GridClmnDescripcion, Me.GridClmnRFC, Me.GridClmnRazonSocial, Me.BandedGridColumn1})
        Me.GridViewFacturas.CustomizationFormBounds = New System.Drawing.Rectangle(907, 461, 266, 208)
        Me.GridViewFacturas.GridControl = Me.GridFacturas
        Me.GridViewFacturas.GroupPanelText = "Facturas Fijas"
        Me.GridViewFacturas.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Folio", Me.GridClmnFolio, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cargo", Me.GridClmnCargo, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abono", Me.GridClmnAbono, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Saldo", Me.GridClmnSaldo, "{0:c2}")})
        Me.GridViewFacturas.Name = "GridViewFacturas"
        Me.GridViewFacturas.OptionsView.ShowFooter = True
        '
        'GridBandDocumento
        '
        Me.GridBandDocumento.Caption = "Documento"
        Me.GridBandDocumento.Columns.Add(Me.GridClmnNumDoc)
        Me.GridBandDocumento.Columns.Add(Me.GridClmnStatus)
        Me.GridBandDocumento.Columns.Add(Me.GridClmnSaldo)
        Me.GridBandDocumento.Columns.Add(Me.GridClmnFolio)
        Me.GridBandDocumento.Columns.Add(Me.GridClmnCargo)
        Me.GridBandDocumento.Columns.Add(Me.GridClmnAbono)
        Me.GridBandDocumento.Name = "GridBandDocumento"
        Me.GridBandDocumento.VisibleIndex = 0
        Me.GridBandDocumento.Width = 434
        '
        'GridClmnNumDoc
        '
        Me.GridClmnNumDoc.Caption = "Id"
        Me.GridClmnNumDoc.FieldName = "NumDocFacturaSinTalon"
        Me.GridClmnNumDoc.Name = "GridClmnNumDoc"
        Me.GridClmnNumDoc.OptionsColumn.ReadOnly = True
        Me.GridClmnNumDoc.Visible = True
        Me.GridClmnNumDoc.Width = 70
        '
        'GridClmnStatus
        '
        Me.GridClmnStatus.Caption = "Status"
        Me.GridClmnStatus.FieldName = "Status"
        Me.GridClmnStatus.Name = "GridClmnStatus"
        Me.GridClmnStatus.OptionsColumn.ReadOnly = True
        Me.GridClmnStatus.Visible = True
        Me.GridClmnStatus.Width = 70
        '
        'GridClmnSaldo
        '
        Me.GridClmnSaldo.Caption = "Saldo"
        Me.GridClmnSaldo.FieldName = "Saldo"
        Me.GridClmnSaldo.Name = "GridClmnSaldo"
        Me.GridClmnSaldo.OptionsColumn.ReadOnly = True
        Me.GridClmnSaldo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Saldo", "{0:c2}")})
        Me.GridClmnSaldo.Visible = True
        Me.GridClmnSaldo.Width = 70
        '
        'GridClmnFolio
        '
        Me.GridClmnFolio.Caption = "F. Creado"
        Me.GridClmnFolio.DisplayFormat.FormatString = "{0:n2}"
        Me.GridClmnFolio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridClmnFolio.FieldName = "Folio"
        Me.GridClmnFolio.Name = "GridClmnFolio"
        Me.GridClmnFolio.OptionsColumn.ReadOnly = True
        Me.GridClmnFolio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Folio", "{0:n2}")})
        Me.GridClmnFolio.Visible = True
        Me.GridClmnFolio.Width = 70
        '
        'GridClmnCargo
        '
        Me.GridClmnCargo.Caption = "Cargo"
        Me.GridClmnCargo.DisplayFormat.FormatString = "{0:n2}"
        Me.GridClmnCargo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridClmnCargo.FieldName = "Cargo"
        Me.GridClmnCargo.Name = "GridClmnCargo"
        Me.GridClmnCargo.OptionsColumn.ReadOnly = True
        Me.GridClmnCargo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cargo", "{0:n2}")})
        Me.GridClmnCargo.Visible = True
        Me.GridClmnCargo.Width = 70
        '
        'GridClmnAbono
        '
        Me.GridClmnAbono.Caption = "Abono"
        Me.GridClmnAbono.DisplayFormat.FormatString = "{0:n2}"
        Me.GridClmnAbono.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridClmnAbono.FieldName = "Abono"
        Me.GridClmnAbono.Name = "GridClmnAbono"
        Me.GridClmnAbono.OptionsColumn.ReadOnly = True
        Me.GridClmnAbono.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abono", "{0:n2}")})
        Me.GridClmnAbono.Visible = True
        Me.GridClmnAbono.Width = 84
        '
        'GridBandCliente
        '
        Me.GridBandCliente.Caption = "Cliente"
        Me.GridBandCliente.Columns.Add(Me.GridClmnRFC)
        Me.GridBandCliente.Columns.Add(Me.GridClmnRazonSocial)
        Me.GridBandCliente.Columns.Add(Me.GridClmnDescripcion)
        Me.GridBandCliente.Columns.Add(Me.GridClmnMoneda)
        Me.GridBandCliente.Columns.Add(Me.GridClmnTipoComprobante)
        Me.GridBandCliente.Columns.Add(Me.GridClmnVigenciaInicio)
        Me.GridBandCliente.Columns.Add(Me.GridClmnFechaFacturacion)
        Me.GridBandCliente.Columns.Add(Me.BandedGridColumn1)
        Me.GridBandCliente.Name = "GridBandCliente"
        Me.GridBandCliente.VisibleIndex = 1
        Me.GridBandCliente.Width = 541
        '
        'GridClmnRFC
        '
        Me.GridClmnRFC.Caption = "RFC"
        Me.GridClmnRFC.FieldName = "RFC"
        Me.GridClmnRFC.Name = "RFC"
        Me.GridClmnRFC.OptionsColumn.ReadOnly = True
        Me.GridClmnRFC.Visible = True
        '
        'GridClmnRazonSocial
        '
        Me.GridClmnRazonSocial.Caption = "Razón Social"
        Me.GridClmnRazonSocial.FieldName = "RazonSocial"
        Me.GridClmnRazonSocial.Name = "RazonSocial"
        Me.GridClmnRazonSocial.OptionsColumn.ReadOnly = True
        Me.GridClmnRazonSocial.Visible = True
        '
        'GridClmnDescripcion
        '
        Me.GridClmnDescripcion.Caption = "Descripcion"
        Me.GridClmnDescripcion.ColumnEdit = Me.RepositoryItemTextEditDescripcion
        Me.GridClmnDescripcion.FieldName = "Descripcion"
        Me.GridClmnDescripcion.Name = "GridClmnDescripcion"
        Me.GridClmnDescripcion.OptionsColumn.ReadOnly = True
        Me.GridClmnDescripcion.Visible = True
        Me.GridClmnDescripcion.Width = 61
        '
        'RepositoryItemTextEditDescripcion
        '
        Me.RepositoryItemTextEditDescripcion.AutoHeight = False
        Me.RepositoryItemTextEditDescripcion.Name = "RepositoryItemTextEditDescripcion"
        '
        'GridClmnMoneda
        '
        Me.GridClmnMoneda.Caption = "Moneda"
        Me.GridClmnMoneda.FieldName = "TipoMoneda"
        Me.GridClmnMoneda.Name = "GridClmnMoneda"
        Me.GridClmnMoneda.OptionsColumn.ReadOnly = True
        Me.GridClmnMoneda.Visible = True
        Me.GridClmnMoneda.Width = 61
        '
        'GridClmnTipoComprobante
        '
        Me.GridClmnTipoComprobante.Caption = "DescripcionTipoComprobante"
        Me.GridClmnTipoComprobante.ColumnEdit = Me.RepositoryItemLookUpEditAcciones
        Me.GridClmnTipoComprobante.FieldName = "DescripcionTipoComprobante"
        Me.GridClmnTipoComprobante.Name = "GridClmnTipoComprobante"
        Me.GridClmnTipoComprobante.OptionsColumn.ReadOnly = True
        Me.GridClmnTipoComprobante.Visible = True
        Me.GridClmnTipoComprobante.Width = 61
        '
        'RepositoryItemLookUpEditAcciones
        '
        Me.RepositoryItemLookUpEditAcciones.AutoHeight = False
        Me.RepositoryItemLookUpEditAcciones.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditAcciones.Name = "RepositoryItemLookUpEditAcciones"
        '
        'GridClmnVigenciaInicio
        '
        Me.GridClmnVigenciaInicio.Caption = "Vigencia Inicio"
        Me.GridClmnVigenciaInicio.FieldName = "VigenciaInicio"
        Me.GridClmnVigenciaInicio.Name = "GridClmnVigenciaInicio"
        Me.GridClmnVigenciaInicio.OptionsColumn.ReadOnly = True
        Me.GridClmnVigenciaInicio.Visible = True
        Me.GridClmnVigenciaInicio.Width = 61
        '
        'GridClmnFechaFacturacion
        '
        Me.GridClmnFechaFacturacion.Caption = "Fecha Facturación"
        Me.GridClmnFechaFacturacion.FieldName = "FechaFacturacion"
        Me.GridClmnFechaFacturacion.Name = "GridClmnFechaFacturacion"
        Me.GridClmnFechaFacturacion.OptionsColumn.ReadOnly = True
        Me.GridClmnFechaFacturacion.Visible = True
        Me.GridClmnFechaFacturacion.Width = 72
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "BandedGridColumn1"
        Me.BandedGridColumn1.FieldName = "Notas"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn1.Visible = True
        '
        'RepositoryItemComboBoxAcciones
        '
        Me.RepositoryItemComboBoxAcciones.AutoHeight = False
        Me.RepositoryItemComboBoxAcciones.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxAcciones.Items.AddRange(New Object() {"Copiar", "Copiar Todo", "Mover Todo"})
        Me.RepositoryItemComboBoxAcciones.Name = "RepositoryItemComboBoxAcciones"
        '
        'RepositoryItemMemoExEditDescripcion
        '
        Me.RepositoryItemMemoExEditDescripcion.AutoHeight = False
        Me.RepositoryItemMemoExEditDescripcion.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.RepositoryItemMemoExEditDescripcion.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.RepositoryItemMemoExEditDescripcion.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemMemoExEditDescripcion.Name = "RepositoryItemMemoExEditDescripcion"
        '
        'RepositoryItemMRUEdit1
        '
        Me.RepositoryItemMRUEdit1.AutoHeight = False
        Me.RepositoryItemMRUEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMRUEdit1.Name = "RepositoryItemMRUEdit1"
        '
        'RibbonPageFacturaFija
        '
        Me.RibbonPageFacturaFija.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupSalir, Me.RibbonPageGroupFacturaFija, Me.RibbonPageGroupReemplazar, Me.RibbonPageGroupCopiar, Me.RibbonPageGroupVista, Me.RibbonPageGroupImprimir})
        Me.RibbonPageFacturaFija.Name = "RibbonPageFacturaFija"
        Me.RibbonPageFacturaFija.Text = "Factura Fija"
        '
        'RibbonPageGroupSalir
        '
        Me.RibbonPageGroupSalir.ItemLinks.Add(Me.BarBtnClose)
        Me.RibbonPageGroupSalir.Name = "RibbonPageGroupSalir"
        Me.RibbonPageGroupSalir.Text = "Salir"
        '
        'BarBtnClose
        '
        Me.BarBtnClose.Caption = "Salir"
        Me.BarBtnClose.Id = 11
        Me.BarBtnClose.ImageOptions.LargeImageIndex = 8
        Me.BarBtnClose.Name = "BarBtnClose"
        ToolTipTitleItem1.Text = "Salir"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Cierra la ventana de facturas fijas."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarBtnClose.SuperTip = SuperToolTip1
        '
        'RibbonPageGroupFacturaFija
        '
        Me.RibbonPageGroupFacturaFija.ItemLinks.Add(Me.BarBtnAdd)
        Me.RibbonPageGroupFacturaFija.ItemLinks.Add(Me.BarBtnEdit)
        Me.RibbonPageGroupFacturaFija.ItemLinks.Add(Me.BarBtnDel)
        Me.RibbonPageGroupFacturaFija.ItemLinks.Add(Me.BarBtnGenerate)
        Me.RibbonPageGroupFacturaFija.ItemLinks.Add(Me.BtnCopyAll)
        Me.RibbonPageGroupFacturaFija.Name = "RibbonPageGroupFacturaFija"
        Me.RibbonPageGroupFacturaFija.Text = "Factura Fija"
        '
        'BarBtnAdd
        '
        Me.BarBtnAdd.Caption = "Agregar"
        Me.BarBtnAdd.Id = 8
        Me.BarBtnAdd.ImageOptions.LargeImageIndex = 0
        Me.BarBtnAdd.Name = "BarBtnAdd"
        ToolTipTitleItem3.Text = "Agregar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Agrega una nueva factura fija."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarBtnAdd.SuperTip = SuperToolTip2
        '
        'BarBtnEdit
        '
        Me.BarBtnEdit.Caption = "Editar"
        Me.BarBtnEdit.Id = 9
        Me.BarBtnEdit.ImageOptions.LargeImageIndex = 2
        Me.BarBtnEdit.Name = "BarBtnEdit"
        ToolTipTitleItem5.Text = "Editar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Edita la factura fija seleccionada."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarBtnEdit.SuperTip = SuperToolTip3
        '
        'BarBtnDel
        '
        Me.BarBtnDel.Caption = "Eliminar"
        Me.BarBtnDel.Id = 10
        Me.BarBtnDel.ImageOptions.LargeImageIndex = 1
        Me.BarBtnDel.Name = "BarBtnDel"
        ToolTipTitleItem7.Text = "Eliminar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Elimina la factura fija seleccionada."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarBtnDel.SuperTip = SuperToolTip4
        '
        'BarBtnGenerate
        '
        Me.BarBtnGenerate.Caption = "Generar Masivo"
        Me.BarBtnGenerate.Id = 12
        Me.BarBtnGenerate.ImageOptions.LargeImageIndex = 4
        Me.BarBtnGenerate.Name = "BarBtnGenerate"
        ToolTipTitleItem9.Text = "Generar Masivo"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Genera el egreso de las facturas fijas seleccionadas para el periodo actual."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarBtnGenerate.SuperTip = SuperToolTip5
        '
        'BtnCopyAll
        '
        Me.BtnCopyAll.Caption = "Vista Previa Factura"
        Me.BtnCopyAll.Id = 33
        Me.BtnCopyAll.Name = "BtnCopyAll"
        '
        'RibbonPageGroupReemplazar
        '
        Me.RibbonPageGroupReemplazar.ItemLinks.Add(Me.BarButtonItemActionUpdate)
        Me.RibbonPageGroupReemplazar.ItemLinks.Add(Me.BarEditItemFindAndReplace)
        Me.RibbonPageGroupReemplazar.Name = "RibbonPageGroupReemplazar"
        Me.RibbonPageGroupReemplazar.Text = "Reemplazar Texto"
        '
        'BarButtonItemActionUpdate
        '
        Me.BarButtonItemActionUpdate.Caption = "Reemplazar Texto"
        Me.BarButtonItemActionUpdate.Id = 30
        Me.BarButtonItemActionUpdate.ImageOptions.LargeImageIndex = 16
        Me.BarButtonItemActionUpdate.Name = "BarButtonItemActionUpdate"
        '
        'BarEditItemFindAndReplace
        '
        Me.BarEditItemFindAndReplace.Caption = "Reemplazar"
        Me.BarEditItemFindAndReplace.Edit = Me.RepositoryItemPopupContainerEditFindAndReplace
        Me.BarEditItemFindAndReplace.EditWidth = 200
        Me.BarEditItemFindAndReplace.Id = 31
        Me.BarEditItemFindAndReplace.Name = "BarEditItemFindAndReplace"
        Me.BarEditItemFindAndReplace.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemPopupContainerEditFindAndReplace
        '
        Me.RepositoryItemPopupContainerEditFindAndReplace.AutoHeight = False
        Me.RepositoryItemPopupContainerEditFindAndReplace.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEditFindAndReplace.Name = "RepositoryItemPopupContainerEditFindAndReplace"
        '
        'RibbonPageGroupCopiar
        '
        Me.RibbonPageGroupCopiar.ItemLinks.Add(Me.BarButtonItemPaste)
        Me.RibbonPageGroupCopiar.ItemLinks.Add(Me.PopupContainerEditPasteFac)
        Me.RibbonPageGroupCopiar.Name = "RibbonPageGroupCopiar"
        Me.RibbonPageGroupCopiar.Text = "Copiar Campo Letra"
        '
        'BarButtonItemPaste
        '
        Me.BarButtonItemPaste.Caption = "Copiar"
        Me.BarButtonItemPaste.Id = 22
        Me.BarButtonItemPaste.ImageOptions.LargeImageIndex = 13
        Me.BarButtonItemPaste.Name = "BarButtonItemPaste"
        '
        'PopupContainerEditPasteFac
        '
        Me.PopupContainerEditPasteFac.Caption = "CampoLetra"
        Me.PopupContainerEditPasteFac.Edit = Me.RepositoryItemPopupContainerEditPaste
        Me.PopupContainerEditPasteFac.EditWidth = 200
        Me.PopupContainerEditPasteFac.Id = 29
        Me.PopupContainerEditPasteFac.Name = "PopupContainerEditPasteFac"
        Me.PopupContainerEditPasteFac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemPopupContainerEditPaste
        '
        Me.RepositoryItemPopupContainerEditPaste.AutoHeight = False
        Me.RepositoryItemPopupContainerEditPaste.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEditPaste.Name = "RepositoryItemPopupContainerEditPaste"
        '
        'RibbonPageGroupVista
        '
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.BarBtnRefresh)
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.BarBtnGroup)
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.BarEditItemFrom)
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.BarEditItemTo)
        Me.RibbonPageGroupVista.Name = "RibbonPageGroupVista"
        Me.RibbonPageGroupVista.Text = "Vista"
        '
        'BarBtnRefresh
        '
        Me.BarBtnRefresh.Caption = "Actualizar"
        Me.BarBtnRefresh.Id = 16
        Me.BarBtnRefresh.ImageOptions.LargeImageIndex = 9
        Me.BarBtnRefresh.Name = "BarBtnRefresh"
        '
        'BarBtnGroup
        '
        Me.BarBtnGroup.Caption = "Agrupar Por"
        Me.BarBtnGroup.Id = 19
        Me.BarBtnGroup.ImageOptions.LargeImageIndex = 12
        Me.BarBtnGroup.Name = "BarBtnGroup"
        '
        'BarEditItemFrom
        '
        Me.BarEditItemFrom.Caption = "Desde"
        Me.BarEditItemFrom.Edit = Me.RepositoryItemDateEditFrom
        Me.BarEditItemFrom.EditWidth = 100
        Me.BarEditItemFrom.Id = 17
        Me.BarEditItemFrom.Name = "BarEditItemFrom"
        '
        'RepositoryItemDateEditFrom
        '
        Me.RepositoryItemDateEditFrom.AutoHeight = False
        Me.RepositoryItemDateEditFrom.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditFrom.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEditFrom.Name = "RepositoryItemDateEditFrom"
        '
        'BarEditItemTo
        '
        Me.BarEditItemTo.Caption = "Hasta"
        Me.BarEditItemTo.Edit = Me.RepositoryItemDateEditTo
        Me.BarEditItemTo.EditWidth = 100
        Me.BarEditItemTo.Id = 18
        Me.BarEditItemTo.Name = "BarEditItemTo"
        '
        'RepositoryItemDateEditTo
        '
        Me.RepositoryItemDateEditTo.AutoHeight = False
        Me.RepositoryItemDateEditTo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditTo.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEditTo.Name = "RepositoryItemDateEditTo"
        '
        'RibbonPageGroupImprimir
        '
        Me.RibbonPageGroupImprimir.ItemLinks.Add(Me.BarBtnPrint)
        Me.RibbonPageGroupImprimir.ItemLinks.Add(Me.BarBtnPreview)
        Me.RibbonPageGroupImprimir.ItemLinks.Add(Me.BarBtnExcel)
        Me.RibbonPageGroupImprimir.ItemLinks.Add(Me.BarBtnNotes)
        Me.RibbonPageGroupImprimir.ItemLinks.Add(Me.BtnDeletePosting)
        Me.RibbonPageGroupImprimir.Name = "RibbonPageGroupImprimir"
        Me.RibbonPageGroupImprimir.Text = "Imprimir"
        '
        'BarBtnPrint
        '
        Me.BarBtnPrint.Caption = "Buscar"
        Me.BarBtnPrint.Id = 13
        Me.BarBtnPrint.ImageOptions.LargeImageIndex = 7
        Me.BarBtnPrint.Name = "BarBtnPrint"
        ToolTipTitleItem11.Text = "Buscar"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Muestra el panel de búsqueda en la retícula."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.BarBtnPrint.SuperTip = SuperToolTip6
        '
        'BarBtnPreview
        '
        Me.BarBtnPreview.Caption = "Vista Previa"
        Me.BarBtnPreview.Id = 14
        Me.BarBtnPreview.ImageOptions.LargeImageIndex = 6
        Me.BarBtnPreview.Name = "BarBtnPreview"
        ToolTipTitleItem13.Text = "Vista Previa"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Muestra una vista previa de la retícula."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.BarBtnPreview.SuperTip = SuperToolTip7
        '
        'BarBtnExcel
        '
        Me.BarBtnExcel.Caption = "Excel"
        Me.BarBtnExcel.Id = 15
        Me.BarBtnExcel.ImageOptions.LargeImageIndex = 5
        Me.BarBtnExcel.Name = "BarBtnExcel"
        ToolTipTitleItem15.Text = "Excel"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Exporta la retícula a Excel."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "<color=gray>F1 para mayor ayuda.</color>"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.BarBtnExcel.SuperTip = SuperToolTip8
        '
        'BarBtnNotes
        '
        Me.BarBtnNotes.Caption = "Notas"
        Me.BarBtnNotes.Id = 32
        Me.BarBtnNotes.ImageOptions.LargeImage = My.Resources.Notes_32x32
        Me.BarBtnNotes.Name = "BarBtnNotes"
        '
        'BtnDeletePosting
        '
        Me.BtnDeletePosting.Caption = "Borrar Facturas"
        Me.BtnDeletePosting.Id = 35
        Me.BtnDeletePosting.ImageOptions.LargeImage = My.Resources.Delete_32x32
        Me.BtnDeletePosting.Name = "BtnDeletePosting"
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        Me.RepositoryItemMemoExEdit1.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.FrameResize
        Me.RepositoryItemMemoExEdit1.WordWrap = False
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "NumericFrequencyChart_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(1, "DateTime_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "ContactInformation_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(3, "Address_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(4, "Chart_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(5, "ChartPoints_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(6, "Chart2D_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(7, "FunctionViewYear_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(8, "SimpleBinding_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(9, "Indexers_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(10, "TableStyles_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(11, "Styles_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(12, "CustomizeTable_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(13, "PivotTable_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(14, "Clear_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(15, "Barcode.png")
        Me.LargeImageCollection.Images.SetKeyName(16, "Keyword_32x32.png")
        '
        'FacturasProgressControl
        '
        Me.FacturasProgressControl.Location = New System.Drawing.Point(322, 92)
        Me.FacturasProgressControl.MaxValue = 100
        Me.FacturasProgressControl.MinValue = 0
        Me.FacturasProgressControl.Name = "FacturasProgressControl"
        Me.FacturasProgressControl.ShowPorcentage = False
        Me.FacturasProgressControl.Size = New System.Drawing.Size(150, 150)
        Me.FacturasProgressControl.Step = 0
        Me.FacturasProgressControl.TabIndex = 1
        Me.FacturasProgressControl.Value = 0
        Me.FacturasProgressControl.Visible = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemPopupContainerEdit2
        '
        Me.RepositoryItemPopupContainerEdit2.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit2.Name = "RepositoryItemPopupContainerEdit2"
        '
        'RepositoryItemRichTextEdit1
        '
        Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
        '
        'xFEC840111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1121, 579)
        Me.Name = "xFEC840111"
        Me.Text = "Facturas Fijas N. Créditos y N. Débitos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDescripcion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditAcciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxAcciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEditDescripcion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMRUEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditFindAndReplace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditPaste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditFrom.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditTo.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemComboBoxAcciones As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RibbonPageFacturaFija As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupFacturaFija As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents BarBtnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnDel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridViewFacturas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridClmnNumDoc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnSaldo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnFolio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnCargo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnAbono As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnTipoComprobante As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnVigenciaInicio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnFechaFacturacion As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BarBtnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemLookUpEditAcciones As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarBtnGenerate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridBandDocumento As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandCliente As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridClmnDescripcion As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnMoneda As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemMemoExEditDescripcion As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMRUEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit
    Friend WithEvents RibbonPageGroupVista As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemFrom As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEditFrom As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarEditItemTo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEditTo As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RibbonPageGroupSalir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FacturasProgressControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents BarButtonItemPaste As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RibbonPageGroupCopiar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemPopupContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents PopupContainerEditPasteFac As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEditPaste As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RibbonPageGroupReemplazar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemActionUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemFindAndReplace As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEditFindAndReplace As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemTextEditDescripcion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private WithEvents WaitScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents GridClmnRFC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridClmnRazonSocial As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BarBtnNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnCopyAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDeletePosting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
End Class
End Namespace
