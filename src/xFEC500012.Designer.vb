<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC500012
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500012))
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
        Me.ImageCollectionSmall = New DevExpress.Utils.ImageCollection()
        Me.ImageCollectionLarge = New DevExpress.Utils.ImageCollection()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.BarMainMenu = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemTitle = New DevExpress.XtraBars.BarStaticItem()
        Me.BarTools = New DevExpress.XtraBars.Bar()
        Me.BarButtonUpdate = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarButtonPrintPreview = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarButtonExit = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarStaticItemHeader = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonDocuments = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarEditTaxUnit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BarEditDocumentType = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxDocumentType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPageDocument = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.ButtonEditProduct = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlDetail = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDetail = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditUnit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colOptions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.LayoutControlHeader = New DevExpress.XtraLayout.LayoutControl()
        Me.txtHeader6 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeader5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeader4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeader2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeader3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeader1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFolio = New DevExpress.XtraEditors.TextEdit()
        Me.txtInvoiceDate = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFolio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInvoiceDate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHeader6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        CType(Me.ImageCollectionSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxDocumentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.TabPageDocument.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        CType(Me.GridControlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeader.SuspendLayout()
        CType(Me.LayoutControlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlHeader.SuspendLayout()
        CType(Me.txtHeader6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFolio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHeader6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Version = "v3.3.0.23"
        '
        'ImageCollectionSmall
        '
        Me.ImageCollectionSmall.ImageStream = CType(resources.GetObject("fgk.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionSmall.Images.SetKeyName(0, "pager.ico")
        '
        'ImageCollectionLarge
        '
        Me.ImageCollectionLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollectionLarge.ImageStream = CType(resources.GetObject("fgl.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionLarge.Images.SetKeyName(0, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(1, "pager.ico")
        Me.ImageCollectionLarge.Images.SetKeyName(2, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(3, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(4, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(5, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(6, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(7, "toolbox.ico")
        Me.ImageCollectionLarge.Images.SetKeyName(8, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(9, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(10, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(11, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(12, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(13, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(14, "toolbox.ico")
        Me.ImageCollectionLarge.Images.SetKeyName(15, "options_32x32.gif")
        Me.ImageCollectionLarge.Images.SetKeyName(16, "pager.ico")
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMainMenu, Me.BarTools})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollectionSmall
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemHeader, Me.BarButtonDocuments, Me.BarStaticItemTitle, Me.BarButtonExit, Me.BarEditTaxUnit, Me.BarEditDocumentType, Me.BarButtonPreview, Me.BarButtonUpdate, Me.BarLargeButtonItem1, Me.BarLargeButtonItem2, Me.BarButtonPrintPreview})
        Me.BarManager1.LargeImages = Me.ImageCollectionLarge
        Me.BarManager1.MainMenu = Me.BarMainMenu
        Me.BarManager1.MaxItemId = 30
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemComboBoxDocumentType})
        '
        'BarMainMenu
        '
        Me.BarMainMenu.BarName = "Main menu"
        Me.BarMainMenu.DockCol = 0
        Me.BarMainMenu.DockRow = 0
        Me.BarMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemTitle)})
        Me.BarMainMenu.OptionsBar.AllowQuickCustomization = False
        Me.BarMainMenu.OptionsBar.DrawDragBorder = False
        Me.BarMainMenu.OptionsBar.MultiLine = True
        Me.BarMainMenu.OptionsBar.UseWholeRow = True
        Me.BarMainMenu.Text = "Main menu"
        '
        'BarStaticItemTitle
        '
        Me.BarStaticItemTitle.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItemTitle.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItemTitle.Caption = "barStaticItem1"
        Me.BarStaticItemTitle.Id = 2
        Me.BarStaticItemTitle.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItemTitle.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemTitle.Name = "BarStaticItemTitle"
        Me.BarStaticItemTitle.TextAlignment = System.Drawing.StringAlignment.Center
        Me.BarStaticItemTitle.Width = 32
        '
        'BarTools
        '
        Me.BarTools.BarName = "Custom 2"
        Me.BarTools.DockCol = 0
        Me.BarTools.DockRow = 1
        Me.BarTools.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUpdate), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExit)})
        Me.BarTools.OptionsBar.AllowQuickCustomization = False
        Me.BarTools.OptionsBar.DrawDragBorder = False
        Me.BarTools.OptionsBar.UseWholeRow = True
        Me.BarTools.Text = "Custom 2"
        '
        'BarButtonUpdate
        '
        Me.BarButtonUpdate.Caption = "Cancelar emitir el comprobante fiscal"
        Me.BarButtonUpdate.Id = 26
        Me.BarButtonUpdate.LargeImageIndex = 1
        Me.BarButtonUpdate.Name = "BarButtonUpdate"
        ToolTipTitleItem1.Text = "Cancelar emitir el comprobante fiscal"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Al presionar este botón se cancelará el comprobante fiscal."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>Presione F1 para obtener más ayuda.</b>"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonUpdate.SuperTip = SuperToolTip1
        '
        'BarButtonPrintPreview
        '
        Me.BarButtonPrintPreview.Caption = "Vista previa del comprobante fiscal"
        Me.BarButtonPrintPreview.Id = 29
        Me.BarButtonPrintPreview.LargeImageIndex = 16
        Me.BarButtonPrintPreview.Name = "BarButtonPrintPreview"
        '
        'BarButtonExit
        '
        Me.BarButtonExit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonExit.Caption = "Salir"
        Me.BarButtonExit.Id = 16
        Me.BarButtonExit.LargeImageIndex = 3
        Me.BarButtonExit.Name = "BarButtonExit"
        ToolTipTitleItem3.Text = "Salir"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Al presionar este botón se saldrá del proceso."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<b>Presione F1 para obtener más ayuda.</b>"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonExit.SuperTip = SuperToolTip2
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(774, 85)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 544)
        Me.barDockControlBottom.Size = New System.Drawing.Size(774, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 85)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 459)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(774, 85)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 459)
        '
        'BarStaticItemHeader
        '
        Me.BarStaticItemHeader.Caption = "Facturación electrónica 3.3 (Timbrado de documentos electrónicos)"
        Me.BarStaticItemHeader.Id = 0
        Me.BarStaticItemHeader.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItemHeader.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemHeader.LargeImageIndex = 0
        Me.BarStaticItemHeader.Name = "BarStaticItemHeader"
        Me.BarStaticItemHeader.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarStaticItemHeader.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'BarButtonDocuments
        '
        Me.BarButtonDocuments.Caption = "Documentos electrónicos"
        Me.BarButtonDocuments.Id = 1
        Me.BarButtonDocuments.LargeImageIndex = 0
        Me.BarButtonDocuments.Name = "BarButtonDocuments"
        '
        'BarEditTaxUnit
        '
        Me.BarEditTaxUnit.Caption = "Unidad de medida del impuesto"
        Me.BarEditTaxUnit.Edit = Me.RepositoryItemSpinEdit1
        Me.BarEditTaxUnit.Id = 21
        Me.BarEditTaxUnit.Name = "BarEditTaxUnit"
        Me.BarEditTaxUnit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarEditTaxUnit.Width = 75
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BarEditDocumentType
        '
        Me.BarEditDocumentType.Caption = "Tipo documento"
        Me.BarEditDocumentType.Edit = Me.RepositoryItemComboBoxDocumentType
        Me.BarEditDocumentType.Id = 22
        Me.BarEditDocumentType.Name = "BarEditDocumentType"
        Me.BarEditDocumentType.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarEditDocumentType.Width = 100
        '
        'RepositoryItemComboBoxDocumentType
        '
        Me.RepositoryItemComboBoxDocumentType.AutoHeight = False
        Me.RepositoryItemComboBoxDocumentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxDocumentType.Items.AddRange(New Object() {"FACTURA", "PÓLIZA", "INGRESO", "NOTA DE DEVOLUCIÓN", "INTERESES", "COMPLEMENTO DE PAGO", "FACTURA TURISTA EXTRANJERO", "CREDITO LOCAL", "NOTA FISCAL DE CREDITO", "FACTURA DE COMPRA", "", ""})
        Me.RepositoryItemComboBoxDocumentType.Name = "RepositoryItemComboBoxDocumentType"
        '
        'BarButtonPreview
        '
        Me.BarButtonPreview.Caption = "Vista previa"
        Me.BarButtonPreview.Id = 23
        Me.BarButtonPreview.ImageIndex = 0
        Me.BarButtonPreview.Name = "BarButtonPreview"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "BarLargeButtonItem1"
        Me.BarLargeButtonItem1.Id = 27
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = "Vista previa del comprobante fiscal"
        Me.BarLargeButtonItem2.Id = 28
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 85)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.TabPageDocument
        Me.XtraTabControl1.Size = New System.Drawing.Size(774, 432)
        Me.XtraTabControl1.TabIndex = 6
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageDocument})
        '
        'TabPageDocument
        '
        Me.TabPageDocument.Controls.Add(Me.PanelDetail)
        Me.TabPageDocument.Controls.Add(Me.PanelHeader)
        Me.TabPageDocument.Name = "TabPageDocument"
        Me.TabPageDocument.Size = New System.Drawing.Size(771, 407)
        Me.TabPageDocument.Text = "Documento"
        Me.TabPageDocument.Tooltip = "Consulta y dar seguimiento a los repositorios aplicados a este objeto."
        '
        'PanelDetail
        '
        Me.PanelDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDetail.Controls.Add(Me.ButtonEditProduct)
        Me.PanelDetail.Controls.Add(Me.GridControlDetail)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDetail.Location = New System.Drawing.Point(0, 182)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(771, 195)
        Me.PanelDetail.TabIndex = 3
        '
        'ButtonEditProduct
        '
        Me.ButtonEditProduct.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.SPPS_ADMIN
        Me.ButtonEditProduct.Location = New System.Drawing.Point(721, 3)
        Me.ButtonEditProduct.Name = "ButtonEditProduct"
        Me.ButtonEditProduct.Size = New System.Drawing.Size(42, 41)
        Me.ButtonEditProduct.TabIndex = 4
        '
        'GridControlDetail
        '
        Me.GridControlDetail.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControlDetail.Location = New System.Drawing.Point(0, 0)
        Me.GridControlDetail.MainView = Me.GridViewDetail
        Me.GridControlDetail.Name = "GridControlDetail"
        Me.GridControlDetail.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxYesNo, Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEditUnit, Me.RepositoryItemCheckEdit2})
        Me.GridControlDetail.Size = New System.Drawing.Size(717, 193)
        Me.GridControlDetail.TabIndex = 2
        Me.GridControlDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDetail})
        '
        'GridViewDetail
        '
        Me.GridViewDetail.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSelect, Me.colNumber, Me.colQuantity, Me.colUnit, Me.colCode, Me.colDescription, Me.colTax, Me.colTaxUnit, Me.colOptions})
        Me.GridViewDetail.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
        Me.GridViewDetail.GridControl = Me.GridControlDetail
        Me.GridViewDetail.GroupPanelText = "fhh"
        Me.GridViewDetail.Name = "GridViewDetail"
        Me.GridViewDetail.OptionsView.ShowFooter = True
        Me.GridViewDetail.OptionsView.ShowGroupPanel = False
        '
        'colSelect
        '
        Me.colSelect.Caption = "..."
        Me.colSelect.FieldName = "fhi"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.OptionsColumn.AllowEdit = False
        Me.colSelect.OptionsColumn.AllowFocus = False
        Me.colSelect.OptionsColumn.ReadOnly = True
        Me.colSelect.Width = 32
        '
        'colNumber
        '
        Me.colNumber.Caption = "Nº"
        Me.colNumber.FieldName = "Nº"
        Me.colNumber.Name = "colNumber"
        Me.colNumber.OptionsColumn.AllowEdit = False
        Me.colNumber.OptionsColumn.AllowFocus = False
        Me.colNumber.OptionsColumn.ReadOnly = True
        Me.colNumber.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Nº", "{0} Producto(s)")})
        Me.colNumber.Width = 25
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Cantidad"
        Me.colQuantity.FieldName = "Cantidad"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.AllowEdit = False
        Me.colQuantity.OptionsColumn.AllowFocus = False
        Me.colQuantity.OptionsColumn.ReadOnly = True
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 0
        '
        'colUnit
        '
        Me.colUnit.Caption = "Unidad"
        Me.colUnit.FieldName = "Unidad"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.OptionsColumn.AllowEdit = False
        Me.colUnit.OptionsColumn.AllowFocus = False
        Me.colUnit.OptionsColumn.ReadOnly = True
        Me.colUnit.Visible = True
        Me.colUnit.VisibleIndex = 1
        '
        'colCode
        '
        Me.colCode.Caption = "Código"
        Me.colCode.FieldName = "fhm"
        Me.colCode.Name = "colCode"
        Me.colCode.OptionsColumn.AllowEdit = False
        Me.colCode.OptionsColumn.AllowFocus = False
        Me.colCode.OptionsColumn.ReadOnly = True
        Me.colCode.Visible = True
        Me.colCode.VisibleIndex = 2
        '
        'colDescription
        '
        Me.colDescription.Caption = "Descripción"
        Me.colDescription.FieldName = "fhn"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.OptionsColumn.AllowFocus = False
        Me.colDescription.OptionsColumn.ReadOnly = True
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 3
        '
        'colTax
        '
        Me.colTax.Caption = "Impuesto (SAT)"
        Me.colTax.FieldName = "Impuesto (SAT)"
        Me.colTax.Name = "colTax"
        Me.colTax.OptionsColumn.AllowEdit = False
        Me.colTax.OptionsColumn.AllowFocus = False
        Me.colTax.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colTax.OptionsColumn.ReadOnly = True
        Me.colTax.Visible = True
        Me.colTax.VisibleIndex = 4
        '
        'colTaxUnit
        '
        Me.colTaxUnit.Caption = "Unidad de medida del impuesto"
        Me.colTaxUnit.ColumnEdit = Me.RepositoryItemLookUpEditUnit
        Me.colTaxUnit.Name = "colTaxUnit"
        Me.colTaxUnit.OptionsColumn.TabStop = False
        '
        'RepositoryItemLookUpEditUnit
        '
        Me.RepositoryItemLookUpEditUnit.AutoHeight = False
        Me.RepositoryItemLookUpEditUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditUnit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fhm", "Clave SAT")})
        Me.RepositoryItemLookUpEditUnit.Name = "RepositoryItemLookUpEditUnit"
        Me.RepositoryItemLookUpEditUnit.NullText = "Seleccione Unidad de medida..."
        Me.RepositoryItemLookUpEditUnit.ValidateOnEnterKey = True
        '
        'colOptions
        '
        Me.colOptions.Caption = "..."
        Me.colOptions.Name = "colOptions"
        '
        'RepositoryItemComboBoxYesNo
        '
        Me.RepositoryItemComboBoxYesNo.AutoHeight = False
        Me.RepositoryItemComboBoxYesNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxYesNo.Items.AddRange(New Object() {"SI", "NO"})
        Me.RepositoryItemComboBoxYesNo.Name = "RepositoryItemComboBoxYesNo"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        Me.RepositoryItemCheckEdit2.ValueChecked = New Decimal(New Integer() {10, 0, 0, 65536})
        Me.RepositoryItemCheckEdit2.ValueUnchecked = New Decimal(New Integer() {0, 0, 0, 65536})
        '
        'PanelHeader
        '
        Me.PanelHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHeader.Controls.Add(Me.LayoutControlHeader)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(771, 182)
        Me.PanelHeader.TabIndex = 4
        '
        'LayoutControlHeader
        '
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader6)
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader5)
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader4)
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader2)
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader3)
        Me.LayoutControlHeader.Controls.Add(Me.txtHeader1)
        Me.LayoutControlHeader.Controls.Add(Me.txtFolio)
        Me.LayoutControlHeader.Controls.Add(Me.txtInvoiceDate)
        Me.LayoutControlHeader.Location = New System.Drawing.Point(1, 1)
        Me.LayoutControlHeader.Name = "LayoutControlHeader"
        Me.LayoutControlHeader.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControlHeader.Root = Me.LayoutRoot
        Me.LayoutControlHeader.Size = New System.Drawing.Size(748, 165)
        Me.LayoutControlHeader.TabIndex = 1
        Me.LayoutControlHeader.Text = "LayoutControlHeader"
        '
        'txtHeader6
        '
        Me.txtHeader6.Location = New System.Drawing.Point(646, 132)
        Me.txtHeader6.MenuManager = Me.BarManager1
        Me.txtHeader6.Name = "txtHeader6"
        Me.txtHeader6.Properties.ReadOnly = True
        Me.txtHeader6.Size = New System.Drawing.Size(90, 20)
        Me.txtHeader6.StyleController = Me.LayoutControlHeader
        Me.txtHeader6.TabIndex = 11
        '
        'txtHeader5
        '
        Me.txtHeader5.Location = New System.Drawing.Point(464, 132)
        Me.txtHeader5.MenuManager = Me.BarManager1
        Me.txtHeader5.Name = "txtHeader5"
        Me.txtHeader5.Properties.ReadOnly = True
        Me.txtHeader5.Size = New System.Drawing.Size(90, 20)
        Me.txtHeader5.StyleController = Me.LayoutControlHeader
        Me.txtHeader5.TabIndex = 10
        '
        'txtHeader4
        '
        Me.txtHeader4.Location = New System.Drawing.Point(100, 132)
        Me.txtHeader4.MenuManager = Me.BarManager1
        Me.txtHeader4.Name = "txtHeader4"
        Me.txtHeader4.Properties.ReadOnly = True
        Me.txtHeader4.Size = New System.Drawing.Size(272, 20)
        Me.txtHeader4.StyleController = Me.LayoutControlHeader
        Me.txtHeader4.TabIndex = 9
        '
        'txtHeader2
        '
        Me.txtHeader2.Location = New System.Drawing.Point(100, 84)
        Me.txtHeader2.MenuManager = Me.BarManager1
        Me.txtHeader2.Name = "txtHeader2"
        Me.txtHeader2.Properties.ReadOnly = True
        Me.txtHeader2.Size = New System.Drawing.Size(636, 20)
        Me.txtHeader2.StyleController = Me.LayoutControlHeader
        Me.txtHeader2.TabIndex = 8
        '
        'txtHeader3
        '
        Me.txtHeader3.Location = New System.Drawing.Point(100, 108)
        Me.txtHeader3.MenuManager = Me.BarManager1
        Me.txtHeader3.Name = "txtHeader3"
        Me.txtHeader3.Properties.ReadOnly = True
        Me.txtHeader3.Size = New System.Drawing.Size(636, 20)
        Me.txtHeader3.StyleController = Me.LayoutControlHeader
        Me.txtHeader3.TabIndex = 7
        '
        'txtHeader1
        '
        Me.txtHeader1.Location = New System.Drawing.Point(100, 60)
        Me.txtHeader1.MenuManager = Me.BarManager1
        Me.txtHeader1.Name = "txtHeader1"
        Me.txtHeader1.Properties.ReadOnly = True
        Me.txtHeader1.Size = New System.Drawing.Size(636, 20)
        Me.txtHeader1.StyleController = Me.LayoutControlHeader
        Me.txtHeader1.TabIndex = 6
        '
        'txtFolio
        '
        Me.txtFolio.Location = New System.Drawing.Point(100, 12)
        Me.txtFolio.MenuManager = Me.BarManager1
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.Properties.ReadOnly = True
        Me.txtFolio.Size = New System.Drawing.Size(636, 20)
        Me.txtFolio.StyleController = Me.LayoutControlHeader
        Me.txtFolio.TabIndex = 5
        '
        'txtInvoiceDate
        '
        Me.txtInvoiceDate.Location = New System.Drawing.Point(100, 36)
        Me.txtInvoiceDate.MenuManager = Me.BarManager1
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Properties.ReadOnly = True
        Me.txtInvoiceDate.Size = New System.Drawing.Size(636, 20)
        Me.txtInvoiceDate.StyleController = Me.LayoutControlHeader
        Me.txtInvoiceDate.TabIndex = 4
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = "LayoutRoot"
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFolio, Me.lciInvoiceDate, Me.lciHeader1, Me.lciHeader3, Me.lciHeader2, Me.lciHeader4, Me.lciHeader5, Me.lciHeader6})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = "LayoutRoot"
        Me.LayoutRoot.OptionsItemText.TextToControlDistance = 2
        Me.LayoutRoot.Size = New System.Drawing.Size(748, 165)
        Me.LayoutRoot.Text = "LayoutRoot"
        Me.LayoutRoot.TextVisible = False
        '
        'lciFolio
        '
        Me.lciFolio.Control = Me.txtFolio
        Me.lciFolio.CustomizationFormText = "Nº"
        Me.lciFolio.Location = New System.Drawing.Point(0, 0)
        Me.lciFolio.Name = "lciFolio"
        Me.lciFolio.Size = New System.Drawing.Size(728, 24)
        Me.lciFolio.Text = "Nº"
        Me.lciFolio.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciInvoiceDate
        '
        Me.lciInvoiceDate.Control = Me.txtInvoiceDate
        Me.lciInvoiceDate.CustomizationFormText = "fih"
        Me.lciInvoiceDate.Location = New System.Drawing.Point(0, 24)
        Me.lciInvoiceDate.Name = "lciInvoiceDate"
        Me.lciInvoiceDate.Size = New System.Drawing.Size(728, 24)
        Me.lciInvoiceDate.Text = "fih"
        Me.lciInvoiceDate.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader1
        '
        Me.lciHeader1.Control = Me.txtHeader1
        Me.lciHeader1.CustomizationFormText = "fha"
        Me.lciHeader1.Location = New System.Drawing.Point(0, 48)
        Me.lciHeader1.Name = "lciHeader1"
        Me.lciHeader1.Size = New System.Drawing.Size(728, 24)
        Me.lciHeader1.Text = "fha"
        Me.lciHeader1.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader3
        '
        Me.lciHeader3.Control = Me.txtHeader3
        Me.lciHeader3.CustomizationFormText = "fit"
        Me.lciHeader3.Location = New System.Drawing.Point(0, 96)
        Me.lciHeader3.Name = "lciHeader3"
        Me.lciHeader3.Size = New System.Drawing.Size(728, 24)
        Me.lciHeader3.Text = "fit"
        Me.lciHeader3.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader2
        '
        Me.lciHeader2.Control = Me.txtHeader2
        Me.lciHeader2.CustomizationFormText = "fik"
        Me.lciHeader2.Location = New System.Drawing.Point(0, 72)
        Me.lciHeader2.Name = "lciHeader2"
        Me.lciHeader2.Size = New System.Drawing.Size(728, 24)
        Me.lciHeader2.Text = "fik"
        Me.lciHeader2.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader4
        '
        Me.lciHeader4.Control = Me.txtHeader4
        Me.lciHeader4.CustomizationFormText = "fim"
        Me.lciHeader4.Location = New System.Drawing.Point(0, 120)
        Me.lciHeader4.Name = "lciHeader4"
        Me.lciHeader4.Size = New System.Drawing.Size(364, 25)
        Me.lciHeader4.Text = "fim"
        Me.lciHeader4.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader5
        '
        Me.lciHeader5.Control = Me.txtHeader5
        Me.lciHeader5.CustomizationFormText = "fio"
        Me.lciHeader5.Location = New System.Drawing.Point(364, 120)
        Me.lciHeader5.Name = "lciHeader5"
        Me.lciHeader5.Size = New System.Drawing.Size(182, 25)
        Me.lciHeader5.Text = "fio"
        Me.lciHeader5.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciHeader6
        '
        Me.lciHeader6.Control = Me.txtHeader6
        Me.lciHeader6.CustomizationFormText = "fiz "
        Me.lciHeader6.Location = New System.Drawing.Point(546, 120)
        Me.lciHeader6.Name = "lciHeader6"
        Me.lciHeader6.Size = New System.Drawing.Size(182, 25)
        Me.lciHeader6.Text = "fiz "
        Me.lciHeader6.TextSize = New System.Drawing.Size(86, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blue"
        '
        'xFEC500012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC500012"
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.XtraTabControl1, 0)
        CType(Me.ImageCollectionSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxDocumentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.TabPageDocument.ResumeLayout(False)
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.GridControlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeader.ResumeLayout(False)
        CType(Me.LayoutControlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlHeader.ResumeLayout(False)
        CType(Me.txtHeader6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFolio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHeader6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageCollectionSmall As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollectionLarge As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItemTitle As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarTools As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonUpdate As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarButtonExit As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarStaticItemHeader As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonDocuments As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarEditTaxUnit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarEditDocumentType As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxDocumentType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPageDocument As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDetail As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonPrintPreview As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents colTaxUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents ButtonEditProduct As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents LayoutControlHeader As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtHeader6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeader5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeader4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeader2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeader3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeader1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFolio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInvoiceDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFolio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciInvoiceDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHeader6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemComboBoxYesNo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemLookUpEditUnit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colOptions As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
