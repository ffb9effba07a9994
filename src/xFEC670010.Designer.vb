<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC670010
    Inherits WinForms.MinetraGeneralXtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC670010))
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
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.ButtonNew = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonNewCFDI = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonClose = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ItemStatusDelivery = New DevExpress.XtraBars.BarStaticItem()
        Me.ButtonQuotationCreate = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonQuotationParams = New DevExpress.XtraBars.BarEditItem()
        Me.ItemQuotationValueEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.ButtonQuotationType1 = New DevExpress.XtraBars.BarEditItem()
        Me.ButtonQuotationTypeRepository1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ButtonSelectDependenceSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonCFDI = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ItemPrice1Edit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.trackBarAutoConta = New DevExpress.XtraEditors.SpinEdit()
        Me.CheckEditAgente = New DevExpress.XtraEditors.CheckEdit()
        Me.ButtonEditFacturasSunatCertif = New DevExpress.XtraEditors.ButtonEdit()
        Me.ComboBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditFacturasSunat_CFD_CID_CIDC = New DevExpress.XtraEditors.CheckEdit()
        Me.SpinEditFacturasSunatCheca = New DevExpress.XtraEditors.SpinEdit()
        Me.ButtonEditFacturasSunat_RFC_Reporta = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextEditFacturasSunatCdgo_y_DominCode = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditFacturasSunatId = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditCFDIVersion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckEditCFDIAuthomaticScan = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditCFDIGeneralScan = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemQuotationValueEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonQuotationTypeRepository1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemPrice1Edit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBarAutoConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAgente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditFacturasSunatCertif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFacturasSunat_CFD_CID_CIDC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditFacturasSunatCheca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditFacturasSunat_RFC_Reporta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFacturasSunatCdgo_y_DominCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFacturasSunatId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditCFDIVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditCFDIAuthomaticScan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditCFDIGeneralScan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 570)
        Me.StatusMinetraXtraStatusBar.Size = New System.Drawing.Size(787, 27)
        Me.StatusMinetraXtraStatusBar.Version = ""
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Image0")
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "Image0")
        Me.ImageCollection2.Images.SetKeyName(1, "Image1")
        Me.ImageCollection2.Images.SetKeyName(2, "Image2")
        Me.ImageCollection2.Images.SetKeyName(3, "Image3")
        Me.ImageCollection2.Images.SetKeyName(4, "Image4")
        Me.ImageCollection2.Images.SetKeyName(5, "Image5")
        Me.ImageCollection2.Images.SetKeyName(6, "Image6")
        Me.ImageCollection2.Images.SetKeyName(7, "Image7")
        Me.ImageCollection2.Images.SetKeyName(8, "Image8")
        Me.ImageCollection2.Images.SetKeyName(9, "Image9")
        Me.ImageCollection2.Images.SetKeyName(10, "Image10")
        Me.ImageCollection2.Images.SetKeyName(11, "Image11")
        Me.ImageCollection2.Images.SetKeyName(12, "Image12")
        Me.ImageCollection2.Images.SetKeyName(13, "Image13")
        Me.ImageCollection2.Images.SetKeyName(14, "Image14")
        Me.ImageCollection2.Images.SetKeyName(15, "Image15")
        Me.ImageCollection2.Images.SetKeyName(16, "Image16")
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ItemStatusDelivery, Me.ButtonQuotationCreate, Me.BarStaticItem1, Me.ButtonClose, Me.ButtonQuotationParams, Me.ButtonQuotationType1, Me.ButtonSelectDependenceSearch, Me.ButtonNew, Me.ButtonCFDI, Me.ButtonNewCFDI})
        Me.BarManager1.LargeImages = Me.ImageCollection2
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 29
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ItemPrice1Edit, Me.ItemQuotationValueEdit, Me.ButtonQuotationTypeRepository1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem1.Caption = "Configuración General"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.BarStaticItem1.Width = 32
        '
        'Bar2
        '
        Me.Bar2.BarName = "Tools"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 1
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonNew), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonNewCFDI), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonClose)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Tools"
        '
        'ButtonNew
        '
        Me.ButtonNew.Caption = "Guardar"
        Me.ButtonNew.Id = 26
        Me.ButtonNew.LargeImageIndex = 1
        Me.ButtonNew.Name = "ButtonNew"
        ToolTipTitleItem1.Text = "Guardar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Guarda la configuración general."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "eFacturas"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ButtonNew.SuperTip = SuperToolTip1
        '
        'ButtonNewCFDI
        '
        Me.ButtonNewCFDI.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ButtonNewCFDI.Caption = "CFDI"
        Me.ButtonNewCFDI.Id = 28
        Me.ButtonNewCFDI.LargeImageIndex = 16
        Me.ButtonNewCFDI.Name = "ButtonNewCFDI"
        Me.ButtonNewCFDI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ButtonClose
        '
        Me.ButtonClose.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ButtonClose.Caption = "Cerrar"
        Me.ButtonClose.Id = 16
        Me.ButtonClose.LargeImageIndex = 3
        Me.ButtonClose.Name = "ButtonClose"
        ToolTipTitleItem3.Text = "Cerrar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cierra la ventana."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "eFacturas"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.ButtonClose.SuperTip = SuperToolTip2
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(787, 91)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 597)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(787, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 91)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 506)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(787, 91)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 506)
        '
        'ItemStatusDelivery
        '
        Me.ItemStatusDelivery.Caption = "Estado"
        Me.ItemStatusDelivery.Id = 0
        Me.ItemStatusDelivery.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemStatusDelivery.ItemAppearance.Normal.Options.UseFont = True
        Me.ItemStatusDelivery.LargeImageIndex = 0
        Me.ItemStatusDelivery.Name = "ItemStatusDelivery"
        Me.ItemStatusDelivery.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.ItemStatusDelivery.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ButtonQuotationCreate
        '
        Me.ButtonQuotationCreate.Caption = "Crear"
        Me.ButtonQuotationCreate.Id = 1
        Me.ButtonQuotationCreate.LargeImageIndex = 0
        Me.ButtonQuotationCreate.Name = "ButtonQuotationCreate"
        '
        'ButtonQuotationParams
        '
        Me.ButtonQuotationParams.Caption = "Valor"
        Me.ButtonQuotationParams.Edit = Me.ItemQuotationValueEdit
        Me.ButtonQuotationParams.Id = 21
        Me.ButtonQuotationParams.Name = "ButtonQuotationParams"
        Me.ButtonQuotationParams.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ButtonQuotationParams.Width = 75
        '
        'ItemQuotationValueEdit
        '
        Me.ItemQuotationValueEdit.AutoHeight = False
        Me.ItemQuotationValueEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ItemQuotationValueEdit.Name = "ItemQuotationValueEdit"
        '
        'ButtonQuotationType1
        '
        Me.ButtonQuotationType1.Caption = "Tipo"
        Me.ButtonQuotationType1.Edit = Me.ButtonQuotationTypeRepository1
        Me.ButtonQuotationType1.Id = 22
        Me.ButtonQuotationType1.Name = "ButtonQuotationType1"
        Me.ButtonQuotationType1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ButtonQuotationType1.Width = 100
        '
        'ButtonQuotationTypeRepository1
        '
        Me.ButtonQuotationTypeRepository1.AutoHeight = False
        Me.ButtonQuotationTypeRepository1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ButtonQuotationTypeRepository1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.ButtonQuotationTypeRepository1.Name = "ButtonQuotationTypeRepository1"
        '
        'ButtonSelectDependenceSearch
        '
        Me.ButtonSelectDependenceSearch.Caption = "Buscar"
        Me.ButtonSelectDependenceSearch.Id = 23
        Me.ButtonSelectDependenceSearch.ImageIndex = 0
        Me.ButtonSelectDependenceSearch.Name = "ButtonSelectDependenceSearch"
        '
        'ButtonCFDI
        '
        Me.ButtonCFDI.Caption = "CFDI"
        Me.ButtonCFDI.Id = 27
        Me.ButtonCFDI.Name = "ButtonCFDI"
        '
        'ItemPrice1Edit
        '
        Me.ItemPrice1Edit.AutoHeight = False
        Me.ItemPrice1Edit.MaxLength = 50
        Me.ItemPrice1Edit.Name = "ItemPrice1Edit"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 91)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(787, 479)
        Me.XtraTabControl1.TabIndex = 6
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LayoutControl4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(781, 451)
        Me.XtraTabPage1.Text = "General"
        Me.XtraTabPage1.Tooltip = "Configuración general"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.TextEdit2)
        Me.LayoutControl4.Controls.Add(Me.TextEdit1)
        Me.LayoutControl4.Controls.Add(Me.trackBarAutoConta)
        Me.LayoutControl4.Controls.Add(Me.CheckEditAgente)
        Me.LayoutControl4.Controls.Add(Me.ButtonEditFacturasSunatCertif)
        Me.LayoutControl4.Controls.Add(Me.ComboBox1)
        Me.LayoutControl4.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl4.Controls.Add(Me.CheckEdit2)
        Me.LayoutControl4.Controls.Add(Me.CheckEditFacturasSunat_CFD_CID_CIDC)
        Me.LayoutControl4.Controls.Add(Me.SpinEditFacturasSunatCheca)
        Me.LayoutControl4.Controls.Add(Me.ButtonEditFacturasSunat_RFC_Reporta)
        Me.LayoutControl4.Controls.Add(Me.TextEditFacturasSunatCdgo_y_DominCode)
        Me.LayoutControl4.Controls.Add(Me.TextEditFacturasSunatId)
        Me.LayoutControl4.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl4.Controls.Add(Me.ComboBoxEdit1)
        Me.LayoutControl4.Controls.Add(Me.ComboBoxEditCFDIVersion)
        Me.LayoutControl4.Controls.Add(Me.CheckEditCFDIAuthomaticScan)
        Me.LayoutControl4.Controls.Add(Me.CheckEditCFDIGeneralScan)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup3
        Me.LayoutControl4.Size = New System.Drawing.Size(781, 451)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl1"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(257, 255)
        Me.TextEdit2.MenuManager = Me.BarManager1
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(500, 20)
        Me.TextEdit2.StyleController = Me.LayoutControl4
        Me.TextEdit2.TabIndex = 31
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(257, 140)
        Me.TextEdit1.MenuManager = Me.BarManager1
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(500, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl4
        Me.TextEdit1.TabIndex = 30
        '
        'trackBarAutoConta
        '
        Me.trackBarAutoConta.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.trackBarAutoConta.Location = New System.Drawing.Point(635, 116)
        Me.trackBarAutoConta.MenuManager = Me.BarManager1
        Me.trackBarAutoConta.Name = "trackBarAutoConta"
        Me.trackBarAutoConta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.trackBarAutoConta.Properties.Mask.EditMask = "d"
        Me.trackBarAutoConta.Properties.MaxLength = 1
        Me.trackBarAutoConta.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.trackBarAutoConta.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.trackBarAutoConta.Properties.ValidateOnEnterKey = True
        Me.trackBarAutoConta.Size = New System.Drawing.Size(122, 20)
        Me.trackBarAutoConta.StyleController = Me.LayoutControl4
        Me.trackBarAutoConta.TabIndex = 29
        '
        'CheckEditAgente
        '
        Me.CheckEditAgente.Location = New System.Drawing.Point(445, 93)
        Me.CheckEditAgente.MenuManager = Me.BarManager1
        Me.CheckEditAgente.Name = "CheckEditAgente"
        Me.CheckEditAgente.Properties.Caption = "Agente"
        Me.CheckEditAgente.Size = New System.Drawing.Size(312, 19)
        Me.CheckEditAgente.StyleController = Me.LayoutControl4
        Me.CheckEditAgente.TabIndex = 28
        '
        'ButtonEditFacturasSunatCertif
        '
        Me.ButtonEditFacturasSunatCertif.Location = New System.Drawing.Point(257, 322)
        Me.ButtonEditFacturasSunatCertif.MenuManager = Me.BarManager1
        Me.ButtonEditFacturasSunatCertif.Name = "ButtonEditFacturasSunatCertif"
        Me.ButtonEditFacturasSunatCertif.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditFacturasSunatCertif.Size = New System.Drawing.Size(500, 20)
        Me.ButtonEditFacturasSunatCertif.StyleController = Me.LayoutControl4
        ToolTipTitleItem5.Text = "Certificado"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Ruta del certificado."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "eFacturas"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.ButtonEditFacturasSunatCertif.SuperTip = SuperToolTip3
        Me.ButtonEditFacturasSunatCertif.TabIndex = 27
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(257, 67)
        Me.ComboBox1.MenuManager = Me.BarManager1
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox1.Size = New System.Drawing.Size(400, 20)
        Me.ComboBox1.StyleController = Me.LayoutControl4
        ToolTipTitleItem7.Text = "Proceso de importación"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Proceso para importar prefacturas."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "eFacturas"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.ComboBox1.SuperTip = SuperToolTip4
        Me.ComboBox1.TabIndex = 26
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(661, 67)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(94, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl4
        Me.SimpleButton1.TabIndex = 27
        Me.SimpleButton1.Text = "Opciones"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(397, 394)
        Me.CheckEdit2.MenuManager = Me.BarManager1
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "Imprimir detalle"
        Me.CheckEdit2.Size = New System.Drawing.Size(360, 19)
        Me.CheckEdit2.StyleController = Me.LayoutControl4
        ToolTipTitleItem9.Text = "Imprimir detalle"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Imprime el CFDI a detalle."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "eFacturas"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.CheckEdit2.SuperTip = SuperToolTip5
        Me.CheckEdit2.TabIndex = 25
        '
        'CheckEditFacturasSunat_CFD_CID_CIDC
        '
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.Location = New System.Drawing.Point(24, 394)
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.MenuManager = Me.BarManager1
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.Name = "CheckEditFacturasSunat_CFD_CID_CIDC"
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.Properties.Caption = "CFD CID CIDC"
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.Size = New System.Drawing.Size(369, 19)
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.StyleController = Me.LayoutControl4
        ToolTipTitleItem11.Text = "CFD CID CIDC"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Activa CFD CID CIDC."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "eFacturas"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.SuperTip = SuperToolTip6
        Me.CheckEditFacturasSunat_CFD_CID_CIDC.TabIndex = 24
        '
        'SpinEditFacturasSunatCheca
        '
        Me.SpinEditFacturasSunatCheca.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.SpinEditFacturasSunatCheca.Location = New System.Drawing.Point(257, 370)
        Me.SpinEditFacturasSunatCheca.MenuManager = Me.BarManager1
        Me.SpinEditFacturasSunatCheca.Name = "SpinEditFacturasSunatCheca"
        Me.SpinEditFacturasSunatCheca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditFacturasSunatCheca.Properties.Increment = New Decimal(New Integer() {30, 0, 0, 0})
        Me.SpinEditFacturasSunatCheca.Properties.IsFloatValue = False
        Me.SpinEditFacturasSunatCheca.Properties.Mask.EditMask = "N00"
        Me.SpinEditFacturasSunatCheca.Size = New System.Drawing.Size(500, 20)
        Me.SpinEditFacturasSunatCheca.StyleController = Me.LayoutControl4
        ToolTipTitleItem13.Text = "Segundos de consulta"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "eFacturas"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.SpinEditFacturasSunatCheca.SuperTip = SuperToolTip7
        Me.SpinEditFacturasSunatCheca.TabIndex = 23
        '
        'ButtonEditFacturasSunat_RFC_Reporta
        '
        Me.ButtonEditFacturasSunat_RFC_Reporta.Location = New System.Drawing.Point(257, 346)
        Me.ButtonEditFacturasSunat_RFC_Reporta.MenuManager = Me.BarManager1
        Me.ButtonEditFacturasSunat_RFC_Reporta.Name = "ButtonEditFacturasSunat_RFC_Reporta"
        Me.ButtonEditFacturasSunat_RFC_Reporta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditFacturasSunat_RFC_Reporta.Size = New System.Drawing.Size(500, 20)
        Me.ButtonEditFacturasSunat_RFC_Reporta.StyleController = Me.LayoutControl4
        ToolTipTitleItem15.Text = "RFC que reporta"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "RFC del emisor que reporta."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "eFacturas"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.ButtonEditFacturasSunat_RFC_Reporta.SuperTip = SuperToolTip8
        Me.ButtonEditFacturasSunat_RFC_Reporta.TabIndex = 22
        '
        'TextEditFacturasSunatCdgo_y_DominCode
        '
        Me.TextEditFacturasSunatCdgo_y_DominCode.Location = New System.Drawing.Point(558, 231)
        Me.TextEditFacturasSunatCdgo_y_DominCode.MenuManager = Me.BarManager1
        Me.TextEditFacturasSunatCdgo_y_DominCode.Name = "TextEditFacturasSunatCdgo_y_DominCode"
        Me.TextEditFacturasSunatCdgo_y_DominCode.Properties.PasswordChar = "*"c
        Me.TextEditFacturasSunatCdgo_y_DominCode.Size = New System.Drawing.Size(199, 20)
        Me.TextEditFacturasSunatCdgo_y_DominCode.StyleController = Me.LayoutControl4
        ToolTipTitleItem17.Text = "urlXMLSellos"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Código y dominio."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "eFacturas"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.TextEditFacturasSunatCdgo_y_DominCode.SuperTip = SuperToolTip9
        Me.TextEditFacturasSunatCdgo_y_DominCode.TabIndex = 21
        '
        'TextEditFacturasSunatId
        '
        Me.TextEditFacturasSunatId.Location = New System.Drawing.Point(257, 231)
        Me.TextEditFacturasSunatId.MenuManager = Me.BarManager1
        Me.TextEditFacturasSunatId.Name = "TextEditFacturasSunatId"
        Me.TextEditFacturasSunatId.Size = New System.Drawing.Size(64, 20)
        Me.TextEditFacturasSunatId.StyleController = Me.LayoutControl4
        ToolTipTitleItem19.Text = "Id"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Identificador."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "eFacturas"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.TextEditFacturasSunatId.SuperTip = SuperToolTip10
        Me.TextEditFacturasSunatId.TabIndex = 20
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(325, 207)
        Me.CheckEdit1.MenuManager = Me.BarManager1
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Pedir key y certificado"
        Me.CheckEdit1.Size = New System.Drawing.Size(432, 19)
        Me.CheckEdit1.StyleController = Me.LayoutControl4
        ToolTipTitleItem21.Text = "Pide key"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Pide key y certificado para generar las facturas."
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "eFacturas"
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.CheckEdit1.SuperTip = SuperToolTip11
        Me.CheckEdit1.TabIndex = 19
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(257, 207)
        Me.ComboBoxEdit1.MenuManager = Me.BarManager1
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxEdit1.StyleController = Me.LayoutControl4
        ToolTipTitleItem23.Text = "PAC CFDI"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Proveedor de certificación."
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = "eFacturas"
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem24)
        Me.ComboBoxEdit1.SuperTip = SuperToolTip12
        Me.ComboBoxEdit1.TabIndex = 18
        '
        'ComboBoxEditCFDIVersion
        '
        Me.ComboBoxEditCFDIVersion.Location = New System.Drawing.Point(257, 43)
        Me.ComboBoxEditCFDIVersion.MenuManager = Me.BarManager1
        Me.ComboBoxEditCFDIVersion.Name = "ComboBoxEditCFDIVersion"
        Me.ComboBoxEditCFDIVersion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditCFDIVersion.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditCFDIVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxEditCFDIVersion.Size = New System.Drawing.Size(500, 20)
        Me.ComboBoxEditCFDIVersion.StyleController = Me.LayoutControl4
        ToolTipTitleItem25.Text = "Versión CFDI"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        ToolTipTitleItem26.LeftIndent = 6
        ToolTipTitleItem26.Text = "eFacturas"
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem26)
        Me.ComboBoxEditCFDIVersion.SuperTip = SuperToolTip13
        Me.ComboBoxEditCFDIVersion.TabIndex = 17
        '
        'CheckEditCFDIAuthomaticScan
        '
        Me.CheckEditCFDIAuthomaticScan.Location = New System.Drawing.Point(24, 116)
        Me.CheckEditCFDIAuthomaticScan.MenuManager = Me.BarManager1
        Me.CheckEditCFDIAuthomaticScan.Name = "CheckEditCFDIAuthomaticScan"
        Me.CheckEditCFDIAuthomaticScan.Properties.Caption = "Revisión automática de CFDI"
        Me.CheckEditCFDIAuthomaticScan.Size = New System.Drawing.Size(374, 19)
        Me.CheckEditCFDIAuthomaticScan.StyleController = Me.LayoutControl4
        ToolTipTitleItem27.Text = "Revisión automática"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = resources.GetString("ToolTipItem14.Text")
        ToolTipTitleItem28.LeftIndent = 6
        ToolTipTitleItem28.Text = "eFacturas CFDI"
        SuperToolTip14.Items.Add(ToolTipTitleItem27)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipTitleItem28)
        Me.CheckEditCFDIAuthomaticScan.SuperTip = SuperToolTip14
        Me.CheckEditCFDIAuthomaticScan.TabIndex = 16
        '
        'CheckEditCFDIGeneralScan
        '
        Me.CheckEditCFDIGeneralScan.Location = New System.Drawing.Point(24, 93)
        Me.CheckEditCFDIGeneralScan.MenuManager = Me.BarManager1
        Me.CheckEditCFDIGeneralScan.Name = "CheckEditCFDIGeneralScan"
        Me.CheckEditCFDIGeneralScan.Properties.Caption = "Revisión general de CFDI"
        Me.CheckEditCFDIGeneralScan.Size = New System.Drawing.Size(417, 19)
        Me.CheckEditCFDIGeneralScan.StyleController = Me.LayoutControl4
        Me.CheckEditCFDIGeneralScan.TabIndex = 15
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Root"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(781, 451)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "CFDI"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SimpleSeparator1, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(761, 164)
        Me.LayoutControlGroup1.Text = "CFDI"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ComboBoxEditCFDIVersion
        Me.LayoutControlItem3.CustomizationFormText = "Versión de CFDI"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem3.Text = "Versión de CFDI"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ComboBox1
        Me.LayoutControlItem12.CustomizationFormText = "Proceso de importación"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(637, 26)
        Me.LayoutControlItem12.Text = "Proceso de importación de prefacturas"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditCFDIGeneralScan
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(421, 23)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditCFDIAuthomaticScan
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(735, 24)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 26)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.SimpleButton1
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(637, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.CheckEditAgente
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(421, 50)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(316, 23)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.trackBarAutoConta
        Me.LayoutControlItem17.CustomizationFormText = "Autocontador"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(378, 73)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(359, 24)
        Me.LayoutControlItem17.Text = "Tiempo del autocontador"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.TextEdit1
        Me.LayoutControlItem18.CustomizationFormText = "FIEL"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 97)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem18.Text = "FIEL"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(231, 13)
        Me.LayoutControlItem18.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "PAC"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem19})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(761, 115)
        Me.LayoutControlGroup4.Text = "PAC"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxEdit1
        Me.LayoutControlItem4.CustomizationFormText = "PAC CFDI"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(301, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "PAC CFDI"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextEditFacturasSunatId
        Me.LayoutControlItem6.CustomizationFormText = "Id"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(301, 24)
        Me.LayoutControlItem6.Text = "Id"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(231, 13)
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TextEditFacturasSunatCdgo_y_DominCode
        Me.LayoutControlItem7.CustomizationFormText = "Código"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(301, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(436, 24)
        Me.LayoutControlItem7.Text = "Código y dominio"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(231, 13)
        Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CheckEdit1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(301, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(436, 24)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.TextEdit2
        Me.LayoutControlItem19.CustomizationFormText = "CFDICadenasCimientoBd30"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem19.Text = "CFDICadenasCimientoBd30"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(231, 13)
        Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Facturas"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(761, 152)
        Me.LayoutControlGroup5.Text = "Facturas"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ButtonEditFacturasSunatCertif
        Me.LayoutControlItem14.CustomizationFormText = "Certificado"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem14.Text = "Certificado"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ButtonEditFacturasSunat_RFC_Reporta
        Me.LayoutControlItem8.CustomizationFormText = "RFC que reporta"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem8.Text = "RFC que reporta"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SpinEditFacturasSunatCheca
        Me.LayoutControlItem9.CustomizationFormText = "Segundos de consulta"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(737, 24)
        Me.LayoutControlItem9.Text = "Segundos de consulta"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CheckEditFacturasSunat_CFD_CID_CIDC
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(373, 37)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEdit2
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(373, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(364, 37)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.SimpleButton1
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(664, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'xFEC670010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(787, 597)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Name = "xFEC670010"
        Me.Controls.SetChildIndex(Me.BarDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.XtraTabControl1, 0)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemQuotationValueEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonQuotationTypeRepository1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemPrice1Edit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBarAutoConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditAgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditFacturasSunatCertif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFacturasSunat_CFD_CID_CIDC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditFacturasSunatCheca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditFacturasSunat_RFC_Reporta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFacturasSunatCdgo_y_DominCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFacturasSunatId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditCFDIVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditCFDIAuthomaticScan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditCFDIGeneralScan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents ButtonNew As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ButtonClose As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ItemStatusDelivery As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ButtonQuotationCreate As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ButtonQuotationParams As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ItemQuotationValueEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents ButtonQuotationType1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ButtonQuotationTypeRepository1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ButtonSelectDependenceSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ItemPrice1Edit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CheckEditCFDIAuthomaticScan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCFDIGeneralScan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComboBoxEditCFDIVersion As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditFacturasSunatCdgo_y_DominCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditFacturasSunatId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonEditFacturasSunat_RFC_Reporta As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpinEditFacturasSunatCheca As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditFacturasSunat_CFD_CID_CIDC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComboBox1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonEditFacturasSunatCertif As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonNewCFDI As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ButtonCFDI As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents CheckEditAgente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents trackBarAutoConta As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
End Class
