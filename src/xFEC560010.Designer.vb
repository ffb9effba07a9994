<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC560010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC560010))
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection()
        Me.ExcelImageCollection = New DevExpress.Utils.ImageCollection()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.CalculateMonthlyBillingButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshDocumentsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.RibbonComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InvoiceNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StampDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CertificationDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProcessedPeriodColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VouchetTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SubTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IvaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CancelledColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ViewChoiceRibbonStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ExportRibbonButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchButton = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcelImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RibbonComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.CalculateMonthlyBillingButton, Me.RefreshDocumentsButton, Me.ExportRibbonButton, Me.SearchButton})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "DialogOk_6016.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Cancel_6016.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Trash_Empty_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Process_Stop2_16x16.png")
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("hyv.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Cancel_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(1, "DialogOk_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "Exit_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(3, "ExportToXLS_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(4, "GreenCircleButton_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(5, "Process_Stop2_16x16.png")
        Me.LargeImageCollection.Images.SetKeyName(6, "Refresh_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(7, "Reports_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(8, "Search_32x32.png")
        Me.LargeImageCollection.Images.SetKeyName(9, "UpdateDB_32x32.png")
        '
        'ExcelImageCollection
        '
        Me.ExcelImageCollection.ImageStream = CType(resources.GetObject("hyw.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ExcelImageCollection.Images.SetKeyName(0, "File_Excel.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operaciones"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.CalculateMonthlyBillingButton)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Consolidación"
        '
        'CalculateMonthlyBillingButton
        '
        Me.CalculateMonthlyBillingButton.Caption = "Generar Reporte Mensual SAT"
        Me.CalculateMonthlyBillingButton.Id = 7
        Me.CalculateMonthlyBillingButton.LargeImageIndex = 4
        Me.CalculateMonthlyBillingButton.Name = "CalculateMonthlyBillingButton"
        ToolTipTitleItem1.Text = "Formato para presentar ante el SAT"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Proceso de consolidación de comprobantes para generar reporte mensual de ingresos" & _
    " ante el SAT (Servicio de Administración Tributaria)"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione <F1> para ver ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.CalculateMonthlyBillingButton.SuperTip = SuperToolTip1
        '
        'RefreshDocumentsButton
        '
        Me.RefreshDocumentsButton.Caption = "Actualizar  Documentos"
        Me.RefreshDocumentsButton.Id = 8
        Me.RefreshDocumentsButton.LargeImageIndex = 7
        Me.RefreshDocumentsButton.Name = "RefreshDocumentsButton"
        ToolTipTitleItem3.Text = "Cargar Documentos"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Carga todos los documentos correspondientes al año y mes especificado"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione <F1> para ver ayuda"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.RefreshDocumentsButton.SuperTip = SuperToolTip2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.RibbonComboBox)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.SpinEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(782, 42)
        Me.PanelControl1.TabIndex = 0
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(267, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "Consultar"
        '
        'RibbonComboBox
        '
        Me.RibbonComboBox.Location = New System.Drawing.Point(161, 9)
        Me.RibbonComboBox.MenuManager = Me.RibbonControl
        Me.RibbonComboBox.Name = "RibbonComboBox"
        Me.RibbonComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RibbonComboBox.Properties.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.RibbonComboBox.Size = New System.Drawing.Size(100, 20)
        Me.RibbonComboBox.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(136, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Mes"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(30, 9)
        Me.SpinEdit1.MenuManager = Me.RibbonControl
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.DisplayFormat.FormatString = "####"
        Me.SpinEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.EditFormat.FormatString = "####"
        Me.SpinEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.Mask.EditMask = "####"
        Me.SpinEdit1.Properties.MaxLength = 4
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.SpinEdit1.Properties.MinValue = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(100, 20)
        Me.SpinEdit1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Año"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 42)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(782, 375)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.InvoiceNumberColumn, Me.CustomerColumn, Me.StampDateColumn, Me.CertificationDateColumn, Me.ProcessedPeriodColumn, Me.VouchetTypeColumn, Me.SubTotalColumn, Me.IvaColumn, Me.TotalColumn, Me.CancelledColumn, Me.StatusColumn})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'InvoiceNumberColumn
        '
        Me.InvoiceNumberColumn.Caption = "No. Factura"
        Me.InvoiceNumberColumn.FieldName = "FolioInterno"
        Me.InvoiceNumberColumn.Name = "InvoiceNumberColumn"
        Me.InvoiceNumberColumn.Visible = True
        Me.InvoiceNumberColumn.VisibleIndex = 0
        '
        'CustomerColumn
        '
        Me.CustomerColumn.Caption = "Cliente"
        Me.CustomerColumn.FieldName = "NombreCliente"
        Me.CustomerColumn.Name = "CustomerColumn"
        Me.CustomerColumn.Visible = True
        Me.CustomerColumn.VisibleIndex = 1
        '
        'StampDateColumn
        '
        Me.StampDateColumn.Caption = "Fecha de Expedición"
        Me.StampDateColumn.FieldName = "FechaExpedicion"
        Me.StampDateColumn.Name = "StampDateColumn"
        Me.StampDateColumn.Visible = True
        Me.StampDateColumn.VisibleIndex = 2
        '
        'CertificationDateColumn
        '
        Me.CertificationDateColumn.Caption = "Fecha de Certificación"
        Me.CertificationDateColumn.FieldName = "FechaCertificacion"
        Me.CertificationDateColumn.Name = "CertificationDateColumn"
        Me.CertificationDateColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "FechaCertificacion", "")})
        Me.CertificationDateColumn.Visible = True
        Me.CertificationDateColumn.VisibleIndex = 3
        '
        'ProcessedPeriodColumn
        '
        Me.ProcessedPeriodColumn.Caption = "Periodo"
        Me.ProcessedPeriodColumn.FieldName = "PeriodoProcesado"
        Me.ProcessedPeriodColumn.Name = "ProcessedPeriodColumn"
        Me.ProcessedPeriodColumn.Visible = True
        Me.ProcessedPeriodColumn.VisibleIndex = 4
        '
        'VouchetTypeColumn
        '
        Me.VouchetTypeColumn.Caption = "Tipo de Comprobante"
        Me.VouchetTypeColumn.FieldName = "TipoComprobante"
        Me.VouchetTypeColumn.Name = "VouchetTypeColumn"
        Me.VouchetTypeColumn.Visible = True
        Me.VouchetTypeColumn.VisibleIndex = 5
        '
        'SubTotalColumn
        '
        Me.SubTotalColumn.Caption = "Subtotal"
        Me.SubTotalColumn.DisplayFormat.FormatString = "{0:c2}"
        Me.SubTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SubTotalColumn.FieldName = "Subtotal"
        Me.SubTotalColumn.Name = "SubTotalColumn"
        Me.SubTotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Subtotal", "{0:c2}")})
        Me.SubTotalColumn.Visible = True
        Me.SubTotalColumn.VisibleIndex = 6
        '
        'IvaColumn
        '
        Me.IvaColumn.Caption = "Iva"
        Me.IvaColumn.DisplayFormat.FormatString = "{0:c2}"
        Me.IvaColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.IvaColumn.FieldName = "Iva"
        Me.IvaColumn.Name = "IvaColumn"
        Me.IvaColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Iva", "{0:c2}")})
        Me.IvaColumn.Visible = True
        Me.IvaColumn.VisibleIndex = 7
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = "Total"
        Me.TotalColumn.DisplayFormat.FormatString = "{0:c2}"
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TotalColumn.FieldName = "Total"
        Me.TotalColumn.Name = "TotalColumn"
        Me.TotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "{0:c2}")})
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 8
        '
        'CancelledColumn
        '
        Me.CancelledColumn.Caption = "Estado"
        Me.CancelledColumn.FieldName = "ComprobanteCancelado"
        Me.CancelledColumn.Name = "CancelledColumn"
        Me.CancelledColumn.Visible = True
        Me.CancelledColumn.VisibleIndex = 9
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = "Estado Envío a Nube"
        Me.StatusColumn.FieldName = "EstadoEnvioNube"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 10
        '
        'ViewChoiceRibbonStaticItem
        '
        Me.ViewChoiceRibbonStaticItem.Caption = "RibbonButtonStatic"
        Me.ViewChoiceRibbonStaticItem.Id = 5
        Me.ViewChoiceRibbonStaticItem.Name = "ViewChoiceRibbonStaticItem"
        Me.ViewChoiceRibbonStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ExportRibbonButton)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.RefreshDocumentsButton)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.SearchButton)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Opciones"
        '
        'ExportRibbonButton
        '
        Me.ExportRibbonButton.Caption = "Enviar a Excel"
        Me.ExportRibbonButton.Id = 9
        Me.ExportRibbonButton.LargeImageIndex = 8
        Me.ExportRibbonButton.Name = "ExportRibbonButton"
        '
        'SearchButton
        '
        Me.SearchButton.Caption = "Buscar Texto"
        Me.SearchButton.Id = 10
        Me.SearchButton.LargeImageIndex = 9
        Me.SearchButton.Name = "SearchButton"
        '
        'xFEC560010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC560010"
        Me.ShowInTaskbar = True
        Me.Text = "FEC.56.0001 - COMPROBANTES"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExcelImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.RibbonComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents ExcelImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents CalculateMonthlyBillingButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshDocumentsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewChoiceRibbonStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RibbonComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InvoiceNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StampDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CertificationDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProcessedPeriodColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VouchetTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SubTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IvaColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CancelledColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExportRibbonButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
