Partial Class xFEC640110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC640110))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem43 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem44 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem45 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem46 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem47 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem48 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem49 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim CLS_DatabaseConnectionInfo1 As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem50 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem51 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem63 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem52 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem65 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.UserLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.dxbiResetFilterCriteria = New DevExpress.XtraBars.BarButtonItem
        Me.tbcMain = New DevExpress.XtraTab.XtraTabControl
        Me.tbpCFDsToGenerate = New DevExpress.XtraTab.XtraTabPage
        Me.grcCFDsToGenerate = New DevExpress.XtraLayout.LayoutControl
        Me.cbePostReview = New DevExpress.XtraEditors.CheckEdit
        Me.cbePostGenerate = New DevExpress.XtraEditors.CheckEdit
        Me.cbePostFilterCriteria = New DevExpress.XtraEditors.CheckEdit
        Me.neLimitToFacturas = New DevExpress.XtraEditors.SpinEdit
        Me.ceLimitGeneration = New DevExpress.XtraEditors.CheckEdit
        Me.cbeVersionFormat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbePreReview = New DevExpress.XtraEditors.CheckEdit
        Me.cbpreGenerate = New DevExpress.XtraEditors.CheckEdit
        Me.seCopies = New DevExpress.XtraEditors.SpinEdit
        Me.seVersion = New DevExpress.XtraEditors.SpinEdit
        Me.teSpacesCount = New DevExpress.XtraEditors.TextEdit
        Me.teDecimalsCount = New DevExpress.XtraEditors.TextEdit
        Me.cbeSpaces = New DevExpress.XtraEditors.CheckEdit
        Me.ceDecimals = New DevExpress.XtraEditors.CheckEdit
        Me.ceVersions = New DevExpress.XtraEditors.CheckEdit
        Me.beSpecificReportFile = New DevExpress.XtraEditors.ButtonEdit
        Me.teExportFilePath = New DevExpress.XtraEditors.TextEdit
        Me.beExportFileSchemaPath = New DevExpress.XtraEditors.ButtonEdit
        Me.beTemporalFilePath = New DevExpress.XtraEditors.ButtonEdit
        Me.teGeneratedFile = New DevExpress.XtraEditors.TextEdit
        Me.cbeAutomaticallySend = New DevExpress.XtraEditors.CheckEdit
        Me.ceSort = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeSort = New DevExpress.XtraEditors.CheckEdit
        Me.lcgGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator10 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem
        Me.xgvGenerationResult = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl1 = New System.Windows.Forms.DataGridView
        Me.tbpPropertiesConnection = New DevExpress.XtraTab.XtraTabPage
        Me.lcPropertiesConnection = New DevExpress.XtraLayout.LayoutControl
        Me.btnPropertiesSaveConnection = New DevExpress.XtraEditors.SimpleButton
        Me.CtrlSQLDatabaseConnectionXtraUserControl1 = New LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
        Me.lcgDatabaseConnection = New DevExpress.XtraEditors.LabelControl
        Me.cbeDatabaseName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnTestDatabaseConnection = New DevExpress.XtraEditors.SimpleButton
        Me.cbeDatabaseServer = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnObtenerServidoresSQL = New DevExpress.XtraEditors.SimpleButton
        Me.btnObteneraBasesdeDatos = New DevExpress.XtraEditors.SimpleButton
        Me.btnUseThisDatabaseConnection = New DevExpress.XtraEditors.SimpleButton
        Me.lcgConnectionMainGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator
        Me.xtpRenameFiles = New DevExpress.XtraLayout.LayoutControlItem
        Me.xtraPropertiesFileName = New DevExpress.XtraLayout.LayoutControlItem
        Me.xtraFullFileName = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciMessageBarControl = New DevExpress.XtraLayout.LayoutControlItem
        Me.grcgv_CFDsListado = New DevExpress.XtraLayout.LayoutControl
        Me.lcgGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.CachedRpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcMain.SuspendLayout()
        Me.tbpCFDsToGenerate.SuspendLayout()
        CType(Me.grcCFDsToGenerate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grcCFDsToGenerate.SuspendLayout()
        CType(Me.cbePostReview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePostGenerate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePostFilterCriteria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.neLimitToFacturas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLimitGeneration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeVersionFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePreReview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbpreGenerate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teSpacesCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teDecimalsCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeSpaces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceDecimals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceVersions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beSpecificReportFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teExportFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beExportFileSchemaPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beTemporalFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teGeneratedFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeAutomaticallySend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeSort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xgvGenerationResult.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPropertiesConnection.SuspendLayout()
        CType(Me.lcPropertiesConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcPropertiesConnection.SuspendLayout()
        CType(Me.cbeDatabaseName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDatabaseServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgConnectionMainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtpRenameFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtraPropertiesFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtraFullFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMessageBarControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcgv_CFDsListado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.dxbiResetFilterCriteria})
        Me.RibbonControl.LargeImages = Me.ImageCollection2
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.tbcMain)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 375)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "car.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "xp_order.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "xp_stock.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "cash.ico")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "eye_32.png")
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "box_white_32.png")
        Me.ImageCollection2.Images.SetKeyName(1, "eye_32.png")
        Me.ImageCollection2.Images.SetKeyName(2, "eye2_32.png")
        Me.ImageCollection2.Images.SetKeyName(3, "folder_new_32.png")
        Me.ImageCollection2.Images.SetKeyName(4, "notebook_accept_32.png")
        Me.ImageCollection2.Images.SetKeyName(5, "notebook_allow_32.png")
        Me.ImageCollection2.Images.SetKeyName(6, "notebook_partial_32.png")
        Me.ImageCollection2.Images.SetKeyName(7, "star_complement_32.png")
        Me.ImageCollection2.Images.SetKeyName(8, "textfile_32.png")
        Me.ImageCollection2.Images.SetKeyName(9, "folder_new_32.png")
        Me.ImageCollection2.Images.SetKeyName(10, "textfile_definition_32.png")
        Me.ImageCollection2.Images.SetKeyName(11, "textfile_definition_add_32.png")
        Me.ImageCollection2.Images.SetKeyName(12, "column-delete_32.png")
        Me.ImageCollection2.Images.SetKeyName(13, "column-select_32.png")
        Me.ImageCollection2.Images.SetKeyName(14, "xp_pages.ico")
        Me.ImageCollection2.Images.SetKeyName(15, "layout.png")
        Me.ImageCollection2.Images.SetKeyName(16, "file_accept.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Resultados de la búsqueda"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.dxbiResetFilterCriteria)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Acciones"
        '
        'dxbiResetFilterCriteria
        '
        Me.dxbiResetFilterCriteria.Caption = "&Borrar criterios de búsqueda"
        Me.dxbiResetFilterCriteria.Id = 7
        Me.dxbiResetFilterCriteria.ImageOptions.LargeImageIndex = 16
        Me.dxbiResetFilterCriteria.Name = "dxbiResetFilterCriteria"
        '
        'tbcMain
        '
        Me.tbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcMain.Location = New System.Drawing.Point(0, 0)
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.SelectedTabPage = Me.tbpCFDsToGenerate
        Me.tbcMain.Size = New System.Drawing.Size(782, 375)
        Me.tbcMain.TabIndex = 0
        Me.tbcMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xgvGenerationResult, Me.tbpCFDsToGenerate, Me.tbpPropertiesConnection})
        '
        'tbpCFDsToGenerate
        '
        Me.tbpCFDsToGenerate.Controls.Add(Me.grcCFDsToGenerate)
        Me.tbpCFDsToGenerate.Name = "tbpCFDsToGenerate"
        Me.tbpCFDsToGenerate.Size = New System.Drawing.Size(776, 347)
        Me.tbpCFDsToGenerate.Text = "Parámetros de generación"
        '
        'grcCFDsToGenerate
        '
        Me.grcCFDsToGenerate.Controls.Add(Me.cbePostReview)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbePostGenerate)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbePostFilterCriteria)
        Me.grcCFDsToGenerate.Controls.Add(Me.neLimitToFacturas)
        Me.grcCFDsToGenerate.Controls.Add(Me.ceLimitGeneration)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbeVersionFormat)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbePreReview)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbpreGenerate)
        Me.grcCFDsToGenerate.Controls.Add(Me.seCopies)
        Me.grcCFDsToGenerate.Controls.Add(Me.seVersion)
        Me.grcCFDsToGenerate.Controls.Add(Me.teSpacesCount)
        Me.grcCFDsToGenerate.Controls.Add(Me.teDecimalsCount)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbeSpaces)
        Me.grcCFDsToGenerate.Controls.Add(Me.ceDecimals)
        Me.grcCFDsToGenerate.Controls.Add(Me.ceVersions)
        Me.grcCFDsToGenerate.Controls.Add(Me.beSpecificReportFile)
        Me.grcCFDsToGenerate.Controls.Add(Me.teExportFilePath)
        Me.grcCFDsToGenerate.Controls.Add(Me.beExportFileSchemaPath)
        Me.grcCFDsToGenerate.Controls.Add(Me.beTemporalFilePath)
        Me.grcCFDsToGenerate.Controls.Add(Me.teGeneratedFile)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbeAutomaticallySend)
        Me.grcCFDsToGenerate.Controls.Add(Me.ceSort)
        Me.grcCFDsToGenerate.Controls.Add(Me.cbeSort)
        Me.grcCFDsToGenerate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcCFDsToGenerate.Location = New System.Drawing.Point(0, 0)
        Me.grcCFDsToGenerate.Name = "grcCFDsToGenerate"
        Me.grcCFDsToGenerate.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(901, 317, 250, 350))
        Me.grcCFDsToGenerate.OptionsView.UseDefaultDragAndDropRendering = False
        Me.grcCFDsToGenerate.Root = Me.lcgGroup3
        Me.grcCFDsToGenerate.Size = New System.Drawing.Size(776, 347)
        Me.grcCFDsToGenerate.TabIndex = 0
        Me.grcCFDsToGenerate.Text = "grcCFDsToGenerate"
        '
        'cbePostReview
        '
        Me.cbePostReview.Location = New System.Drawing.Point(385, 319)
        Me.cbePostReview.MenuManager = Me.RibbonControl
        Me.cbePostReview.Name = "cbePostReview"
        Me.cbePostReview.Properties.Caption = "Ejecutar después de revisión"
        Me.cbePostReview.Size = New System.Drawing.Size(362, 19)
        Me.cbePostReview.StyleController = Me.grcCFDsToGenerate
        Me.cbePostReview.TabIndex = 24
        '
        'cbePostGenerate
        '
        Me.cbePostGenerate.Location = New System.Drawing.Point(385, 248)
        Me.cbePostGenerate.MenuManager = Me.RibbonControl
        Me.cbePostGenerate.Name = "cbePostGenerate"
        Me.cbePostGenerate.Properties.Caption = "Ejecutar después de generación"
        Me.cbePostGenerate.Size = New System.Drawing.Size(362, 19)
        Me.cbePostGenerate.StyleController = Me.grcCFDsToGenerate
        Me.cbePostGenerate.TabIndex = 23
        '
        'cbePostFilterCriteria
        '
        Me.cbePostFilterCriteria.Location = New System.Drawing.Point(12, 248)
        Me.cbePostFilterCriteria.MenuManager = Me.RibbonControl
        Me.cbePostFilterCriteria.Name = "cbePostFilterCriteria"
        Me.cbePostFilterCriteria.Properties.Caption = "Ejecutar después de los filtros"
        Me.cbePostFilterCriteria.Size = New System.Drawing.Size(369, 19)
        Me.cbePostFilterCriteria.StyleController = Me.grcCFDsToGenerate
        Me.cbePostFilterCriteria.TabIndex = 22
        '
        'neLimitToFacturas
        '
        Me.neLimitToFacturas.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.neLimitToFacturas.Location = New System.Drawing.Point(168, 319)
        Me.neLimitToFacturas.MenuManager = Me.RibbonControl
        Me.neLimitToFacturas.Name = "neLimitToFacturas"
        Me.neLimitToFacturas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.neLimitToFacturas.Properties.IsFloatValue = False
        Me.neLimitToFacturas.Properties.Mask.EditMask = "n0"
        Me.neLimitToFacturas.Size = New System.Drawing.Size(67, 20)
        Me.neLimitToFacturas.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem40.Text = "Limitar la generación a la primera factura no generada."
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Permite limitar la generación a únicamente a la primera factura pendiente de gene" & _
            "rar."
        ToolTipTitleItem41.LeftIndent = 6
        ToolTipTitleItem41.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem40)
        SuperToolTip1.Items.Add(ToolTipItem40)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip1.Items.Add(ToolTipTitleItem41)
        Me.neLimitToFacturas.SuperTip = SuperToolTip1
        Me.neLimitToFacturas.TabIndex = 18
        '
        'ceLimitGeneration
        '
        Me.ceLimitGeneration.Location = New System.Drawing.Point(385, 201)
        Me.ceLimitGeneration.MenuManager = Me.RibbonControl
        Me.ceLimitGeneration.Name = "ceLimitGeneration"
        Me.ceLimitGeneration.Properties.Caption = "Limitar la generación a la siguiente cantidad:"
        Me.ceLimitGeneration.Size = New System.Drawing.Size(197, 19)
        Me.ceLimitGeneration.StyleController = Me.grcCFDsToGenerate
        Me.ceLimitGeneration.TabIndex = 21
        '
        'cbeVersionFormat
        '
        Me.cbeVersionFormat.Location = New System.Drawing.Point(393, 36)
        Me.cbeVersionFormat.MenuManager = Me.RibbonControl
        Me.cbeVersionFormat.Name = "cbeVersionFormat"
        Me.cbeVersionFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeVersionFormat.Size = New System.Drawing.Size(97, 20)
        Me.cbeVersionFormat.StyleController = Me.grcCFDsToGenerate
        Me.cbeVersionFormat.TabIndex = 21
        '
        'cbePreReview
        '
        Me.cbePreReview.Location = New System.Drawing.Point(381, 178)
        Me.cbePreReview.MenuManager = Me.RibbonControl
        Me.cbePreReview.Name = "cbePreReview"
        Me.cbePreReview.Properties.Caption = ""
        Me.cbePreReview.Size = New System.Drawing.Size(366, 19)
        Me.cbePreReview.StyleController = Me.grcCFDsToGenerate
        Me.cbePreReview.TabIndex = 20
        '
        'cbpreGenerate
        '
        Me.cbpreGenerate.Location = New System.Drawing.Point(381, 155)
        Me.cbpreGenerate.MenuManager = Me.RibbonControl
        Me.cbpreGenerate.Name = "cbpreGenerate"
        Me.cbpreGenerate.Properties.Caption = "Revisar los formatos de impresión"
        Me.cbpreGenerate.Size = New System.Drawing.Size(366, 19)
        Me.cbpreGenerate.StyleController = Me.grcCFDsToGenerate
        Me.cbpreGenerate.TabIndex = 19
        Me.cbpreGenerate.ToolTip = "Permite revisar el formato de impresión antes de la generación"
        '
        'seCopies
        '
        Me.seCopies.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seCopies.Location = New System.Drawing.Point(579, 295)
        Me.seCopies.MenuManager = Me.RibbonControl
        Me.seCopies.Name = "seCopies"
        Me.seCopies.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.seCopies.Properties.IsFloatValue = False
        Me.seCopies.Properties.Mask.EditMask = "n0"
        Me.seCopies.Size = New System.Drawing.Size(55, 20)
        Me.seCopies.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem42.Text = "Número de facturas a revisar."
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Número de facturas contiguas que se revizarán, incluyendo la actual."
        ToolTipTitleItem43.LeftIndent = 6
        ToolTipTitleItem43.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem42)
        SuperToolTip2.Items.Add(ToolTipItem41)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip2.Items.Add(ToolTipTitleItem43)
        Me.seCopies.SuperTip = SuperToolTip2
        Me.seCopies.TabIndex = 18
        '
        'seVersion
        '
        Me.seVersion.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seVersion.Location = New System.Drawing.Point(167, 295)
        Me.seVersion.MenuManager = Me.RibbonControl
        Me.seVersion.Name = "seVersion"
        Me.seVersion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.seVersion.Properties.IsFloatValue = False
        Me.seVersion.Properties.Mask.EditMask = "n0"
        Me.seVersion.Size = New System.Drawing.Size(68, 20)
        Me.seVersion.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem44.Text = "Cantidad de copias a imprimir"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Especificar la cantidad de copias a imprimir de cada comprobante, si solamente ne" & _
            "cesita una dejar espacio en blanco o poner un cero (0)."
        ToolTipTitleItem45.LeftIndent = 6
        ToolTipTitleItem45.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem44)
        SuperToolTip3.Items.Add(ToolTipItem42)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip3.Items.Add(ToolTipTitleItem45)
        Me.seVersion.SuperTip = SuperToolTip3
        Me.seVersion.TabIndex = 17
        '
        'teSpacesCount
        '
        Me.teSpacesCount.Location = New System.Drawing.Point(595, 271)
        Me.teSpacesCount.MenuManager = Me.RibbonControl
        Me.teSpacesCount.Name = "teSpacesCount"
        Me.teSpacesCount.Size = New System.Drawing.Size(152, 20)
        Me.teSpacesCount.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem46.Text = "Selección de versión"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Permite seleccionar la versión del lenguage de los comprobantes, revisar los pard" & _
            "aces y espacios para asegurarse de no truncar datos."
        ToolTipTitleItem47.LeftIndent = 6
        ToolTipTitleItem47.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem46)
        SuperToolTip4.Items.Add(ToolTipItem43)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem43)
        SuperToolTip4.Items.Add(ToolTipTitleItem47)
        Me.teSpacesCount.SuperTip = SuperToolTip4
        Me.teSpacesCount.TabIndex = 16
        '
        'teDecimalsCount
        '
        Me.teDecimalsCount.Location = New System.Drawing.Point(184, 271)
        Me.teDecimalsCount.MenuManager = Me.RibbonControl
        Me.teDecimalsCount.Name = "teDecimalsCount"
        Me.teDecimalsCount.Size = New System.Drawing.Size(197, 20)
        Me.teDecimalsCount.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem48.Text = "Definir cantidad de espacios en blanco"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Cuando en un TextBox existen más datos que espacios, los datos deben estar separa" & _
            "dos por un carácter de tabulación, que será mostrado como una cantidad específic" & _
            "a de espacios en blanco."
        ToolTipTitleItem49.LeftIndent = 6
        ToolTipTitleItem49.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem48)
        SuperToolTip5.Items.Add(ToolTipItem44)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem44)
        SuperToolTip5.Items.Add(ToolTipTitleItem49)
        Me.teDecimalsCount.SuperTip = SuperToolTip5
        Me.teDecimalsCount.TabIndex = 15
        '
        'cbeSpaces
        '
        Me.cbeSpaces.Location = New System.Drawing.Point(12, 178)
        Me.cbeSpaces.MenuManager = Me.RibbonControl
        Me.cbeSpaces.Name = "cbeSpaces"
        Me.cbeSpaces.Properties.Caption = ""
        Me.cbeSpaces.Size = New System.Drawing.Size(365, 19)
        Me.cbeSpaces.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem50.Text = "Número de decimales"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Permite especificar el número de decimales con los que serán mostrados los número" & _
            "s con decimales en la generación de los comprobantes."
        ToolTipTitleItem51.LeftIndent = 6
        ToolTipTitleItem51.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem50)
        SuperToolTip6.Items.Add(ToolTipItem45)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem45)
        SuperToolTip6.Items.Add(ToolTipTitleItem51)
        Me.cbeSpaces.SuperTip = SuperToolTip6
        Me.cbeSpaces.TabIndex = 11
        '
        'ceDecimals
        '
        Me.ceDecimals.Location = New System.Drawing.Point(12, 155)
        Me.ceDecimals.MenuManager = Me.RibbonControl
        Me.ceDecimals.Name = "ceDecimals"
        Me.ceDecimals.Properties.Caption = "Poner espacios a cada tabulación de +campo"
        Me.ceDecimals.Size = New System.Drawing.Size(365, 19)
        Me.ceDecimals.StyleController = Me.grcCFDsToGenerate
        Me.ceDecimals.TabIndex = 10
        Me.ceDecimals.ToolTip = "Cuando en un campo de informacíón se necesita agregar más datos, estos se separan" & _
            " por tabulaciones, en la generación, esta tabulación se sustituye por el especi" & _
            "ficado en este campo."
        '
        'ceVersions
        '
        Me.ceVersions.Location = New System.Drawing.Point(12, 132)
        Me.ceVersions.MenuManager = Me.RibbonControl
        Me.ceVersions.Name = "ceVersions"
        Me.ceVersions.Properties.Caption = "Limitar los decimales en la generación"
        Me.ceVersions.Size = New System.Drawing.Size(735, 19)
        Me.ceVersions.StyleController = Me.grcCFDsToGenerate
        Me.ceVersions.TabIndex = 9
        '
        'beSpecificReportFile
        '
        Me.beSpecificReportFile.Location = New System.Drawing.Point(134, 108)
        Me.beSpecificReportFile.MenuManager = Me.RibbonControl
        Me.beSpecificReportFile.Name = "beSpecificReportFile"
        Me.beSpecificReportFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beSpecificReportFile.Size = New System.Drawing.Size(613, 20)
        Me.beSpecificReportFile.StyleController = Me.grcCFDsToGenerate
        Me.beSpecificReportFile.TabIndex = 8
        '
        'teExportFilePath
        '
        Me.teExportFilePath.Location = New System.Drawing.Point(89, 201)
        Me.teExportFilePath.MenuManager = Me.RibbonControl
        Me.teExportFilePath.Name = "teExportFilePath"
        Me.teExportFilePath.Size = New System.Drawing.Size(292, 20)
        Me.teExportFilePath.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem52.Text = "Reporte específico a utilizar"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "Reporte específico que se utilizará para la generación, no es requerido."
        ToolTipTitleItem53.LeftIndent = 6
        ToolTipTitleItem53.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem52)
        SuperToolTip7.Items.Add(ToolTipItem46)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem46)
        SuperToolTip7.Items.Add(ToolTipTitleItem53)
        Me.teExportFilePath.SuperTip = SuperToolTip7
        Me.teExportFilePath.TabIndex = 12
        '
        'beExportFileSchemaPath
        '
        Me.beExportFileSchemaPath.Location = New System.Drawing.Point(115, 84)
        Me.beExportFileSchemaPath.MenuManager = Me.RibbonControl
        Me.beExportFileSchemaPath.Name = "beExportFileSchemaPath"
        Me.beExportFileSchemaPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beExportFileSchemaPath.Size = New System.Drawing.Size(632, 20)
        Me.beExportFileSchemaPath.StyleController = Me.grcCFDsToGenerate
        Me.beExportFileSchemaPath.TabIndex = 7
        '
        'beTemporalFilePath
        '
        Me.beTemporalFilePath.Location = New System.Drawing.Point(126, 60)
        Me.beTemporalFilePath.MenuManager = Me.RibbonControl
        Me.beTemporalFilePath.Name = "beTemporalFilePath"
        Me.beTemporalFilePath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beTemporalFilePath.Size = New System.Drawing.Size(621, 20)
        Me.beTemporalFilePath.StyleController = Me.grcCFDsToGenerate
        Me.beTemporalFilePath.TabIndex = 6
        '
        'teGeneratedFile
        '
        Me.teGeneratedFile.Location = New System.Drawing.Point(54, 36)
        Me.teGeneratedFile.MenuManager = Me.RibbonControl
        Me.teGeneratedFile.Name = "teGeneratedFile"
        Me.teGeneratedFile.Size = New System.Drawing.Size(179, 20)
        Me.teGeneratedFile.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem54.Text = "Carpeta temporal"
        ToolTipItem47.LeftIndent = 6
        ToolTipItem47.Text = "Ruta de la carpeta temporal para la generación de los xml's."
        ToolTipTitleItem55.LeftIndent = 6
        ToolTipTitleItem55.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem54)
        SuperToolTip8.Items.Add(ToolTipItem47)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem47)
        SuperToolTip8.Items.Add(ToolTipTitleItem55)
        Me.teGeneratedFile.SuperTip = SuperToolTip8
        Me.teGeneratedFile.TabIndex = 5
        '
        'cbeAutomaticallySend
        '
        Me.cbeAutomaticallySend.Location = New System.Drawing.Point(385, 225)
        Me.cbeAutomaticallySend.MenuManager = Me.RibbonControl
        Me.cbeAutomaticallySend.Name = "cbeAutomaticallySend"
        Me.cbeAutomaticallySend.Properties.Caption = "Archivo generado:"
        Me.cbeAutomaticallySend.Size = New System.Drawing.Size(362, 19)
        Me.cbeAutomaticallySend.StyleController = Me.grcCFDsToGenerate
        Me.cbeAutomaticallySend.TabIndex = 14
        '
        'ceSort
        '
        Me.ceSort.Location = New System.Drawing.Point(111, 12)
        Me.ceSort.MenuManager = Me.RibbonControl
        Me.ceSort.Name = "ceSort"
        Me.ceSort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceSort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ceSort.Size = New System.Drawing.Size(122, 20)
        Me.ceSort.StyleController = Me.grcCFDsToGenerate
        ToolTipTitleItem56.Text = "Forma de envio"
        ToolTipItem48.LeftIndent = 6
        ToolTipItem48.Text = "Selecciona la forma en que se enviarán los comprobantes."
        ToolTipTitleItem57.LeftIndent = 6
        ToolTipTitleItem57.Text = ""
        SuperToolTip9.Items.Add(ToolTipTitleItem56)
        SuperToolTip9.Items.Add(ToolTipItem48)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem48)
        SuperToolTip9.Items.Add(ToolTipTitleItem57)
        Me.ceSort.SuperTip = SuperToolTip9
        Me.ceSort.TabIndex = 4
        '
        'cbeSort
        '
        Me.cbeSort.Location = New System.Drawing.Point(12, 225)
        Me.cbeSort.MenuManager = Me.RibbonControl
        Me.cbeSort.Name = "cbeSort"
        Me.cbeSort.Properties.Caption = "Ordenar los comprobantes por:"
        Me.cbeSort.Size = New System.Drawing.Size(369, 19)
        Me.cbeSort.StyleController = Me.grcCFDsToGenerate
        Me.cbeSort.TabIndex = 13
        '
        'lcgGroup3
        '
        Me.lcgGroup3.CustomizationFormText = "lcgGroup3"
        Me.lcgGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGroup3.GroupBordersVisible = False
        Me.lcgGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.SimpleSeparator9, Me.SimpleSeparator10, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem59, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54})
        Me.lcgGroup3.Name = "lcgGroup3"
        Me.lcgGroup3.OptionsItemText.TextToControlDistance = 2
        Me.lcgGroup3.Size = New System.Drawing.Size(759, 351)
        Me.lcgGroup3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.ceSort
        Me.LayoutControlItem2.CustomizationFormText = "Forma de envio:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem1"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem2.Text = "Forma de envio:"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.teGeneratedFile
        Me.LayoutControlItem5.CustomizationFormText = "Versiones:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem7"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem5.Text = "Versiones:"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(37, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.beTemporalFilePath
        Me.LayoutControlItem13.CustomizationFormText = "Reporte de exportación:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(739, 24)
        Me.LayoutControlItem13.Text = "Reporte de exportación:"
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(109, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.beExportFileSchemaPath
        Me.LayoutControlItem14.CustomizationFormText = "Exportar a la siguiente ruta:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.Name = "LayoutControlItem19"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(739, 24)
        Me.LayoutControlItem14.Text = "Exportar a la siguiente ruta:"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(98, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem15.Control = Me.beSpecificReportFile
        Me.LayoutControlItem15.CustomizationFormText = "Opciones de versión:"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(739, 24)
        Me.LayoutControlItem15.Text = "Opciones de versión:"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ceVersions
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(739, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ceDecimals
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(369, 23)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.cbeSpaces
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(369, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.teExportFilePath
        Me.LayoutControlItem42.CustomizationFormText = "Ordenar los comprobantes por:"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 189)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(373, 24)
        Me.LayoutControlItem42.Text = "Ordenar los comprobantes por:"
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.cbeAutomaticallySend
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(373, 213)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(366, 23)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.cbeSort
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(373, 23)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.teDecimalsCount
        Me.LayoutControlItem45.CustomizationFormText = "Cantidad de copias a imprimir:"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(373, 24)
        Me.LayoutControlItem45.Text = "Cantidad de copias a imprimir:"
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(167, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.teSpacesCount
        Me.LayoutControlItem49.CustomizationFormText = "Número de facturas a revisar previo a la generación"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(373, 259)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItem49.Text = "Número de facturas a revisar previo a la generación"
        Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(205, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.seVersion
        Me.LayoutControlItem50.CustomizationFormText = "Selección de versión 3.2 o  3.3:"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItem50.Text = "Selección de versión 3.2 o  3.3:"
        Me.LayoutControlItem50.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem50.TextToControlDistance = 5
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.seCopies
        Me.LayoutControlItem51.CustomizationFormText = ""
        Me.LayoutControlItem51.Location = New System.Drawing.Point(374, 283)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem51.Text = ""
        Me.LayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(188, 13)
        Me.LayoutControlItem51.TextToControlDistance = 5
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(225, 0)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(514, 24)
        '
        'SimpleSeparator10
        '
        Me.SimpleSeparator10.AllowHotTrack = False
        Me.SimpleSeparator10.CustomizationFormText = "SimpleSeparator10"
        Me.SimpleSeparator10.Location = New System.Drawing.Point(482, 24)
        Me.SimpleSeparator10.Name = "SimpleSeparator10"
        Me.SimpleSeparator10.Size = New System.Drawing.Size(257, 24)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator11"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(574, 189)
        Me.SimpleSeparator1.Name = "SimpleSeparator11"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(165, 24)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(227, 283)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(147, 24)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(626, 283)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(113, 24)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.cbpreGenerate
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(369, 143)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(370, 23)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.cbePreReview
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(369, 166)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(370, 23)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.cbeVersionFormat
        Me.LayoutControlItem38.CustomizationFormText = "Tipos de comrobante:"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(225, 24)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem38.Text = "Tipos de comrobante:"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(154, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.ceLimitGeneration
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(373, 189)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(227, 307)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.neLimitToFacturas
        Me.LayoutControlItem59.CustomizationFormText = "Seleccione el archivo de reporte"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 307)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItem59.Text = "Seleccione el archivo de reporte"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(154, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.cbePostFilterCriteria
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(373, 23)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.cbePostGenerate
        Me.LayoutControlItem53.Location = New System.Drawing.Point(373, 236)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(366, 23)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.cbePostReview
        Me.LayoutControlItem54.Location = New System.Drawing.Point(373, 307)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'xgvGenerationResult
        '
        Me.xgvGenerationResult.Controls.Add(Me.GridControl1)
        Me.xgvGenerationResult.Name = "xgvGenerationResult"
        Me.xgvGenerationResult.PageVisible = False
        Me.xgvGenerationResult.Size = New System.Drawing.Size(776, 347)
        Me.xgvGenerationResult.Text = "Resultado de la generación"
        '
        'GridControl1
        '
        Me.GridControl1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(776, 347)
        Me.GridControl1.TabIndex = 0
        '
        'tbpPropertiesConnection
        '
        Me.tbpPropertiesConnection.Controls.Add(Me.lcPropertiesConnection)
        Me.tbpPropertiesConnection.Name = "tbpPropertiesConnection"
        Me.tbpPropertiesConnection.Size = New System.Drawing.Size(776, 347)
        Me.tbpPropertiesConnection.Text = "Propiedades y conexión"
        '
        'lcPropertiesConnection
        '
        Me.lcPropertiesConnection.Controls.Add(Me.btnPropertiesSaveConnection)
        Me.lcPropertiesConnection.Controls.Add(Me.CtrlSQLDatabaseConnectionXtraUserControl1)
        Me.lcPropertiesConnection.Controls.Add(Me.lcgDatabaseConnection)
        Me.lcPropertiesConnection.Controls.Add(Me.cbeDatabaseName)
        Me.lcPropertiesConnection.Controls.Add(Me.btnTestDatabaseConnection)
        Me.lcPropertiesConnection.Controls.Add(Me.cbeDatabaseServer)
        Me.lcPropertiesConnection.Controls.Add(Me.btnObtenerServidoresSQL)
        Me.lcPropertiesConnection.Controls.Add(Me.btnObteneraBasesdeDatos)
        Me.lcPropertiesConnection.Controls.Add(Me.btnUseThisDatabaseConnection)
        Me.lcPropertiesConnection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcPropertiesConnection.Location = New System.Drawing.Point(0, 0)
        Me.lcPropertiesConnection.Name = "lcPropertiesConnection"
        Me.lcPropertiesConnection.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(757, 259, 394, 350))
        Me.lcPropertiesConnection.OptionsView.UseDefaultDragAndDropRendering = False
        Me.lcPropertiesConnection.Root = Me.lcgConnectionMainGroup
        Me.lcPropertiesConnection.Size = New System.Drawing.Size(776, 347)
        Me.lcPropertiesConnection.TabIndex = 0
        Me.lcPropertiesConnection.Text = "lcPropertiesConnection"
        '
        'btnPropertiesSaveConnection
        '
        Me.btnPropertiesSaveConnection.Location = New System.Drawing.Point(662, 64)
        Me.btnPropertiesSaveConnection.Name = "btnPropertiesSaveConnection"
        Me.btnPropertiesSaveConnection.Size = New System.Drawing.Size(102, 22)
        Me.btnPropertiesSaveConnection.StyleController = Me.lcPropertiesConnection
        ToolTipTitleItem58.Text = "Guardar la conexión"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Guardar la conexión actual como la conexión principal de la aplicación."
        ToolTipTitleItem59.LeftIndent = 6
        ToolTipTitleItem59.Text = ""
        SuperToolTip10.Items.Add(ToolTipTitleItem58)
        SuperToolTip10.Items.Add(ToolTipItem49)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem49)
        SuperToolTip10.Items.Add(ToolTipTitleItem59)
        Me.btnPropertiesSaveConnection.SuperTip = SuperToolTip10
        Me.btnPropertiesSaveConnection.TabIndex = 25
        Me.btnPropertiesSaveConnection.Text = "Guardar"
        '
        'CtrlSQLDatabaseConnectionXtraUserControl1
        '
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CLS_DatabaseConnectionInfo1.Database = String.Empty
        CLS_DatabaseConnectionInfo1.DatabaseType = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo.eDatabaseType.SQLServer
        CLS_DatabaseConnectionInfo1.Id = 0
        CLS_DatabaseConnectionInfo1.Password = String.Empty
        CLS_DatabaseConnectionInfo1.ProgramName = String.Empty
        CLS_DatabaseConnectionInfo1.ProgramSectionName = String.Empty
        CLS_DatabaseConnectionInfo1.Server = String.Empty
        CLS_DatabaseConnectionInfo1.UserName = String.Empty
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.ConnectionInfo = CLS_DatabaseConnectionInfo1
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.Location = New System.Drawing.Point(12, 90)
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.Name = "CtrlSQLDatabaseConnectionXtraUserControl1"
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.ShowGeneralInfoGroup = False
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.Size = New System.Drawing.Size(752, 173)
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.StatusBar = Nothing
        Me.CtrlSQLDatabaseConnectionXtraUserControl1.TabIndex = 24
        '
        'lcgDatabaseConnection
        '
        Me.lcgDatabaseConnection.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lcgDatabaseConnection.Location = New System.Drawing.Point(12, 12)
        Me.lcgDatabaseConnection.Name = "lcgDatabaseConnection"
        Me.lcgDatabaseConnection.Size = New System.Drawing.Size(646, 65)
        Me.lcgDatabaseConnection.StyleController = Me.lcPropertiesConnection
        Me.lcgDatabaseConnection.TabIndex = 15
        Me.lcgDatabaseConnection.Text = resources.GetString("lcgDatabaseConnection.Text")
        '
        'cbeDatabaseName
        '
        Me.cbeDatabaseName.Location = New System.Drawing.Point(163, 311)
        Me.cbeDatabaseName.MenuManager = Me.RibbonControl
        Me.cbeDatabaseName.Name = "cbeDatabaseName"
        Me.cbeDatabaseName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDatabaseName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDatabaseName.Size = New System.Drawing.Size(146, 20)
        Me.cbeDatabaseName.StyleController = Me.lcPropertiesConnection
        Me.cbeDatabaseName.TabIndex = 13
        '
        'btnTestDatabaseConnection
        '
        Me.btnTestDatabaseConnection.Location = New System.Drawing.Point(313, 287)
        Me.btnTestDatabaseConnection.Name = "btnTestDatabaseConnection"
        Me.btnTestDatabaseConnection.Size = New System.Drawing.Size(90, 22)
        Me.btnTestDatabaseConnection.StyleController = Me.lcPropertiesConnection
        Me.btnTestDatabaseConnection.TabIndex = 12
        Me.btnTestDatabaseConnection.Text = "Probar"
        '
        'cbeDatabaseServer
        '
        Me.cbeDatabaseServer.Location = New System.Drawing.Point(135, 287)
        Me.cbeDatabaseServer.MenuManager = Me.RibbonControl
        Me.cbeDatabaseServer.Name = "cbeDatabaseServer"
        Me.cbeDatabaseServer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDatabaseServer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDatabaseServer.Size = New System.Drawing.Size(174, 20)
        Me.cbeDatabaseServer.StyleController = Me.lcPropertiesConnection
        ToolTipTitleItem60.Text = "Instancia"
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = "Seleccione el servidor de bases de datos."
        ToolTipTitleItem61.LeftIndent = 6
        ToolTipTitleItem61.Text = ""
        SuperToolTip11.Items.Add(ToolTipTitleItem60)
        SuperToolTip11.Items.Add(ToolTipItem50)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem50)
        SuperToolTip11.Items.Add(ToolTipTitleItem61)
        Me.cbeDatabaseServer.SuperTip = SuperToolTip11
        Me.cbeDatabaseServer.TabIndex = 11
        '
        'btnObtenerServidoresSQL
        '
        Me.btnObtenerServidoresSQL.Location = New System.Drawing.Point(662, 38)
        Me.btnObtenerServidoresSQL.Name = "btnObtenerServidoresSQL"
        Me.btnObtenerServidoresSQL.Size = New System.Drawing.Size(102, 22)
        Me.btnObtenerServidoresSQL.StyleController = Me.lcPropertiesConnection
        ToolTipTitleItem62.Text = "Obetener servidores SQL"
        ToolTipItem51.LeftIndent = 6
        ToolTipItem51.Text = "Haga clic para obtener la lista de servidores SQL-Server en la red"
        ToolTipTitleItem63.LeftIndent = 6
        ToolTipTitleItem63.Text = ""
        SuperToolTip12.Items.Add(ToolTipTitleItem62)
        SuperToolTip12.Items.Add(ToolTipItem51)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem51)
        SuperToolTip12.Items.Add(ToolTipTitleItem63)
        Me.btnObtenerServidoresSQL.SuperTip = SuperToolTip12
        Me.btnObtenerServidoresSQL.TabIndex = 5
        Me.btnObtenerServidoresSQL.Text = "Servidores"
        '
        'btnObteneraBasesdeDatos
        '
        Me.btnObteneraBasesdeDatos.Location = New System.Drawing.Point(313, 313)
        Me.btnObteneraBasesdeDatos.Name = "btnObteneraBasesdeDatos"
        Me.btnObteneraBasesdeDatos.Size = New System.Drawing.Size(90, 22)
        Me.btnObteneraBasesdeDatos.StyleController = Me.lcPropertiesConnection
        Me.btnObteneraBasesdeDatos.TabIndex = 14
        Me.btnObteneraBasesdeDatos.Text = "Probar"
        '
        'btnUseThisDatabaseConnection
        '
        Me.btnUseThisDatabaseConnection.Location = New System.Drawing.Point(662, 12)
        Me.btnUseThisDatabaseConnection.Name = "btnUseThisDatabaseConnection"
        Me.btnUseThisDatabaseConnection.Size = New System.Drawing.Size(102, 22)
        Me.btnUseThisDatabaseConnection.StyleController = Me.lcPropertiesConnection
        ToolTipTitleItem64.Text = "Probar conexión"
        ToolTipItem52.LeftIndent = 6
        ToolTipItem52.Text = "Haga clic para probar si puede conectar con el servidor"
        ToolTipTitleItem65.LeftIndent = 6
        ToolTipTitleItem65.Text = ""
        SuperToolTip13.Items.Add(ToolTipTitleItem64)
        SuperToolTip13.Items.Add(ToolTipItem52)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem52)
        SuperToolTip13.Items.Add(ToolTipTitleItem65)
        Me.btnUseThisDatabaseConnection.SuperTip = SuperToolTip13
        Me.btnUseThisDatabaseConnection.TabIndex = 6
        Me.btnUseThisDatabaseConnection.Text = "Probar conexión"
        '
        'lcgConnectionMainGroup
        '
        Me.lcgConnectionMainGroup.CustomizationFormText = "lcgConnectionMainGroup"
        Me.lcgConnectionMainGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgConnectionMainGroup.GroupBordersVisible = False
        Me.lcgConnectionMainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem2, Me.LayoutControlItem26, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem41, Me.SimpleSeparator7, Me.SimpleSeparator8, Me.xtpRenameFiles, Me.xtraPropertiesFileName, Me.xtraFullFileName, Me.lciMessageBarControl})
        Me.lcgConnectionMainGroup.Name = "lcgConnectionMainGroup"
        Me.lcgConnectionMainGroup.OptionsItemText.TextToControlDistance = 2
        Me.lcgConnectionMainGroup.Size = New System.Drawing.Size(776, 347)
        Me.lcgConnectionMainGroup.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.BackColor = System.Drawing.Color.LightGray
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseBackColor = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem2.CustomizationFormText = "Conexión a la base de datos"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 255)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(756, 20)
        Me.SimpleLabelItem2.Text = "Conexión a la base de datos"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(178, 16)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cbeDatabaseServer
        Me.LayoutControlItem26.CustomizationFormText = "Servidor:"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(301, 24)
        Me.LayoutControlItem26.Text = "Servidor:"
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(118, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btnTestDatabaseConnection
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(301, 275)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.cbeDatabaseName
        Me.LayoutControlItem32.CustomizationFormText = "Base de datos:"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 299)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(301, 28)
        Me.LayoutControlItem32.Text = "Base de datos:"
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(146, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.btnObteneraBasesdeDatos
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(301, 301)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.CtrlSQLDatabaseConnectionXtraUserControl1
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(756, 177)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(395, 301)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(361, 26)
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(395, 275)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(361, 26)
        '
        'xtpRenameFiles
        '
        Me.xtpRenameFiles.Control = Me.btnUseThisDatabaseConnection
        Me.xtpRenameFiles.CustomizationFormText = "xtpRenameFiles"
        Me.xtpRenameFiles.Location = New System.Drawing.Point(650, 0)
        Me.xtpRenameFiles.Name = "xtpRenameFiles"
        Me.xtpRenameFiles.Size = New System.Drawing.Size(106, 26)
        Me.xtpRenameFiles.TextSize = New System.Drawing.Size(0, 0)
        Me.xtpRenameFiles.TextVisible = False
        '
        'xtraPropertiesFileName
        '
        Me.xtraPropertiesFileName.Control = Me.lcgDatabaseConnection
        Me.xtraPropertiesFileName.CustomizationFormText = resources.GetString("xtraPropertiesFileName.CustomizationFormText")
        Me.xtraPropertiesFileName.Location = New System.Drawing.Point(0, 0)
        Me.xtraPropertiesFileName.MaxSize = New System.Drawing.Size(0, 69)
        Me.xtraPropertiesFileName.MinSize = New System.Drawing.Size(404, 69)
        Me.xtraPropertiesFileName.Name = "xtraPropertiesFileName"
        Me.xtraPropertiesFileName.Size = New System.Drawing.Size(650, 78)
        Me.xtraPropertiesFileName.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.xtraPropertiesFileName.Text = resources.GetString("xtraPropertiesFileName.Text")
        Me.xtraPropertiesFileName.TextSize = New System.Drawing.Size(0, 0)
        Me.xtraPropertiesFileName.TextVisible = False
        '
        'xtraFullFileName
        '
        Me.xtraFullFileName.Control = Me.btnObtenerServidoresSQL
        Me.xtraFullFileName.CustomizationFormText = "xtraFullFileName"
        Me.xtraFullFileName.Location = New System.Drawing.Point(650, 26)
        Me.xtraFullFileName.Name = "xtraFullFileName"
        Me.xtraFullFileName.Size = New System.Drawing.Size(106, 26)
        Me.xtraFullFileName.TextSize = New System.Drawing.Size(0, 0)
        Me.xtraFullFileName.TextVisible = False
        '
        'lciMessageBarControl
        '
        Me.lciMessageBarControl.Control = Me.btnPropertiesSaveConnection
        Me.lciMessageBarControl.CustomizationFormText = "lciMessageBarControl"
        Me.lciMessageBarControl.Location = New System.Drawing.Point(650, 52)
        Me.lciMessageBarControl.Name = "lciMessageBarControl"
        Me.lciMessageBarControl.Size = New System.Drawing.Size(106, 26)
        Me.lciMessageBarControl.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMessageBarControl.TextVisible = False
        '
        'grcgv_CFDsListado
        '
        Me.grcgv_CFDsListado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcgv_CFDsListado.Location = New System.Drawing.Point(0, 0)
        Me.grcgv_CFDsListado.Name = "grcgv_CFDsListado"
        Me.grcgv_CFDsListado.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(847, 402, 250, 350))
        Me.grcgv_CFDsListado.OptionsView.UseDefaultDragAndDropRendering = False
        Me.grcgv_CFDsListado.Root = Me.lcgGroup1
        Me.grcgv_CFDsListado.Size = New System.Drawing.Size(776, 346)
        Me.grcgv_CFDsListado.TabIndex = 0
        Me.grcgv_CFDsListado.Text = "grcgv_CFDsListado"
        '
        'lcgGroup1
        '
        Me.lcgGroup1.CustomizationFormText = "lcgGroup1"
        Me.lcgGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGroup1.GroupBordersVisible = False
        Me.lcgGroup1.Name = "lcgGroup1"
        Me.lcgGroup1.Size = New System.Drawing.Size(776, 346)
        Me.lcgGroup1.TextVisible = False
        '
        'xFEC640110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 536)
        Me.Name = "xFEC640110"
        Me.Text = "Generación de comprobantes"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcMain.ResumeLayout(False)
        Me.tbpCFDsToGenerate.ResumeLayout(False)
        CType(Me.grcCFDsToGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grcCFDsToGenerate.ResumeLayout(False)
        CType(Me.cbePostReview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePostGenerate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePostFilterCriteria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.neLimitToFacturas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLimitGeneration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeVersionFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePreReview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbpreGenerate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teSpacesCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teDecimalsCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeSpaces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceDecimals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceVersions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beSpecificReportFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teExportFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beExportFileSchemaPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beTemporalFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teGeneratedFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeAutomaticallySend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeSort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xgvGenerationResult.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPropertiesConnection.ResumeLayout(False)
        CType(Me.lcPropertiesConnection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcPropertiesConnection.ResumeLayout(False)
        CType(Me.cbeDatabaseName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeDatabaseServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgConnectionMainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtpRenameFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtraPropertiesFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtraFullFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMessageBarControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcgv_CFDsListado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents dxbiResetFilterCriteria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbcMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbpCFDsToGenerate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grcCFDsToGenerate As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cbePostReview As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbePostGenerate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbePostFilterCriteria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents neLimitToFacturas As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ceLimitGeneration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbeVersionFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbePreReview As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbpreGenerate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents seCopies As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seVersion As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents teSpacesCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDecimalsCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeSpaces As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceDecimals As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceVersions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents beSpecificReportFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teExportFilePath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents beExportFileSchemaPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beTemporalFilePath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teGeneratedFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeAutomaticallySend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceSort As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeSort As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator9 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator10 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xgvGenerationResult As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As System.Windows.Forms.DataGridView
    Friend WithEvents tbpPropertiesConnection As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcPropertiesConnection As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnPropertiesSaveConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CtrlSQLDatabaseConnectionXtraUserControl1 As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Friend WithEvents lcgDatabaseConnection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeDatabaseName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnTestDatabaseConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeDatabaseServer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnObtenerServidoresSQL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObteneraBasesdeDatos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUseThisDatabaseConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcgConnectionMainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator8 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents xtpRenameFiles As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xtraPropertiesFileName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xtraFullFileName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMessageBarControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grcgv_CFDsListado As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGroup1 As DevExpress.XtraLayout.LayoutControlGroup
End Class
