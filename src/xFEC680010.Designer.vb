<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC680010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC680010))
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
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lgeLargeIcon = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barFormType = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.barSave = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barExit = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.barFechaConfig = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barNumMesesConfig = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.barClosePortal = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkSoloNubeFactual = New DevExpress.XtraEditors.CheckEdit()
        Me.chkManejoExternoTXT = New DevExpress.XtraEditors.CheckEdit()
        Me.chkManejoExternoPDF = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTimeOut = New DevExpress.XtraEditors.TextEdit()
        Me.chkSegundoPAC = New DevExpress.XtraEditors.CheckEdit()
        Me.txtClaveCertificado = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtPathCertificadoPrivado = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgeLargeIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkSoloNubeFactual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkManejoExternoTXT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkManejoExternoPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSegundoPAC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveCertificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPathCertificadoPrivado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Version = ""
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "")
        '
        'lgeLargeIcon
        '
        Me.lgeLargeIcon.ImageSize = New System.Drawing.Size(32, 32)
        Me.lgeLargeIcon.ImageStream = CType(resources.GetObject("lgeLargeIcon.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.lgeLargeIcon.Images.SetKeyName(0, "")
        Me.lgeLargeIcon.Images.SetKeyName(1, "")
        Me.lgeLargeIcon.Images.SetKeyName(2, "")
        Me.lgeLargeIcon.Images.SetKeyName(3, "")
        Me.lgeLargeIcon.Images.SetKeyName(4, "")
        Me.lgeLargeIcon.Images.SetKeyName(5, "")
        Me.lgeLargeIcon.Images.SetKeyName(6, "")
        Me.lgeLargeIcon.Images.SetKeyName(7, "")
        Me.lgeLargeIcon.Images.SetKeyName(8, "")
        Me.lgeLargeIcon.Images.SetKeyName(9, "")
        Me.lgeLargeIcon.Images.SetKeyName(10, "")
        Me.lgeLargeIcon.Images.SetKeyName(11, "")
        Me.lgeLargeIcon.Images.SetKeyName(12, "")
        Me.lgeLargeIcon.Images.SetKeyName(13, "")
        Me.lgeLargeIcon.Images.SetKeyName(14, "")
        Me.lgeLargeIcon.Images.SetKeyName(15, "")
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.Bar4})
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1, Me.barFechaConfig, Me.barFormType, Me.barExit, Me.barNumMesesConfig, Me.BarEditItem1, Me.barClosePortal, Me.barSave})
        Me.BarManager.LargeImages = Me.lgeLargeIcon
        Me.BarManager.MainMenu = Me.Bar3
        Me.BarManager.MaxItemId = 27
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemComboBox1})
        '
        'Bar3
        '
        Me.Bar3.BarName = ""
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barFormType)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = ""
        '
        'barFormType
        '
        Me.barFormType.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barFormType.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.barFormType.Caption = ""
        Me.barFormType.Id = 2
        Me.barFormType.ItemAppearance.Normal.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barFormType.ItemAppearance.Normal.Options.UseFont = True
        Me.barFormType.Name = "barFormType"
        Me.barFormType.TextAlignment = System.Drawing.StringAlignment.Center
        Me.barFormType.Width = 32
        '
        'Bar4
        '
        Me.Bar4.BarName = ""
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 1
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barSave), New DevExpress.XtraBars.LinkPersistInfo(Me.barExit)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = ""
        '
        'barSave
        '
        Me.barSave.Caption = ""
        Me.barSave.Id = 26
        Me.barSave.LargeImageIndex = 1
        Me.barSave.Name = "barSave"
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.barSave.SuperTip = SuperToolTip1
        '
        'barExit
        '
        Me.barExit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barExit.Caption = ""
        Me.barExit.Id = 16
        Me.barExit.LargeImageIndex = 3
        Me.barExit.Name = "barExit"
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.barExit.SuperTip = SuperToolTip2
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(774, 87)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 544)
        Me.BarDockControl2.Size = New System.Drawing.Size(774, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 87)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 457)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(774, 87)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 457)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = ""
        Me.BarStaticItem1.Id = 0
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.LargeImageIndex = 0
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'barFechaConfig
        '
        Me.barFechaConfig.Caption = ""
        Me.barFechaConfig.Id = 1
        Me.barFechaConfig.LargeImageIndex = 0
        Me.barFechaConfig.Name = "barFechaConfig"
        '
        'barNumMesesConfig
        '
        Me.barNumMesesConfig.Caption = ""
        Me.barNumMesesConfig.Edit = Me.RepositoryItemSpinEdit1
        Me.barNumMesesConfig.Id = 21
        Me.barNumMesesConfig.Name = "barNumMesesConfig"
        Me.barNumMesesConfig.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.barNumMesesConfig.Width = 75
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = ""
        Me.BarEditItem1.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem1.Id = 22
        Me.BarEditItem1.Name = "BarEditItem1"
        Me.BarEditItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarEditItem1.Width = 100
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", ""})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'barClosePortal
        '
        Me.barClosePortal.Caption = ""
        Me.barClosePortal.Id = 23
        Me.barClosePortal.ImageIndex = 0
        Me.barClosePortal.Name = "barClosePortal"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkSoloNubeFactual)
        Me.LayoutControl1.Controls.Add(Me.chkManejoExternoTXT)
        Me.LayoutControl1.Controls.Add(Me.chkManejoExternoPDF)
        Me.LayoutControl1.Controls.Add(Me.txtTimeOut)
        Me.LayoutControl1.Controls.Add(Me.chkSegundoPAC)
        Me.LayoutControl1.Controls.Add(Me.txtClaveCertificado)
        Me.LayoutControl1.Controls.Add(Me.txtPathCertificadoPrivado)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(774, 430)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = ""
        '
        'chkSoloNubeFactual
        '
        Me.chkSoloNubeFactual.Location = New System.Drawing.Point(12, 153)
        Me.chkSoloNubeFactual.MenuManager = Me.BarManager
        Me.chkSoloNubeFactual.Name = "chkSoloNubeFactual"
        Me.chkSoloNubeFactual.Properties.Caption = ""
        Me.chkSoloNubeFactual.Size = New System.Drawing.Size(750, 19)
        Me.chkSoloNubeFactual.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.chkSoloNubeFactual.SuperTip = SuperToolTip3
        Me.chkSoloNubeFactual.TabIndex = 10
        '
        'chkManejoExternoTXT
        '
        Me.chkManejoExternoTXT.Location = New System.Drawing.Point(12, 130)
        Me.chkManejoExternoTXT.MenuManager = Me.BarManager
        Me.chkManejoExternoTXT.Name = "chkManejoExternoTXT"
        Me.chkManejoExternoTXT.Properties.Caption = ""
        Me.chkManejoExternoTXT.Size = New System.Drawing.Size(750, 19)
        Me.chkManejoExternoTXT.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ""
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.chkManejoExternoTXT.SuperTip = SuperToolTip4
        Me.chkManejoExternoTXT.TabIndex = 9
        '
        'chkManejoExternoPDF
        '
        Me.chkManejoExternoPDF.Location = New System.Drawing.Point(12, 107)
        Me.chkManejoExternoPDF.MenuManager = Me.BarManager
        Me.chkManejoExternoPDF.Name = "chkManejoExternoPDF"
        Me.chkManejoExternoPDF.Properties.Caption = ""
        Me.chkManejoExternoPDF.Size = New System.Drawing.Size(750, 19)
        Me.chkManejoExternoPDF.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = ""
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = ""
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.chkManejoExternoPDF.SuperTip = SuperToolTip5
        Me.chkManejoExternoPDF.TabIndex = 8
        '
        'txtTimeOut
        '
        Me.txtTimeOut.Location = New System.Drawing.Point(137, 83)
        Me.txtTimeOut.MenuManager = Me.BarManager
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.Properties.MaxLength = 500
        Me.txtTimeOut.Size = New System.Drawing.Size(625, 20)
        Me.txtTimeOut.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Text = ""
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ""
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.txtTimeOut.SuperTip = SuperToolTip6
        Me.txtTimeOut.TabIndex = 7
        '
        'chkSegundoPAC
        '
        Me.chkSegundoPAC.Location = New System.Drawing.Point(12, 60)
        Me.chkSegundoPAC.MenuManager = Me.BarManager
        Me.chkSegundoPAC.Name = "chkSegundoPAC"
        Me.chkSegundoPAC.Properties.Caption = ""
        Me.chkSegundoPAC.Size = New System.Drawing.Size(750, 19)
        Me.chkSegundoPAC.StyleController = Me.LayoutControl1
        ToolTipTitleItem13.Text = ""
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = ""
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.chkSegundoPAC.SuperTip = SuperToolTip7
        Me.chkSegundoPAC.TabIndex = 6
        '
        'txtClaveCertificado
        '
        Me.txtClaveCertificado.Location = New System.Drawing.Point(137, 36)
        Me.txtClaveCertificado.MenuManager = Me.BarManager
        Me.txtClaveCertificado.Name = "txtClaveCertificado"
        Me.txtClaveCertificado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtClaveCertificado.Properties.MaxLength = 300
        Me.txtClaveCertificado.Size = New System.Drawing.Size(625, 20)
        Me.txtClaveCertificado.StyleController = Me.LayoutControl1
        ToolTipTitleItem15.Text = ""
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = ""
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.txtClaveCertificado.SuperTip = SuperToolTip8
        Me.txtClaveCertificado.TabIndex = 5
        '
        'txtPathCertificadoPrivado
        '
        Me.txtPathCertificadoPrivado.Location = New System.Drawing.Point(137, 12)
        Me.txtPathCertificadoPrivado.MenuManager = Me.BarManager
        Me.txtPathCertificadoPrivado.Name = "txtPathCertificadoPrivado"
        Me.txtPathCertificadoPrivado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPathCertificadoPrivado.Properties.MaxLength = 300
        Me.txtPathCertificadoPrivado.Size = New System.Drawing.Size(625, 20)
        Me.txtPathCertificadoPrivado.StyleController = Me.LayoutControl1
        ToolTipTitleItem17.Text = ""
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = ""
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = ""
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.txtPathCertificadoPrivado.SuperTip = SuperToolTip9
        Me.txtPathCertificadoPrivado.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(774, 430)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem14.Control = Me.txtPathCertificadoPrivado
        Me.LayoutControlItem14.CustomizationFormText = ""
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem14.Text = ""
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem4.Control = Me.txtClaveCertificado
        Me.LayoutControlItem4.CustomizationFormText = ""
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem4.Text = ""
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkSegundoPAC
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(754, 23)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtTimeOut
        Me.LayoutControlItem8.CustomizationFormText = ""
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(754, 24)
        Me.LayoutControlItem8.Text = ""
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkManejoExternoPDF
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(754, 23)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkManejoExternoTXT
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(754, 23)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkSoloNubeFactual
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(754, 269)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = ""
        '
        'xFEC680010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "xFEC680010"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgeLargeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkSoloNubeFactual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkManejoExternoTXT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkManejoExternoPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSegundoPAC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveCertificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPathCertificadoPrivado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents lgeLargeIcon As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barFormType As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents barSave As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barExit As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barFechaConfig As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barNumMesesConfig As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents barClosePortal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtPathCertificadoPrivado As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtClaveCertificado As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSegundoPAC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTimeOut As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkManejoExternoPDF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkManejoExternoTXT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSoloNubeFactual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

End Class
