<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC590111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC590111))
        Me.btnInsertItem_F_EC_590 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage_EC_Comprobante = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup_EC_Comprobante_Archivo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.xGridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.xGridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.xGridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xGridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelFiltros = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.icImages = New DevExpress.Utils.ImageCollection(Me.components)
        Me.iPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFiltros.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.iPanel.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnInsertItem_F_EC_590})
        Me.RibbonControl.LargeImages = Me.icImages
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage_EC_Comprobante})
        Me.RibbonControl.Size = New System.Drawing.Size(806, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.iPanel)
        Me.ClientPanel.Controls.Add(Me.PanelFiltros)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(806, 437)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Pdf_PNGBlue_16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "new_dash_sales_bonus_invoice_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "cash_ok_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "media_icon_write_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Information_32x32.png")
        '
        'btnInsertItem_F_EC_590
        '
        Me.btnInsertItem_F_EC_590.Caption = "Guardar"
        Me.btnInsertItem_F_EC_590.Id = 9
        Me.btnInsertItem_F_EC_590.LargeImageIndex = 4
        Me.btnInsertItem_F_EC_590.Name = "btnInsertItem_F_EC_590"
        '
        'RibbonPage_EC_Comprobante
        '
        Me.RibbonPage_EC_Comprobante.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup_EC_Comprobante_Archivo})
        Me.RibbonPage_EC_Comprobante.Name = "RibbonPage_EC_Comprobante"
        Me.RibbonPage_EC_Comprobante.Text = "Factura de Egresos"
        '
        'RibbonPageGroup_EC_Comprobante_Archivo
        '
        Me.RibbonPageGroup_EC_Comprobante_Archivo.ItemLinks.Add(Me.btnInsertItem_F_EC_590)
        Me.RibbonPageGroup_EC_Comprobante_Archivo.Name = "RibbonPageGroup_EC_Comprobante_Archivo"
        Me.RibbonPageGroup_EC_Comprobante_Archivo.Text = "Factura de Egresos"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(802, 319)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xGridColumn1, Me.xGridColumn3, Me.xGridColumn12, Me.xGridColumn18, Me.xGridColumn11, Me.xGridColumn13, Me.xGridColumn14, Me.xGridColumn15, Me.xGridColumn16, Me.xGridColumn17, Me.xGridColumn19, Me.xGridColumn21, Me.xGridColumn22, Me.xGridColumn2, Me.xGridColumn4, Me.xGridColumn5, Me.xGridColumn9, Me.xGridColumn10})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'xGridColumn1
        '
        Me.xGridColumn1.Caption = "Seleccionar"
        Me.xGridColumn1.FieldName = "xgc_Selected"
        Me.xGridColumn1.Name = "Seleccionar"
        Me.xGridColumn1.OptionsColumn.AllowEdit = False
        Me.xGridColumn1.Visible = True
        Me.xGridColumn1.VisibleIndex = 0
        Me.xGridColumn1.Width = 25
        '
        'xGridColumn3
        '
        Me.xGridColumn3.Caption = "TipoDeComprobante"
        Me.xGridColumn3.FieldName = "TipoDeComprobante"
        Me.xGridColumn3.Name = "TipoDeComprobante"
        Me.xGridColumn3.Visible = True
        Me.xGridColumn3.VisibleIndex = 1
        Me.xGridColumn3.Width = 59
        '
        'xGridColumn12
        '
        Me.xGridColumn12.Caption = "Serie"
        Me.xGridColumn12.FieldName = "FolioSeries"
        Me.xGridColumn12.Name = "Serie"
        Me.xGridColumn12.OptionsColumn.AllowEdit = False
        Me.xGridColumn12.Visible = True
        Me.xGridColumn12.VisibleIndex = 3
        Me.xGridColumn12.Width = 39
        '
        'xGridColumn18
        '
        Me.xGridColumn18.Caption = "Folio"
        Me.xGridColumn18.FieldName = "FolioNumber"
        Me.xGridColumn18.Name = "Folio"
        Me.xGridColumn18.OptionsColumn.AllowEdit = False
        Me.xGridColumn18.Visible = True
        Me.xGridColumn18.VisibleIndex = 4
        Me.xGridColumn18.Width = 39
        '
        'xGridColumn11
        '
        Me.xGridColumn11.Caption = "UUID"
        Me.xGridColumn11.FieldName = "UUID"
        Me.xGridColumn11.Name = "UUID"
        Me.xGridColumn11.OptionsColumn.AllowEdit = False
        Me.xGridColumn11.Visible = True
        Me.xGridColumn11.VisibleIndex = 5
        Me.xGridColumn11.Width = 39
        '
        'xGridColumn13
        '
        Me.xGridColumn13.Caption = "RFC"
        Me.xGridColumn13.FieldName = "RFC"
        Me.xGridColumn13.Name = "RFC"
        Me.xGridColumn13.OptionsColumn.AllowEdit = False
        Me.xGridColumn13.Visible = True
        Me.xGridColumn13.VisibleIndex = 6
        Me.xGridColumn13.Width = 39
        '
        'xGridColumn14
        '
        Me.xGridColumn14.Caption = "Fecha"
        Me.xGridColumn14.FieldName = "Fecha"
        Me.xGridColumn14.Name = "Fecha"
        Me.xGridColumn14.OptionsColumn.AllowEdit = False
        Me.xGridColumn14.Visible = True
        Me.xGridColumn14.VisibleIndex = 7
        Me.xGridColumn14.Width = 39
        '
        'xGridColumn15
        '
        Me.xGridColumn15.Caption = "Moneda"
        Me.xGridColumn15.FieldName = "Moneda"
        Me.xGridColumn15.Name = "Moneda"
        Me.xGridColumn15.OptionsColumn.AllowEdit = False
        Me.xGridColumn15.Visible = True
        Me.xGridColumn15.VisibleIndex = 8
        Me.xGridColumn15.Width = 39
        '
        'xGridColumn16
        '
        Me.xGridColumn16.Caption = "Total"
        Me.xGridColumn16.FieldName = "Total"
        Me.xGridColumn16.Name = "Total"
        Me.xGridColumn16.OptionsColumn.AllowEdit = False
        Me.xGridColumn16.Visible = True
        Me.xGridColumn16.VisibleIndex = 9
        Me.xGridColumn16.Width = 39
        '
        'xGridColumn17
        '
        Me.xGridColumn17.Caption = "Conceptos"
        Me.xGridColumn17.FieldName = "Conceptos"
        Me.xGridColumn17.Name = "Conceptos"
        Me.xGridColumn17.OptionsColumn.AllowEdit = False
        Me.xGridColumn17.Visible = True
        Me.xGridColumn17.VisibleIndex = 10
        Me.xGridColumn17.Width = 39
        '
        'xGridColumn19
        '
        Me.xGridColumn19.Caption = "Estatus"
        Me.xGridColumn19.FieldName = "Estatus"
        Me.xGridColumn19.Name = "Estatus"
        Me.xGridColumn19.OptionsColumn.AllowEdit = False
        Me.xGridColumn19.Visible = True
        Me.xGridColumn19.VisibleIndex = 11
        Me.xGridColumn19.Width = 41
        '
        'xGridColumn21
        '
        Me.xGridColumn21.Caption = "Impagado"
        Me.xGridColumn21.FieldName = "Impagado"
        Me.xGridColumn21.Name = "Impagado"
        Me.xGridColumn21.OptionsColumn.AllowEdit = False
        Me.xGridColumn21.Visible = True
        Me.xGridColumn21.VisibleIndex = 12
        Me.xGridColumn21.Width = 52
        '
        'xGridColumn22
        '
        Me.xGridColumn22.Caption = "CalcularPorcentaje"
        Me.xGridColumn22.FieldName = "CalcularPorcentaje"
        Me.xGridColumn22.Name = "CalcularPorcentaje"
        Me.xGridColumn22.Visible = True
        Me.xGridColumn22.VisibleIndex = 13
        Me.xGridColumn22.Width = 58
        '
        'xGridColumn2
        '
        Me.xGridColumn2.Caption = "EquivalenciaDR"
        Me.xGridColumn2.FieldName = "EquivalenciaDR"
        Me.xGridColumn2.Name = "EquivalenciaDR"
        Me.xGridColumn2.Visible = True
        Me.xGridColumn2.VisibleIndex = 14
        Me.xGridColumn2.Width = 60
        '
        'xGridColumn4
        '
        Me.xGridColumn4.Caption = "CidDocumento"
        Me.xGridColumn4.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.xGridColumn4.FieldName = "CidDocumento"
        Me.xGridColumn4.Name = "CidDocumento"
        Me.xGridColumn4.OptionsColumn.AllowEdit = False
        Me.xGridColumn4.Visible = True
        Me.xGridColumn4.VisibleIndex = 15
        Me.xGridColumn4.Width = 51
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'xGridColumn5
        '
        Me.xGridColumn5.Caption = "Aplicado"
        Me.xGridColumn5.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.xGridColumn5.FieldName = "Aplicado"
        Me.xGridColumn5.Name = "Aplicado"
        Me.xGridColumn5.Visible = True
        Me.xGridColumn5.VisibleIndex = 16
        Me.xGridColumn5.Width = 76
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'xGridColumn9
        '
        Me.xGridColumn9.Caption = "ExtraDate2"
        Me.xGridColumn9.FieldName = "ExtraDate2"
        Me.xGridColumn9.Name = "ExtraDate2"
        Me.xGridColumn9.Width = 74
        '
        'xGridColumn10
        '
        Me.xGridColumn10.Caption = "Saldo"
        Me.xGridColumn10.FieldName = "Saldo"
        Me.xGridColumn10.Name = "Saldo"
        Me.xGridColumn10.Visible = True
        Me.xGridColumn10.VisibleIndex = 2
        Me.xGridColumn10.Width = 66
        '
        'PanelFiltros
        '
        Me.PanelFiltros.Controls.Add(Me.CheckEdit1)
        Me.PanelFiltros.Controls.Add(Me.LabelControl3)
        Me.PanelFiltros.Controls.Add(Me.Label12)
        Me.PanelFiltros.Controls.Add(Me.LabelControl1)
        Me.PanelFiltros.Controls.Add(Me.LabelControl2)
        Me.PanelFiltros.Controls.Add(Me.Label11)
        Me.PanelFiltros.Controls.Add(Me.Label9)
        Me.PanelFiltros.Controls.Add(Me.Label10)
        Me.PanelFiltros.Controls.Add(Me.Label8)
        Me.PanelFiltros.Controls.Add(Me.Label6)
        Me.PanelFiltros.Controls.Add(Me.Label13)
        Me.PanelFiltros.Controls.Add(Me.Label14)
        Me.PanelFiltros.Controls.Add(Me.MemoEdit1)
        Me.PanelFiltros.Controls.Add(Me.LookUpEdit1)
        Me.PanelFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltros.Location = New System.Drawing.Point(0, 0)
        Me.PanelFiltros.Name = "PanelFiltros"
        Me.PanelFiltros.Size = New System.Drawing.Size(806, 114)
        Me.PanelFiltros.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Location = New System.Drawing.Point(13, 89)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 19)
        Me.LabelControl3.TabIndex = 15
        Me.LabelControl3.Text = "Total"
        '
        'Label12
        '
        Me.Label12.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label12.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(70, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 19)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "ZZZZZZZZZZ"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(265, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(115, 19)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Text = "LabelControl3"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(217, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 19)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Text = "Tipo"
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label11.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label11.Location = New System.Drawing.Point(691, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 19)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "XXXXXXXXXX"
        '
        'Label9
        '
        Me.Label9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label9.Location = New System.Drawing.Point(67, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 19)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "ZZZZZZZZZZ"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label10.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(466, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 19)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "LabelControl3"
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(601, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 19)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "XXXXX"
        '
        'Label6
        '
        Me.Label6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(409, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "TO"
        '
        'Label13
        '
        Me.Label13.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(13, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 19)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "SERIE"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "ENTER &INFO..."
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Enabled = False
        Me.MemoEdit1.Location = New System.Drawing.Point(384, 27)
        Me.MemoEdit1.MenuManager = Me.RibbonControl
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(301, 83)
        Me.MemoEdit1.TabIndex = 4
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(5, 49)
        Me.LookUpEdit1.MenuManager = Me.RibbonControl
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Size = New System.Drawing.Size(375, 20)
        Me.LookUpEdit1.TabIndex = 1
        '
        'icImages
        '
        Me.icImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.icImages.ImageStream = CType(resources.GetObject("icImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icImages.Images.SetKeyName(0, "2014-04-04_10-58-17_566_Money_16x16.png")
        Me.icImages.Images.SetKeyName(1, "history.png")
        Me.icImages.Images.SetKeyName(2, "chart_32x32.png")
        Me.icImages.Images.SetKeyName(3, "chart1_32x32.png")
        Me.icImages.Images.SetKeyName(4, "2014-04-04_11-11-30_924_Information_32x32.png")
        '
        'iPanel
        '
        Me.iPanel.Controls.Add(Me.GridControl1)
        Me.iPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPanel.Location = New System.Drawing.Point(0, 114)
        Me.iPanel.Name = "iPanel"
        Me.iPanel.Size = New System.Drawing.Size(806, 323)
        Me.iPanel.TabIndex = 4
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(217, 90)
        Me.CheckEdit1.MenuManager = Me.RibbonControl
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Nota de Anticipo"
        Me.CheckEdit1.Size = New System.Drawing.Size(148, 19)
        Me.CheckEdit1.TabIndex = 16
        '
        'xFEC590111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 599)
        Me.Name = "xFEC590111"
        Me.Text = "Documentos Relacionados"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFiltros.ResumeLayout(False)
        Me.PanelFiltros.PerformLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.iPanel.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnInsertItem_F_EC_590 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage_EC_Comprobante As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup_EC_Comprobante_Archivo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents iPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelFiltros As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents icImages As DevExpress.Utils.ImageCollection
    Friend WithEvents xGridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xGridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents xGridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xGridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit

End Class
