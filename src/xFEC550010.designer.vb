<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC550010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC550010))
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
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonSmalllImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ExportBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridLookUpEdit1BarEditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RefreshBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFindPanelBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupByBoxBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.eSeriesFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eOperationDescriptionField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eBookField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ePreviewField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eClientSerieField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eOperationDateField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eInvoiceNumberField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eClientNameField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eClientOwnerFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eClientRfcField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eBaseAmountField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eTotalAmountField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eMotivoCancelacionField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eUUIDField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eFolioFiscalCanceladoField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eVatField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xStatusCancelado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eMontoCanceladoSinImpuestoField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eUSDPCField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.eUSDField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonSmalllImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExportBarButtonItem, Me.PrintPreviewBarButtonItem, Me.ShowFindPanelBarButtonItem, Me.RefreshBarButtonItem, Me.ShowGroupByBoxBarButtonItem, Me.GridLookUpEdit1BarEditItem})
        Me.RibbonControl.LargeImages = Me.RibbonLargeImageCollection
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.XtraProgressControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "PrintPreview_16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Export_16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Help_16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "IncomeRoleF_16.png")
        '
        'RibbonLargeImageCollection
        '
        Me.RibbonLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonLargeImageCollection.ImageStream = CType(resources.GetObject("RibbonLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonLargeImageCollection.Images.SetKeyName(0, "PrintPreview_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(1, "Export_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(2, "Help_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(3, "IncomeRoleF_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(4, "income_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(5, "IncomeRoleF_16.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(6, "DeleteMacrobodyF_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(7, "Reload_16.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(8, "Reload_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(9, "Restore_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(10, "Add_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(11, "Delete_32.png")
        Me.RibbonLargeImageCollection.Images.SetKeyName(12, "Save_32.png")
        '
        'RibbonSmalllImageCollection
        '
        Me.RibbonSmalllImageCollection.ImageStream = CType(resources.GetObject("RibbonSmalllImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonSmalllImageCollection.Images.SetKeyName(0, "DeleteMacrobodyF_16.png")
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = GetType(CLS_InformeInfo)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Edición"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ExportBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.GridLookUpEdit1BarEditItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Documento"
        '
        'ExportBarButtonItem
        '
        Me.ExportBarButtonItem.Caption = "Exportar a excel"
        Me.ExportBarButtonItem.Id = 7
        Me.ExportBarButtonItem.LargeImageIndex = 0
        Me.ExportBarButtonItem.Name = "ExportBarButtonItem"
        ToolTipTitleItem1.Text = "Exportar a Excel."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Para exportar el documento ejecute este comando."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione F1 para mostrar la ayuda."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ExportBarButtonItem.SuperTip = SuperToolTip1
        '
        'PrintPreviewBarButtonItem
        '
        Me.PrintPreviewBarButtonItem.Caption = "Imprimir"
        Me.PrintPreviewBarButtonItem.Enabled = False
        Me.PrintPreviewBarButtonItem.Id = 8
        Me.PrintPreviewBarButtonItem.LargeImageIndex = 4
        Me.PrintPreviewBarButtonItem.Name = "PrintPreviewBarButtonItem"
        ToolTipTitleItem3.Text = "Imprimir"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Para imprimir el documento ejecute este comando."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione F1 para mostrar la ayuda."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.PrintPreviewBarButtonItem.SuperTip = SuperToolTip2
        Me.PrintPreviewBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GridLookUpEdit1BarEditItem
        '
        Me.GridLookUpEdit1BarEditItem.Caption = "Ayuda"
        Me.GridLookUpEdit1BarEditItem.Id = 12
        Me.GridLookUpEdit1BarEditItem.LargeImageIndex = 2
        Me.GridLookUpEdit1BarEditItem.Name = "GridLookUpEdit1BarEditItem"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.RefreshBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ShowFindPanelBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ShowGroupByBoxBarButtonItem)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Visualización"
        '
        'RefreshBarButtonItem
        '
        Me.RefreshBarButtonItem.Caption = "Buscar"
        Me.RefreshBarButtonItem.Id = 10
        Me.RefreshBarButtonItem.LargeImageIndex = 8
        Me.RefreshBarButtonItem.Name = "RefreshBarButtonItem"
        '
        'ShowFindPanelBarButtonItem
        '
        Me.ShowFindPanelBarButtonItem.Caption = "Mostrar espacio de búsqueda"
        Me.ShowFindPanelBarButtonItem.Id = 9
        Me.ShowFindPanelBarButtonItem.LargeImageIndex = 7
        Me.ShowFindPanelBarButtonItem.Name = "ShowFindPanelBarButtonItem"
        ToolTipTitleItem5.Text = "Mostrar espacio de búsqueda"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Para mostrar el espacio de búsqueda prersione este comando."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presione F1 para mostrar la ayuda."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.ShowFindPanelBarButtonItem.SuperTip = SuperToolTip3
        '
        'ShowGroupByBoxBarButtonItem
        '
        Me.ShowGroupByBoxBarButtonItem.Caption = "Restaurar"
        Me.ShowGroupByBoxBarButtonItem.Id = 11
        Me.ShowGroupByBoxBarButtonItem.LargeImageIndex = 9
        Me.ShowGroupByBoxBarButtonItem.Name = "ShowGroupByBoxBarButtonItem"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(782, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.eSeriesFieldName, Me.eOperationDescriptionField, Me.eBookField, Me.ePreviewField, Me.eClientSerieField, Me.eOperationDateField, Me.eInvoiceNumberField, Me.eClientNameField, Me.eClientOwnerFieldName, Me.eClientRfcField, Me.eBaseAmountField, Me.eTotalAmountField, Me.eMotivoCancelacionField, Me.eUUIDField, Me.eFolioFiscalCanceladoField, Me.eVatField, Me.xStatusCancelado, Me.eMontoCanceladoSinImpuestoField, Me.eUSDPCField, Me.eUSDField})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'eSeriesFieldName
        '
        Me.eSeriesFieldName.Caption = "Serie"
        Me.eSeriesFieldName.FieldName = "eSeriesFieldName"
        Me.eSeriesFieldName.Name = "eSeriesFieldName"
        Me.eSeriesFieldName.OptionsColumn.AllowEdit = False
        Me.eSeriesFieldName.OptionsColumn.AllowFocus = False
        Me.eSeriesFieldName.OptionsColumn.ReadOnly = True
        Me.eSeriesFieldName.Visible = True
        Me.eSeriesFieldName.VisibleIndex = 0
        Me.eSeriesFieldName.Width = 54
        '
        'eOperationDescriptionField
        '
        Me.eOperationDescriptionField.Caption = "Operación"
        Me.eOperationDescriptionField.FieldName = "eOperationDescriptionField"
        Me.eOperationDescriptionField.Name = "eOperationDescriptionField"
        Me.eOperationDescriptionField.OptionsColumn.AllowEdit = False
        Me.eOperationDescriptionField.OptionsColumn.AllowFocus = False
        Me.eOperationDescriptionField.OptionsColumn.ReadOnly = True
        Me.eOperationDescriptionField.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.eOperationDescriptionField.Visible = True
        Me.eOperationDescriptionField.VisibleIndex = 1
        Me.eOperationDescriptionField.Width = 54
        '
        'eBookField
        '
        Me.eBookField.Caption = "Referencia"
        Me.eBookField.FieldName = "Referencia"
        Me.eBookField.Name = "eBookField"
        Me.eBookField.OptionsColumn.AllowFocus = False
        Me.eBookField.OptionsColumn.ReadOnly = True
        Me.eBookField.Visible = True
        Me.eBookField.VisibleIndex = 2
        Me.eBookField.Width = 54
        '
        'ePreviewField
        '
        Me.ePreviewField.Caption = "Vista Previa"
        Me.ePreviewField.FieldName = "ePreviewField"
        Me.ePreviewField.Name = "ePreviewField"
        Me.ePreviewField.OptionsColumn.AllowEdit = False
        Me.ePreviewField.OptionsColumn.AllowFocus = False
        Me.ePreviewField.OptionsColumn.ReadOnly = True
        Me.ePreviewField.Visible = True
        Me.ePreviewField.VisibleIndex = 3
        Me.ePreviewField.Width = 54
        '
        'eClientSerieField
        '
        Me.eClientSerieField.Caption = "Factura"
        Me.eClientSerieField.FieldName = "eClientSerieField"
        Me.eClientSerieField.Name = "eClientSerieField"
        Me.eClientSerieField.OptionsColumn.AllowEdit = False
        Me.eClientSerieField.OptionsColumn.AllowFocus = False
        Me.eClientSerieField.OptionsColumn.ReadOnly = True
        Me.eClientSerieField.Visible = True
        Me.eClientSerieField.VisibleIndex = 4
        Me.eClientSerieField.Width = 54
        '
        'eOperationDateField
        '
        Me.eOperationDateField.Caption = "Fecha"
        Me.eOperationDateField.FieldName = "eOperationDateField"
        Me.eOperationDateField.Name = "eOperationDateField"
        Me.eOperationDateField.OptionsColumn.AllowEdit = False
        Me.eOperationDateField.OptionsColumn.AllowFocus = False
        Me.eOperationDateField.OptionsColumn.ReadOnly = True
        Me.eOperationDateField.Visible = True
        Me.eOperationDateField.VisibleIndex = 6
        Me.eOperationDateField.Width = 65
        '
        'eInvoiceNumberField
        '
        Me.eInvoiceNumberField.Caption = "Cliente"
        Me.eInvoiceNumberField.FieldName = "eInvoiceNumberField"
        Me.eInvoiceNumberField.Name = "eInvoiceNumberField"
        Me.eInvoiceNumberField.OptionsColumn.AllowEdit = False
        Me.eInvoiceNumberField.OptionsColumn.AllowFocus = False
        Me.eInvoiceNumberField.OptionsColumn.ReadOnly = True
        Me.eInvoiceNumberField.Visible = True
        Me.eInvoiceNumberField.VisibleIndex = 7
        Me.eInvoiceNumberField.Width = 51
        '
        'eClientNameField
        '
        Me.eClientNameField.Caption = "Base"
        Me.eClientNameField.DisplayFormat.FormatString = "n4"
        Me.eClientNameField.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eClientNameField.FieldName = "Base"
        Me.eClientNameField.Name = "eClientNameField"
        Me.eClientNameField.OptionsColumn.AllowEdit = False
        Me.eClientNameField.OptionsColumn.AllowFocus = False
        Me.eClientNameField.OptionsColumn.ReadOnly = True
        Me.eClientNameField.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base", "n4")})
        Me.eClientNameField.Visible = True
        Me.eClientNameField.VisibleIndex = 8
        Me.eClientNameField.Width = 51
        '
        'eClientOwnerFieldName
        '
        Me.eClientOwnerFieldName.Caption = "Iva"
        Me.eClientOwnerFieldName.DisplayFormat.FormatString = "n4"
        Me.eClientOwnerFieldName.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eClientOwnerFieldName.FieldName = "eClientOwnerFieldName"
        Me.eClientOwnerFieldName.Name = "eClientOwnerFieldName"
        Me.eClientOwnerFieldName.OptionsColumn.AllowEdit = False
        Me.eClientOwnerFieldName.OptionsColumn.AllowFocus = False
        Me.eClientOwnerFieldName.OptionsColumn.ReadOnly = True
        Me.eClientOwnerFieldName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "eClientOwnerFieldName", "n4")})
        Me.eClientOwnerFieldName.Visible = True
        Me.eClientOwnerFieldName.VisibleIndex = 9
        Me.eClientOwnerFieldName.Width = 51
        '
        'eClientRfcField
        '
        Me.eClientRfcField.Caption = "Total"
        Me.eClientRfcField.DisplayFormat.FormatString = "n4"
        Me.eClientRfcField.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eClientRfcField.FieldName = "Total"
        Me.eClientRfcField.Name = "eClientRfcField"
        Me.eClientRfcField.OptionsColumn.AllowEdit = False
        Me.eClientRfcField.OptionsColumn.AllowFocus = False
        Me.eClientRfcField.OptionsColumn.ReadOnly = True
        Me.eClientRfcField.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "n4")})
        Me.eClientRfcField.Visible = True
        Me.eClientRfcField.VisibleIndex = 10
        Me.eClientRfcField.Width = 51
        '
        'eBaseAmountField
        '
        Me.eBaseAmountField.Caption = "Moneda"
        Me.eBaseAmountField.FieldName = "eBaseAmountField"
        Me.eBaseAmountField.Name = "eBaseAmountField"
        Me.eBaseAmountField.OptionsColumn.AllowEdit = False
        Me.eBaseAmountField.OptionsColumn.AllowFocus = False
        Me.eBaseAmountField.OptionsColumn.ReadOnly = True
        Me.eBaseAmountField.Visible = True
        Me.eBaseAmountField.VisibleIndex = 11
        Me.eBaseAmountField.Width = 51
        '
        'eTotalAmountField
        '
        Me.eTotalAmountField.Caption = "USD P.C."
        Me.eTotalAmountField.FieldName = "eTotalAmountField"
        Me.eTotalAmountField.Name = "eTotalAmountField"
        Me.eTotalAmountField.OptionsColumn.AllowEdit = False
        Me.eTotalAmountField.OptionsColumn.AllowFocus = False
        Me.eTotalAmountField.OptionsColumn.ReadOnly = True
        Me.eTotalAmountField.Visible = True
        Me.eTotalAmountField.VisibleIndex = 5
        Me.eTotalAmountField.Width = 54
        '
        'eMotivoCancelacionField
        '
        Me.eMotivoCancelacionField.Caption = "Fecha Cobro"
        Me.eMotivoCancelacionField.FieldName = "eMotivoCancelacionField"
        Me.eMotivoCancelacionField.Name = "eMotivoCancelacionField"
        Me.eMotivoCancelacionField.OptionsColumn.AllowEdit = False
        Me.eMotivoCancelacionField.OptionsColumn.AllowFocus = False
        Me.eMotivoCancelacionField.OptionsColumn.ReadOnly = True
        '
        'eUUIDField
        '
        Me.eUUIDField.Caption = "Referencia Bancaria"
        Me.eUUIDField.FieldName = "eUUIDField"
        Me.eUUIDField.Name = "eUUIDField"
        Me.eUUIDField.OptionsColumn.AllowEdit = False
        Me.eUUIDField.OptionsColumn.AllowFocus = False
        Me.eUUIDField.OptionsColumn.ReadOnly = True
        '
        'eFolioFiscalCanceladoField
        '
        Me.eFolioFiscalCanceladoField.Caption = "Fecha Pago"
        Me.eFolioFiscalCanceladoField.FieldName = "eFolioFiscalCanceladoField"
        Me.eFolioFiscalCanceladoField.Name = "eFolioFiscalCanceladoField"
        Me.eFolioFiscalCanceladoField.OptionsColumn.AllowEdit = False
        Me.eFolioFiscalCanceladoField.OptionsColumn.AllowFocus = False
        Me.eFolioFiscalCanceladoField.OptionsColumn.ReadOnly = True
        '
        'eVatField
        '
        Me.eVatField.Caption = "Tipo de cambio"
        Me.eVatField.FieldName = "eVatField"
        Me.eVatField.Name = "eVatField"
        Me.eVatField.OptionsColumn.AllowEdit = False
        Me.eVatField.OptionsColumn.AllowFocus = False
        Me.eVatField.OptionsColumn.ReadOnly = True
        '
        'xStatusCancelado
        '
        Me.xStatusCancelado.Caption = "xStatusCancelado"
        Me.xStatusCancelado.FieldName = "xStatusCancelado"
        Me.xStatusCancelado.Name = "xStatusCancelado"
        '
        'eMontoCanceladoSinImpuestoField
        '
        Me.eMontoCanceladoSinImpuestoField.Caption = "eMontoCanceladoSinImpuestoField"
        Me.eMontoCanceladoSinImpuestoField.FieldName = "eMontoCanceladoSinImpuestoField"
        Me.eMontoCanceladoSinImpuestoField.GroupFormat.FormatString = "n4"
        Me.eMontoCanceladoSinImpuestoField.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eMontoCanceladoSinImpuestoField.Name = "eMontoCanceladoSinImpuestoField"
        '
        'eUSDPCField
        '
        Me.eUSDPCField.Caption = "Fecha Emisión"
        Me.eUSDPCField.FieldName = "eUSDPCField"
        Me.eUSDPCField.Name = "eUSDPCField"
        Me.eUSDPCField.OptionsColumn.AllowEdit = False
        Me.eUSDPCField.OptionsColumn.AllowFocus = False
        Me.eUSDPCField.OptionsColumn.ReadOnly = True
        Me.eUSDPCField.Visible = True
        Me.eUSDPCField.VisibleIndex = 12
        Me.eUSDPCField.Width = 51
        '
        'eUSDField
        '
        Me.eUSDField.Caption = "Estatus"
        Me.eUSDField.FieldName = "eUSDField"
        Me.eUSDField.Name = "eUSDField"
        Me.eUSDField.OptionsColumn.AllowEdit = False
        Me.eUSDField.OptionsColumn.AllowFocus = False
        Me.eUSDField.OptionsColumn.ReadOnly = True
        Me.eUSDField.Visible = True
        Me.eUSDField.VisibleIndex = 13
        Me.eUSDField.Width = 69
        '
        'XtraProgressControl1
        '
        Me.XtraProgressControl1.Location = New System.Drawing.Point(316, 124)
        Me.XtraProgressControl1.MaxValue = 100
        Me.XtraProgressControl1.MinValue = 0
        Me.XtraProgressControl1.Name = "XtraProgressControl1"
        Me.XtraProgressControl1.ShowPorcentage = False
        Me.XtraProgressControl1.Size = New System.Drawing.Size(150, 150)
        Me.XtraProgressControl1.Step = 0
        Me.XtraProgressControl1.TabIndex = 7
        Me.XtraProgressControl1.Value = 0
        '
        'xFEC550010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC550010"
        Me.Text = "Reporte Cuentas Por Cobrar Canceladas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonSmalllImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents RibbonSmalllImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ExportBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFindPanelBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents eSeriesFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eOperationDescriptionField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eBookField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ePreviewField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eClientSerieField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eOperationDateField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eInvoiceNumberField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eClientNameField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eClientOwnerFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eClientRfcField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eBaseAmountField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eTotalAmountField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eMotivoCancelacionField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eUUIDField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eFolioFiscalCanceladoField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eVatField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents xStatusCancelado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eMontoCanceladoSinImpuestoField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RefreshBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupByBoxBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridLookUpEdit1BarEditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents eUSDPCField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents eUSDField As DevExpress.XtraGrid.Columns.GridColumn

End Class
