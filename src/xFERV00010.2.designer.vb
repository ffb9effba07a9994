Partial Class xFERV00010
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim BarInfo1 As DevExpress.XtraReports.UserDesigner.BarInfo = New DevExpress.XtraReports.UserDesigner.BarInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFERV00010))
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.XrDesignPanel1 = New DevExpress.XtraReports.UserDesigner.XRDesignPanel()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XrDesignBarManager1 = New DevExpress.XtraReports.UserDesigner.XRDesignBarManager(Me.components)
        Me.DesignBar2 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.SubFileMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.fileNewItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.fileCloseItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.fileOpenItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.fileSaveItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.fileSaveAsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.fileExitItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.closeReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.exitItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubEditMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.editUndoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editRedoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editCutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editCopyItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editPasteItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editSelectAllItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.editFindItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.listReportTabButtonsItem1 = New DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem()
        Me.SubToolbarsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ListToolbarsItem1 = New DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem()
        Me.ListDockPanelsItem = New DevExpress.XtraBars.BarSubItem()
        Me.listDockPanelsItem1 = New DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem()
        Me.formatMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.foreColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.backColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.fontMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.testCheckLayoutAction = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.testListHyperlinksAction = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.testChecksLayoutAction = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.justifyMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.viewZoomInItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.justifyCenterItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.justifyRightItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.windowNewTabItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubWindowsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.windowPreviousTabItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.dataSourcesItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.dataMembersItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.dataSubReportsListItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.windowNextTabItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.formatPageSettingsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.windowCloseTabItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubTestMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.windowReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.windowQueryItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.cutAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.copyAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubDataMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.pasteAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.formatWatermarkItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.hSpacingDecreaseItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.beginPropertyItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubWindowMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.vSpacingMakeEqualItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.afterPrintMenuItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.dataSubReportsListItem1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.dataCalcFieldsListItem1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubReportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.dataPreviewStyles1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.centerVerticallyItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SubFormatMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.reportUnbindAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.sendToBackItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.windowMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.insertReportHeaderFooterItem = New DevExpress.XtraReports.UserDesigner.CommandBarCheckItem()
        Me.insertPageInfoAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.insertLineAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.insertRichTextAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.MdiChildrenListMenuItem = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.DesignBar3 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.DesignBar4 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.listBarEditToolbars = New DevExpress.XtraBars.BarEditItem()
        Me.listBarForeColor = New DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox()
        Me.listBarEditForeColor = New DevExpress.XtraBars.BarEditItem()
        Me.designRepositoryItemComboBox1 = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.DesignBar5 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.DesignBar6 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.designBar1 = New DevExpress.XtraBars.Bar()
        Me.testCheckLayoutAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.barEditItem1 = New DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem()
        Me.designRepositoryItemComboBox2 = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.viewZoomInAction1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.XrDesignDockManager1 = New DevExpress.XtraReports.UserDesigner.XRDesignDockManager(Me.components)
        Me.dockManagerPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.fieldListDockPanel1 = New DevExpress.XtraReports.UserDesigner.FieldListDockPanel()
        Me.fieldListDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.reportExplorerDockPanel1 = New DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel()
        Me.reportExplorerDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.propertyGridDockPanel1 = New DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel()
        Me.propertyGridDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.toolBoxDockPanel1 = New DevExpress.XtraReports.UserDesigner.ToolBoxDockPanel()
        Me.toolBoxDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.groupAndSortDockPanel1 = New DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel()
        Me.groupAndSortDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.errorListDockPanel1 = New DevExpress.XtraReports.UserDesigner.ErrorListDockPanel()
        Me.errorListDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        CType(Me.XrDesignPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrDesignBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listBarForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.designRepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.designRepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrDesignDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockManagerPanel1.SuspendLayout()
        Me.panelContainer1.SuspendLayout()
        Me.fieldListDockPanel1.SuspendLayout()
        Me.reportExplorerDockPanel1.SuspendLayout()
        Me.propertyGridDockPanel1.SuspendLayout()
        Me.toolBoxDockPanel1.SuspendLayout()
        Me.panelContainer2.SuspendLayout()
        Me.groupAndSortDockPanel1.SuspendLayout()
        Me.errorListDockPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main Menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.Text = "Main Menu"
        '
        'XrDesignPanel1
        '
        Me.XrDesignPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XrDesignPanel1.Location = New System.Drawing.Point(192, 78)
        Me.XrDesignPanel1.Name = "XrDesignPanel1"
        Me.XrDesignPanel1.Size = New System.Drawing.Size(328, 208)
        Me.XrDesignPanel1.TabIndex = 4
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
        '
        'XrDesignBarManager1
        '
        BarInfo1.Bar = Me.Bar1
        BarInfo1.ToolboxType = DevExpress.XtraReports.UserDesigner.ToolboxType.Standard
        Me.XrDesignBarManager1.BarInfos.AddRange(New DevExpress.XtraReports.UserDesigner.BarInfo() {BarInfo1})
        Me.XrDesignBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.DesignBar2, Me.DesignBar3, Me.DesignBar4, Me.DesignBar5, Me.DesignBar6, Me.designBar1, Me.Bar1})
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.XrDesignBarManager1.DockManager = Me.XrDesignDockManager1
        Me.XrDesignBarManager1.FontNameBox = Me.listBarForeColor
        Me.XrDesignBarManager1.FontNameEdit = Me.listBarEditToolbars
        Me.XrDesignBarManager1.FontSizeBox = Me.designRepositoryItemComboBox1
        Me.XrDesignBarManager1.FontSizeEdit = Me.listBarEditForeColor
        Me.XrDesignBarManager1.Form = Me
        Me.XrDesignBarManager1.FormattingToolbar = Me.DesignBar4
        Me.XrDesignBarManager1.HintStaticItem = Me.barStaticItem1
        Me.XrDesignBarManager1.ImageStream = CType(resources.GetObject("XrDesignBarManager1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.XrDesignBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.listBarEditToolbars, Me.listBarEditForeColor, Me.testCheckLayoutAction, Me.testListHyperlinksAction, Me.testChecksLayoutAction, Me.foreColorItem, Me.backColorItem, Me.viewZoomInItem, Me.justifyCenterItem, Me.justifyRightItem, Me.windowNewTabItem, Me.windowCloseTabItem, Me.windowPreviousTabItem, Me.dataSourcesItem, Me.dataMembersItem, Me.dataSubReportsListItem, Me.windowNextTabItem, Me.formatPageSettingsItem, Me.windowReportItem, Me.windowQueryItem, Me.cutAction1, Me.copyAction1, Me.pasteAction1, Me.formatWatermarkItem, Me.hSpacingDecreaseItem, Me.beginPropertyItem, Me.vSpacingMakeEqualItem, Me.afterPrintMenuItem, Me.dataSubReportsListItem1, Me.dataCalcFieldsListItem1, Me.dataPreviewStyles1, Me.centerVerticallyItem, Me.reportUnbindAction1, Me.sendToBackItem, Me.fileNewItem, Me.fileOpenItem, Me.fileSaveItem, Me.editCutItem, Me.editCopyItem, Me.editPasteItem, Me.editUndoItem, Me.editRedoItem, Me.barStaticItem1, Me.SubFileMenuItem, Me.SubEditMenuItem, Me.SubViewMenuItem, Me.listReportTabButtonsItem1, Me.SubToolbarsMenuItem, Me.ListToolbarsItem1, Me.ListDockPanelsItem, Me.listDockPanelsItem1, Me.formatMenuItem, Me.fontMenuItem, Me.justifyMenuItem, Me.SubWindowsMenuItem, Me.SubTestMenuItem, Me.SubDataMenuItem, Me.SubWindowMenuItem, Me.SubReportMenuItem, Me.SubFormatMenuItem, Me.fileCloseItem, Me.fileSaveAsItem, Me.exitItem, Me.editSelectAllItem, Me.editFindItem, Me.fileExitItem, Me.windowMenuItem, Me.insertReportHeaderFooterItem, Me.insertPageInfoAction1, Me.insertLineAction1, Me.insertRichTextAction1, Me.MdiChildrenListMenuItem, Me.closeReportItem, Me.testCheckLayoutAction1, Me.barEditItem1, Me.viewZoomInAction1})
        Me.XrDesignBarManager1.LayoutToolbar = Me.DesignBar5
        Me.XrDesignBarManager1.MainMenu = Me.DesignBar2
        Me.XrDesignBarManager1.MaxItemId = 76
        Me.XrDesignBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.listBarForeColor, Me.designRepositoryItemComboBox1, Me.designRepositoryItemComboBox2})
        Me.XrDesignBarManager1.StatusBar = Me.DesignBar6
        Me.XrDesignBarManager1.Toolbar = Me.DesignBar3
        Me.XrDesignBarManager1.TransparentEditors = True
        Me.XrDesignBarManager1.Updates.AddRange(New String() {"Main Menu"})
        Me.XrDesignBarManager1.XRDesignPanel = Me.XrDesignPanel1
        Me.XrDesignBarManager1.ZoomItem = Me.barEditItem1
        '
        'DesignBar2
        '
        Me.DesignBar2.BarName = "Standard"
        Me.DesignBar2.DockCol = 0
        Me.DesignBar2.DockRow = 0
        Me.DesignBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SubFileMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubEditMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubViewMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.formatMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowMenuItem)})
        Me.DesignBar2.OptionsBar.MultiLine = True
        Me.DesignBar2.OptionsBar.UseWholeRow = True
        Me.DesignBar2.Text = "Standard"
        '
        'SubFileMenuItem
        '
        Me.SubFileMenuItem.Caption = "&File"
        Me.SubFileMenuItem.Id = 43
        Me.SubFileMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.fileNewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileCloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileOpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileSaveItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.fileSaveAsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileExitItem), New DevExpress.XtraBars.LinkPersistInfo(Me.closeReportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.exitItem, True)})
        Me.SubFileMenuItem.Name = "SubFileMenuItem"
        '
        'fileNewItem
        '
        Me.fileNewItem.Caption = "New"
        Me.fileNewItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        Me.fileNewItem.Hint = "New Report"
        Me.fileNewItem.Id = 34
        Me.fileNewItem.ImageIndex = 9
        Me.fileNewItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N)
        Me.fileNewItem.Name = "fileNewItem"
        '
        'fileCloseItem
        '
        Me.fileCloseItem.Caption = "Close"
        Me.fileCloseItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReportWizard
        Me.fileCloseItem.Glyph = CType(resources.GetObject("fileCloseItem.Glyph"), System.Drawing.Image)
        Me.fileCloseItem.Hint = "Close"
        Me.fileCloseItem.Id = 60
        Me.fileCloseItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W)
        Me.fileCloseItem.Name = "fileCloseItem"
        '
        'fileOpenItem
        '
        Me.fileOpenItem.Caption = "Open"
        Me.fileOpenItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.OpenFile
        Me.fileOpenItem.Hint = "Open Report"
        Me.fileOpenItem.Id = 35
        Me.fileOpenItem.ImageIndex = 10
        Me.fileOpenItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        Me.fileOpenItem.Name = "fileOpenItem"
        '
        'fileSaveItem
        '
        Me.fileSaveItem.Caption = "Save"
        Me.fileSaveItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        Me.fileSaveItem.Enabled = False
        Me.fileSaveItem.Hint = "Save"
        Me.fileSaveItem.Id = 36
        Me.fileSaveItem.ImageIndex = 11
        Me.fileSaveItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S)
        Me.fileSaveItem.Name = "fileSaveItem"
        '
        'fileSaveAsItem
        '
        Me.fileSaveAsItem.Caption = "Save As"
        Me.fileSaveAsItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        Me.fileSaveAsItem.Enabled = False
        Me.fileSaveAsItem.Hint = "Save As"
        Me.fileSaveAsItem.Id = 61
        Me.fileSaveAsItem.Name = "fileSaveAsItem"
        '
        'fileExitItem
        '
        Me.fileExitItem.Caption = "Exit"
        Me.fileExitItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveAll
        Me.fileExitItem.Enabled = False
        Me.fileExitItem.Hint = "Exit"
        Me.fileExitItem.Id = 65
        Me.fileExitItem.ImageIndex = 40
        Me.fileExitItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L)
        Me.fileExitItem.Name = "fileExitItem"
        '
        'closeReportItem
        '
        Me.closeReportItem.Caption = ""
        Me.closeReportItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Close
        Me.closeReportItem.Enabled = False
        Me.closeReportItem.Hint = ""
        Me.closeReportItem.Id = 72
        Me.closeReportItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4)
        Me.closeReportItem.Name = "closeReportItem"
        '
        'exitItem
        '
        Me.exitItem.Caption = ""
        Me.exitItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Exit
        Me.exitItem.Hint = ""
        Me.exitItem.Id = 62
        Me.exitItem.Name = "exitItem"
        '
        'SubEditMenuItem
        '
        Me.SubEditMenuItem.Caption = "&Edit"
        Me.SubEditMenuItem.Id = 44
        Me.SubEditMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.editUndoItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.editRedoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editCutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.editCopyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editPasteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editSelectAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editFindItem, True)})
        Me.SubEditMenuItem.Name = "SubEditMenuItem"
        '
        'editUndoItem
        '
        Me.editUndoItem.Caption = "Undo"
        Me.editUndoItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        Me.editUndoItem.Enabled = False
        Me.editUndoItem.Hint = "Undo"
        Me.editUndoItem.Id = 40
        Me.editUndoItem.ImageIndex = 15
        Me.editUndoItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z)
        Me.editUndoItem.Name = "editUndoItem"
        '
        'editRedoItem
        '
        Me.editRedoItem.Caption = "Redo"
        Me.editRedoItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        Me.editRedoItem.Enabled = False
        Me.editRedoItem.Hint = "Redo"
        Me.editRedoItem.Id = 41
        Me.editRedoItem.ImageIndex = 16
        Me.editRedoItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y)
        Me.editRedoItem.Name = "editRedoItem"
        '
        'editCutItem
        '
        Me.editCutItem.Caption = "Cut"
        Me.editCutItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Cut
        Me.editCutItem.Enabled = False
        Me.editCutItem.Hint = "Cut"
        Me.editCutItem.Id = 37
        Me.editCutItem.ImageIndex = 12
        Me.editCutItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X)
        Me.editCutItem.Name = "editCutItem"
        '
        'editCopyItem
        '
        Me.editCopyItem.Caption = "Copy"
        Me.editCopyItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Copy
        Me.editCopyItem.Enabled = False
        Me.editCopyItem.Hint = "Copy"
        Me.editCopyItem.Id = 38
        Me.editCopyItem.ImageIndex = 13
        Me.editCopyItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C)
        Me.editCopyItem.Name = "editCopyItem"
        '
        'editPasteItem
        '
        Me.editPasteItem.Caption = "Paste"
        Me.editPasteItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Paste
        Me.editPasteItem.Enabled = False
        Me.editPasteItem.Hint = "Paste"
        Me.editPasteItem.Id = 39
        Me.editPasteItem.ImageIndex = 14
        Me.editPasteItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V)
        Me.editPasteItem.Name = "editPasteItem"
        '
        'editSelectAllItem
        '
        Me.editSelectAllItem.Caption = "Select All"
        Me.editSelectAllItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Delete
        Me.editSelectAllItem.Enabled = False
        Me.editSelectAllItem.Hint = "Select All"
        Me.editSelectAllItem.Id = 63
        Me.editSelectAllItem.Name = "editSelectAllItem"
        '
        'editFindItem
        '
        Me.editFindItem.Caption = "Find"
        Me.editFindItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SelectAll
        Me.editFindItem.Enabled = False
        Me.editFindItem.Hint = "Find"
        Me.editFindItem.Id = 64
        Me.editFindItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A)
        Me.editFindItem.Name = "editFindItem"
        '
        'SubViewMenuItem
        '
        Me.SubViewMenuItem.Caption = "&View"
        Me.SubViewMenuItem.Id = 45
        Me.SubViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.listReportTabButtonsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SubToolbarsMenuItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ListDockPanelsItem, True)})
        Me.SubViewMenuItem.Name = "SubViewMenuItem"
        '
        'listReportTabButtonsItem1
        '
        Me.listReportTabButtonsItem1.Caption = ""
        Me.listReportTabButtonsItem1.Id = 46
        Me.listReportTabButtonsItem1.Name = "listReportTabButtonsItem1"
        '
        'SubToolbarsMenuItem
        '
        Me.SubToolbarsMenuItem.Caption = "Toolbars"
        Me.SubToolbarsMenuItem.Id = 47
        Me.SubToolbarsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ListToolbarsItem1)})
        Me.SubToolbarsMenuItem.Name = "SubToolbarsMenuItem"
        '
        'ListToolbarsItem1
        '
        Me.ListToolbarsItem1.Caption = "Toolbars"
        Me.ListToolbarsItem1.Id = 48
        Me.ListToolbarsItem1.Name = "ListToolbarsItem1"
        '
        'ListDockPanelsItem
        '
        Me.ListDockPanelsItem.Caption = ""
        Me.ListDockPanelsItem.Id = 49
        Me.ListDockPanelsItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.listDockPanelsItem1)})
        Me.ListDockPanelsItem.Name = "ListDockPanelsItem"
        '
        'listDockPanelsItem1
        '
        Me.listDockPanelsItem1.Caption = ""
        Me.listDockPanelsItem1.Id = 50
        Me.listDockPanelsItem1.Name = "listDockPanelsItem1"
        Me.listDockPanelsItem1.ShowCustomizationItem = False
        Me.listDockPanelsItem1.ShowDockPanels = True
        Me.listDockPanelsItem1.ShowToolbars = False
        '
        'formatMenuItem
        '
        Me.formatMenuItem.Caption = ""
        Me.formatMenuItem.Id = 51
        Me.formatMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.foreColorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.backColorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fontMenuItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.justifyMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubWindowsMenuItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SubTestMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubDataMenuItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SubWindowMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubReportMenuItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SubFormatMenuItem, True)})
        Me.formatMenuItem.Name = "formatMenuItem"
        '
        'foreColorItem
        '
        Me.foreColorItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.foreColorItem.Caption = ""
        Me.foreColorItem.CloseSubMenuOnClick = False
        Me.foreColorItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ForeColor
        Me.foreColorItem.Enabled = False
        Me.foreColorItem.Glyph = CType(resources.GetObject("foreColorItem.Glyph"), System.Drawing.Image)
        Me.foreColorItem.Hint = ""
        Me.foreColorItem.Id = 5
        Me.foreColorItem.Name = "foreColorItem"
        '
        'backColorItem
        '
        Me.backColorItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.backColorItem.Caption = ""
        Me.backColorItem.CloseSubMenuOnClick = False
        Me.backColorItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BackColor
        Me.backColorItem.Enabled = False
        Me.backColorItem.Glyph = CType(resources.GetObject("backColorItem.Glyph"), System.Drawing.Image)
        Me.backColorItem.Hint = ""
        Me.backColorItem.Id = 6
        Me.backColorItem.Name = "backColorItem"
        '
        'fontMenuItem
        '
        Me.fontMenuItem.Caption = ""
        Me.fontMenuItem.Id = 52
        Me.fontMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.testCheckLayoutAction, True), New DevExpress.XtraBars.LinkPersistInfo(Me.testListHyperlinksAction), New DevExpress.XtraBars.LinkPersistInfo(Me.testChecksLayoutAction)})
        Me.fontMenuItem.Name = "fontMenuItem"
        '
        'testCheckLayoutAction
        '
        Me.testCheckLayoutAction.Caption = "Check Overlapping"
        Me.testCheckLayoutAction.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontBold
        Me.testCheckLayoutAction.Enabled = False
        Me.testCheckLayoutAction.Hint = "Check Overlapping"
        Me.testCheckLayoutAction.Id = 2
        Me.testCheckLayoutAction.ImageIndex = 0
        Me.testCheckLayoutAction.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B)
        Me.testCheckLayoutAction.Name = "testCheckLayoutAction"
        '
        'testListHyperlinksAction
        '
        Me.testListHyperlinksAction.Caption = "List FieldTable"
        Me.testListHyperlinksAction.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontItalic
        Me.testListHyperlinksAction.Enabled = False
        Me.testListHyperlinksAction.Hint = "List FieldTable"
        Me.testListHyperlinksAction.Id = 3
        Me.testListHyperlinksAction.ImageIndex = 1
        Me.testListHyperlinksAction.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I)
        Me.testListHyperlinksAction.Name = "testListHyperlinksAction"
        '
        'testChecksLayoutAction
        '
        Me.testChecksLayoutAction.Caption = "Check &Grid"
        Me.testChecksLayoutAction.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontUnderline
        Me.testChecksLayoutAction.Enabled = False
        Me.testChecksLayoutAction.Hint = "Check Grid"
        Me.testChecksLayoutAction.Id = 4
        Me.testChecksLayoutAction.ImageIndex = 2
        Me.testChecksLayoutAction.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U)
        Me.testChecksLayoutAction.Name = "testChecksLayoutAction"
        '
        'justifyMenuItem
        '
        Me.justifyMenuItem.Caption = "New Tab"
        Me.justifyMenuItem.Id = 53
        Me.justifyMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.viewZoomInItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.justifyCenterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.justifyRightItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowNewTabItem)})
        Me.justifyMenuItem.Name = "justifyMenuItem"
        '
        'viewZoomInItem
        '
        Me.viewZoomInItem.Caption = "Zoom In"
        Me.viewZoomInItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyLeft
        Me.viewZoomInItem.Enabled = False
        Me.viewZoomInItem.Hint = "Zoom In"
        Me.viewZoomInItem.Id = 7
        Me.viewZoomInItem.ImageIndex = 5
        Me.viewZoomInItem.Name = "viewZoomInItem"
        '
        'justifyCenterItem
        '
        Me.justifyCenterItem.Caption = ""
        Me.justifyCenterItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyCenter
        Me.justifyCenterItem.Enabled = False
        Me.justifyCenterItem.Hint = ""
        Me.justifyCenterItem.Id = 8
        Me.justifyCenterItem.ImageIndex = 6
        Me.justifyCenterItem.Name = "justifyCenterItem"
        '
        'justifyRightItem
        '
        Me.justifyRightItem.Caption = "Members"
        Me.justifyRightItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyRight
        Me.justifyRightItem.Enabled = False
        Me.justifyRightItem.Hint = ""
        Me.justifyRightItem.Id = 9
        Me.justifyRightItem.ImageIndex = 7
        Me.justifyRightItem.Name = "justifyRightItem"
        '
        'windowNewTabItem
        '
        Me.windowNewTabItem.Caption = "New Tab"
        Me.windowNewTabItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyJustify
        Me.windowNewTabItem.Enabled = False
        Me.windowNewTabItem.Hint = ""
        Me.windowNewTabItem.Id = 10
        Me.windowNewTabItem.ImageIndex = 8
        Me.windowNewTabItem.Name = "windowNewTabItem"
        '
        'SubWindowsMenuItem
        '
        Me.SubWindowsMenuItem.Caption = "W&indow"
        Me.SubWindowsMenuItem.Id = 54
        Me.SubWindowsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.windowPreviousTabItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSourcesItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataMembersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSubReportsListItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.windowNextTabItem), New DevExpress.XtraBars.LinkPersistInfo(Me.formatPageSettingsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowCloseTabItem, True)})
        Me.SubWindowsMenuItem.Name = "SubWindowsMenuItem"
        '
        'windowPreviousTabItem
        '
        Me.windowPreviousTabItem.Caption = "Previous Tab"
        Me.windowPreviousTabItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignLeft
        Me.windowPreviousTabItem.Enabled = False
        Me.windowPreviousTabItem.Hint = ""
        Me.windowPreviousTabItem.Id = 12
        Me.windowPreviousTabItem.ImageIndex = 18
        Me.windowPreviousTabItem.Name = "windowPreviousTabItem"
        '
        'dataSourcesItem
        '
        Me.dataSourcesItem.Caption = "Data Sources"
        Me.dataSourcesItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignVerticalCenters
        Me.dataSourcesItem.Enabled = False
        Me.dataSourcesItem.Hint = ""
        Me.dataSourcesItem.Id = 13
        Me.dataSourcesItem.ImageIndex = 19
        Me.dataSourcesItem.Name = "dataSourcesItem"
        '
        'dataMembersItem
        '
        Me.dataMembersItem.Caption = "Members"
        Me.dataMembersItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignRight
        Me.dataMembersItem.Enabled = False
        Me.dataMembersItem.Hint = ""
        Me.dataMembersItem.Id = 14
        Me.dataMembersItem.ImageIndex = 20
        Me.dataMembersItem.Name = "dataMembersItem"
        '
        'dataSubReportsListItem
        '
        Me.dataSubReportsListItem.Caption = "Show DataSource Explorer"
        Me.dataSubReportsListItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignTop
        Me.dataSubReportsListItem.Enabled = False
        Me.dataSubReportsListItem.Hint = ""
        Me.dataSubReportsListItem.Id = 15
        Me.dataSubReportsListItem.ImageIndex = 21
        Me.dataSubReportsListItem.Name = "dataSubReportsListItem"
        '
        'windowNextTabItem
        '
        Me.windowNextTabItem.Caption = "Next Tab"
        Me.windowNextTabItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignHorizontalCenters
        Me.windowNextTabItem.Enabled = False
        Me.windowNextTabItem.Hint = ""
        Me.windowNextTabItem.Id = 16
        Me.windowNextTabItem.ImageIndex = 22
        Me.windowNextTabItem.Name = "windowNextTabItem"
        '
        'formatPageSettingsItem
        '
        Me.formatPageSettingsItem.Caption = "Page Settings"
        Me.formatPageSettingsItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignBottom
        Me.formatPageSettingsItem.Enabled = False
        Me.formatPageSettingsItem.Hint = ""
        Me.formatPageSettingsItem.Id = 17
        Me.formatPageSettingsItem.ImageIndex = 23
        Me.formatPageSettingsItem.Name = "formatPageSettingsItem"
        '
        'windowCloseTabItem
        '
        Me.windowCloseTabItem.Caption = "Close Tab"
        Me.windowCloseTabItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignToGrid
        Me.windowCloseTabItem.Enabled = False
        Me.windowCloseTabItem.Hint = ""
        Me.windowCloseTabItem.Id = 11
        Me.windowCloseTabItem.ImageIndex = 17
        Me.windowCloseTabItem.Name = "windowCloseTabItem"
        '
        'SubTestMenuItem
        '
        Me.SubTestMenuItem.Caption = "&Test"
        Me.SubTestMenuItem.Id = 55
        Me.SubTestMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.windowReportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.windowQueryItem), New DevExpress.XtraBars.LinkPersistInfo(Me.cutAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.copyAction1)})
        Me.SubTestMenuItem.Name = "SubTestMenuItem"
        '
        'windowReportItem
        '
        Me.windowReportItem.Caption = "Report"
        Me.windowReportItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlWidth
        Me.windowReportItem.Enabled = False
        Me.windowReportItem.Hint = ""
        Me.windowReportItem.Id = 18
        Me.windowReportItem.ImageIndex = 24
        Me.windowReportItem.Name = "windowReportItem"
        '
        'windowQueryItem
        '
        Me.windowQueryItem.Caption = "Query"
        Me.windowQueryItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToGrid
        Me.windowQueryItem.Enabled = False
        Me.windowQueryItem.Hint = ""
        Me.windowQueryItem.Id = 19
        Me.windowQueryItem.ImageIndex = 25
        Me.windowQueryItem.Name = "windowQueryItem"
        '
        'cutAction1
        '
        Me.cutAction1.Caption = "Cut"
        Me.cutAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlHeight
        Me.cutAction1.Enabled = False
        Me.cutAction1.Hint = "Cut"
        Me.cutAction1.Id = 20
        Me.cutAction1.ImageIndex = 26
        Me.cutAction1.Name = "cutAction1"
        '
        'copyAction1
        '
        Me.copyAction1.Caption = "Copy"
        Me.copyAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControl
        Me.copyAction1.Enabled = False
        Me.copyAction1.Hint = "Copy"
        Me.copyAction1.Id = 21
        Me.copyAction1.ImageIndex = 27
        Me.copyAction1.Name = "copyAction1"
        '
        'SubDataMenuItem
        '
        Me.SubDataMenuItem.Caption = "Data"
        Me.SubDataMenuItem.Id = 56
        Me.SubDataMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.pasteAction1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.formatWatermarkItem), New DevExpress.XtraBars.LinkPersistInfo(Me.hSpacingDecreaseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.beginPropertyItem)})
        Me.SubDataMenuItem.Name = "SubDataMenuItem"
        '
        'pasteAction1
        '
        Me.pasteAction1.Caption = "Paste"
        Me.pasteAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceMakeEqual
        Me.pasteAction1.Enabled = False
        Me.pasteAction1.Hint = "Paste"
        Me.pasteAction1.Id = 22
        Me.pasteAction1.ImageIndex = 28
        Me.pasteAction1.Name = "pasteAction1"
        '
        'formatWatermarkItem
        '
        Me.formatWatermarkItem.Caption = "Watermark"
        Me.formatWatermarkItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceIncrease
        Me.formatWatermarkItem.Enabled = False
        Me.formatWatermarkItem.Hint = ""
        Me.formatWatermarkItem.Id = 23
        Me.formatWatermarkItem.ImageIndex = 29
        Me.formatWatermarkItem.Name = "formatWatermarkItem"
        '
        'hSpacingDecreaseItem
        '
        Me.hSpacingDecreaseItem.Caption = "Subreports"
        Me.hSpacingDecreaseItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceDecrease
        Me.hSpacingDecreaseItem.Enabled = False
        Me.hSpacingDecreaseItem.Hint = ""
        Me.hSpacingDecreaseItem.Id = 24
        Me.hSpacingDecreaseItem.ImageIndex = 30
        Me.hSpacingDecreaseItem.Name = "hSpacingDecreaseItem"
        '
        'beginPropertyItem
        '
        Me.beginPropertyItem.Caption = "Prope&rtyName"
        Me.beginPropertyItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceConcatenate
        Me.beginPropertyItem.Enabled = False
        Me.beginPropertyItem.Hint = ""
        Me.beginPropertyItem.Id = 25
        Me.beginPropertyItem.ImageIndex = 31
        Me.beginPropertyItem.Name = "beginPropertyItem"
        '
        'SubWindowMenuItem
        '
        Me.SubWindowMenuItem.Caption = "Window"
        Me.SubWindowMenuItem.Id = 57
        Me.SubWindowMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.vSpacingMakeEqualItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.afterPrintMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSubReportsListItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.dataCalcFieldsListItem1)})
        Me.SubWindowMenuItem.Name = "SubWindowMenuItem"
        '
        'vSpacingMakeEqualItem
        '
        Me.vSpacingMakeEqualItem.Caption = "Paste"
        Me.vSpacingMakeEqualItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceMakeEqual
        Me.vSpacingMakeEqualItem.Enabled = False
        Me.vSpacingMakeEqualItem.Hint = "Paste"
        Me.vSpacingMakeEqualItem.Id = 26
        Me.vSpacingMakeEqualItem.ImageIndex = 32
        Me.vSpacingMakeEqualItem.Name = "vSpacingMakeEqualItem"
        '
        'afterPrintMenuItem
        '
        Me.afterPrintMenuItem.Caption = "Watermark"
        Me.afterPrintMenuItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceIncrease
        Me.afterPrintMenuItem.Enabled = False
        Me.afterPrintMenuItem.Hint = ""
        Me.afterPrintMenuItem.Id = 27
        Me.afterPrintMenuItem.ImageIndex = 33
        Me.afterPrintMenuItem.Name = "afterPrintMenuItem"
        '
        'dataSubReportsListItem1
        '
        Me.dataSubReportsListItem1.Caption = "Subreports"
        Me.dataSubReportsListItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceDecrease
        Me.dataSubReportsListItem1.Enabled = False
        Me.dataSubReportsListItem1.Hint = ""
        Me.dataSubReportsListItem1.Id = 28
        Me.dataSubReportsListItem1.ImageIndex = 34
        Me.dataSubReportsListItem1.Name = "dataSubReportsListItem1"
        '
        'dataCalcFieldsListItem1
        '
        Me.dataCalcFieldsListItem1.Caption = "Prope&rtyName"
        Me.dataCalcFieldsListItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceConcatenate
        Me.dataCalcFieldsListItem1.Enabled = False
        Me.dataCalcFieldsListItem1.Hint = ""
        Me.dataCalcFieldsListItem1.Id = 29
        Me.dataCalcFieldsListItem1.ImageIndex = 35
        Me.dataCalcFieldsListItem1.Name = "dataCalcFieldsListItem1"
        '
        'SubReportMenuItem
        '
        Me.SubReportMenuItem.Caption = "Re&port"
        Me.SubReportMenuItem.Id = 58
        Me.SubReportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.dataPreviewStyles1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.centerVerticallyItem)})
        Me.SubReportMenuItem.Name = "SubReportMenuItem"
        '
        'dataPreviewStyles1
        '
        Me.dataPreviewStyles1.Caption = "Preview Styles"
        Me.dataPreviewStyles1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterHorizontally
        Me.dataPreviewStyles1.Enabled = False
        Me.dataPreviewStyles1.Hint = ""
        Me.dataPreviewStyles1.Id = 30
        Me.dataPreviewStyles1.ImageIndex = 36
        Me.dataPreviewStyles1.Name = "dataPreviewStyles1"
        '
        'centerVerticallyItem
        '
        Me.centerVerticallyItem.Caption = ""
        Me.centerVerticallyItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterVertically
        Me.centerVerticallyItem.Enabled = False
        Me.centerVerticallyItem.Hint = ""
        Me.centerVerticallyItem.Id = 31
        Me.centerVerticallyItem.ImageIndex = 37
        Me.centerVerticallyItem.Name = "centerVerticallyItem"
        '
        'SubFormatMenuItem
        '
        Me.SubFormatMenuItem.Caption = "F&ormat"
        Me.SubFormatMenuItem.Id = 59
        Me.SubFormatMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.reportUnbindAction1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.sendToBackItem)})
        Me.SubFormatMenuItem.Name = "SubFormatMenuItem"
        '
        'reportUnbindAction1
        '
        Me.reportUnbindAction1.Caption = "FieldTable Action 1"
        Me.reportUnbindAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BringToFront
        Me.reportUnbindAction1.Enabled = False
        Me.reportUnbindAction1.Hint = "FieldTable Action 1"
        Me.reportUnbindAction1.Id = 32
        Me.reportUnbindAction1.ImageIndex = 38
        Me.reportUnbindAction1.Name = "reportUnbindAction1"
        '
        'sendToBackItem
        '
        Me.sendToBackItem.Caption = ""
        Me.sendToBackItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SendToBack
        Me.sendToBackItem.Enabled = False
        Me.sendToBackItem.Hint = ""
        Me.sendToBackItem.Id = 33
        Me.sendToBackItem.ImageIndex = 39
        Me.sendToBackItem.Name = "sendToBackItem"
        '
        'windowMenuItem
        '
        Me.windowMenuItem.Caption = ""
        Me.windowMenuItem.Id = 66
        Me.windowMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.insertReportHeaderFooterItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.insertPageInfoAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.insertLineAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.insertRichTextAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.MdiChildrenListMenuItem, True)})
        Me.windowMenuItem.Name = "windowMenuItem"
        '
        'insertReportHeaderFooterItem
        '
        Me.insertReportHeaderFooterItem.Caption = "Report Header/Footer"
        Me.insertReportHeaderFooterItem.Checked = True
        Me.insertReportHeaderFooterItem.CheckedCommand = DevExpress.XtraReports.UserDesigner.ReportCommand.ShowTabbedInterface
        Me.insertReportHeaderFooterItem.Enabled = False
        Me.insertReportHeaderFooterItem.Hint = ""
        Me.insertReportHeaderFooterItem.Id = 67
        Me.insertReportHeaderFooterItem.Name = "insertReportHeaderFooterItem"
        Me.insertReportHeaderFooterItem.UncheckedCommand = DevExpress.XtraReports.UserDesigner.ReportCommand.ShowWindowInterface
        '
        'insertPageInfoAction1
        '
        Me.insertPageInfoAction1.Caption = "Page Info"
        Me.insertPageInfoAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiCascade
        Me.insertPageInfoAction1.Enabled = False
        Me.insertPageInfoAction1.Hint = "Page Info"
        Me.insertPageInfoAction1.Id = 68
        Me.insertPageInfoAction1.ImageIndex = 41
        Me.insertPageInfoAction1.Name = "insertPageInfoAction1"
        '
        'insertLineAction1
        '
        Me.insertLineAction1.Caption = "Line"
        Me.insertLineAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiTileHorizontal
        Me.insertLineAction1.Enabled = False
        Me.insertLineAction1.Hint = "Line"
        Me.insertLineAction1.Id = 69
        Me.insertLineAction1.ImageIndex = 42
        Me.insertLineAction1.Name = "insertLineAction1"
        '
        'insertRichTextAction1
        '
        Me.insertRichTextAction1.Caption = "RichText"
        Me.insertRichTextAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiTileVertical
        Me.insertRichTextAction1.Enabled = False
        Me.insertRichTextAction1.Hint = "Rich Text"
        Me.insertRichTextAction1.Id = 70
        Me.insertRichTextAction1.ImageIndex = 43
        Me.insertRichTextAction1.Name = "insertRichTextAction1"
        '
        'MdiChildrenListMenuItem
        '
        Me.MdiChildrenListMenuItem.Caption = ""
        Me.MdiChildrenListMenuItem.Id = 71
        Me.MdiChildrenListMenuItem.Name = "MdiChildrenListMenuItem"
        '
        'DesignBar3
        '
        Me.DesignBar3.BarName = ""
        Me.DesignBar3.DockCol = 0
        Me.DesignBar3.DockRow = 1
        Me.DesignBar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.fileNewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileOpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileSaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.fileExitItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editCutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.editCopyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editPasteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.editUndoItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.editRedoItem)})
        Me.DesignBar3.Text = ""
        '
        'DesignBar4
        '
        Me.DesignBar4.BarName = "Formatting"
        Me.DesignBar4.DockCol = 1
        Me.DesignBar4.DockRow = 1
        Me.DesignBar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.listBarEditToolbars), New DevExpress.XtraBars.LinkPersistInfo(Me.listBarEditForeColor), New DevExpress.XtraBars.LinkPersistInfo(Me.testCheckLayoutAction), New DevExpress.XtraBars.LinkPersistInfo(Me.testListHyperlinksAction), New DevExpress.XtraBars.LinkPersistInfo(Me.testChecksLayoutAction), New DevExpress.XtraBars.LinkPersistInfo(Me.foreColorItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.backColorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.viewZoomInItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.justifyCenterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.justifyRightItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowNewTabItem)})
        Me.DesignBar4.Text = "Formatting"
        '
        'listBarEditToolbars
        '
        Me.listBarEditToolbars.Caption = "Font Name"
        Me.listBarEditToolbars.Edit = Me.listBarForeColor
        Me.listBarEditToolbars.Hint = "Font Name"
        Me.listBarEditToolbars.Id = 0
        Me.listBarEditToolbars.Name = "listBarEditToolbars"
        Me.listBarEditToolbars.Width = 120
        '
        'listBarForeColor
        '
        Me.listBarForeColor.AutoHeight = False
        Me.listBarForeColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.listBarForeColor.DropDownRows = 12
        Me.listBarForeColor.Name = "listBarForeColor"
        Me.listBarForeColor.UseParentBackground = True
        '
        'listBarEditForeColor
        '
        Me.listBarEditForeColor.Caption = "Font Size"
        Me.listBarEditForeColor.Edit = Me.designRepositoryItemComboBox1
        Me.listBarEditForeColor.Hint = "Font Size"
        Me.listBarEditForeColor.Id = 1
        Me.listBarEditForeColor.Name = "listBarEditForeColor"
        Me.listBarEditForeColor.Width = 55
        '
        'designRepositoryItemComboBox1
        '
        Me.designRepositoryItemComboBox1.AutoHeight = False
        Me.designRepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.designRepositoryItemComboBox1.Name = "designRepositoryItemComboBox1"
        Me.designRepositoryItemComboBox1.UseParentBackground = True
        '
        'DesignBar5
        '
        Me.DesignBar5.BarName = ""
        Me.DesignBar5.DockCol = 0
        Me.DesignBar5.DockRow = 2
        Me.DesignBar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.windowCloseTabItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowPreviousTabItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSourcesItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataMembersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSubReportsListItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.windowNextTabItem), New DevExpress.XtraBars.LinkPersistInfo(Me.formatPageSettingsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.windowReportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.windowQueryItem), New DevExpress.XtraBars.LinkPersistInfo(Me.cutAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.copyAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.pasteAction1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.formatWatermarkItem), New DevExpress.XtraBars.LinkPersistInfo(Me.hSpacingDecreaseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.beginPropertyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.vSpacingMakeEqualItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.afterPrintMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.dataSubReportsListItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.dataCalcFieldsListItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.dataPreviewStyles1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.centerVerticallyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.reportUnbindAction1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.sendToBackItem)})
        Me.DesignBar5.Text = ""
        '
        'DesignBar6
        '
        Me.DesignBar6.BarName = ""
        Me.DesignBar6.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.DesignBar6.DockCol = 0
        Me.DesignBar6.DockRow = 0
        Me.DesignBar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.DesignBar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barStaticItem1)})
        Me.DesignBar6.OptionsBar.AllowQuickCustomization = False
        Me.DesignBar6.OptionsBar.DrawDragBorder = False
        Me.DesignBar6.OptionsBar.UseWholeRow = True
        Me.DesignBar6.Text = ""
        '
        'barStaticItem1
        '
        Me.barStaticItem1.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.barStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.barStaticItem1.Id = 42
        Me.barStaticItem1.Name = "barStaticItem1"
        Me.barStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.barStaticItem1.Width = 32
        '
        'designBar1
        '
        Me.designBar1.BarName = "Zoom"
        Me.designBar1.DockCol = 1
        Me.designBar1.DockRow = 2
        Me.designBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.designBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.testCheckLayoutAction1), New DevExpress.XtraBars.LinkPersistInfo(Me.barEditItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.viewZoomInAction1)})
        Me.designBar1.Text = "Zoom"
        '
        'testCheckLayoutAction1
        '
        Me.testCheckLayoutAction1.Caption = "Zoom Out"
        Me.testCheckLayoutAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        Me.testCheckLayoutAction1.Enabled = False
        Me.testCheckLayoutAction1.Hint = "Zoom Out"
        Me.testCheckLayoutAction1.Id = 73
        Me.testCheckLayoutAction1.ImageIndex = 44
        Me.testCheckLayoutAction1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Subtract)
        Me.testCheckLayoutAction1.Name = "testCheckLayoutAction1"
        '
        'barEditItem1
        '
        Me.barEditItem1.Caption = "Zoom"
        Me.barEditItem1.Edit = Me.designRepositoryItemComboBox2
        Me.barEditItem1.Enabled = False
        Me.barEditItem1.Hint = "Zoom"
        Me.barEditItem1.Id = 74
        Me.barEditItem1.Name = "barEditItem1"
        Me.barEditItem1.Width = 70
        '
        'designRepositoryItemComboBox2
        '
        Me.designRepositoryItemComboBox2.AutoComplete = False
        Me.designRepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.designRepositoryItemComboBox2.Name = "designRepositoryItemComboBox2"
        Me.designRepositoryItemComboBox2.UseParentBackground = True
        '
        'viewZoomInAction1
        '
        Me.viewZoomInAction1.Caption = "Zoom In"
        Me.viewZoomInAction1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        Me.viewZoomInAction1.Enabled = False
        Me.viewZoomInAction1.Hint = "Zoom In"
        Me.viewZoomInAction1.Id = 75
        Me.viewZoomInAction1.ImageIndex = 45
        Me.viewZoomInAction1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Add)
        Me.viewZoomInAction1.Name = "viewZoomInAction1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(770, 78)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 446)
        Me.barDockControlBottom.Size = New System.Drawing.Size(770, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 78)
        Me.barDockControlLeft.Size = New System.Drawing.Size(27, 368)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(770, 78)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 368)
        '
        'XrDesignDockManager1
        '
        Me.XrDesignDockManager1.Form = Me
        Me.XrDesignDockManager1.ImageStream = CType(resources.GetObject("XrDesignDockManager1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.XrDesignDockManager1.MenuManager = Me.XrDesignBarManager1
        Me.XrDesignDockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dockManagerPanel1, Me.toolBoxDockPanel1, Me.panelContainer2})
        Me.XrDesignDockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip"})
        Me.XrDesignDockManager1.XRDesignPanel = Me.XrDesignPanel1
        '
        'dockManagerPanel1
        '
        Me.dockManagerPanel1.Controls.Add(Me.panelContainer1)
        Me.dockManagerPanel1.Controls.Add(Me.propertyGridDockPanel1)
        Me.dockManagerPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dockManagerPanel1.ID = New System.Guid("0ddc97d2-0d5d-41ac-b3af-47bb105b48c5")
        Me.dockManagerPanel1.Location = New System.Drawing.Point(520, 78)
        Me.dockManagerPanel1.Name = "dockManagerPanel1"
        Me.dockManagerPanel1.OriginalSize = New System.Drawing.Size(250, 200)
        Me.dockManagerPanel1.Size = New System.Drawing.Size(250, 368)
        Me.dockManagerPanel1.Text = "dockManagerPanel1"
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.fieldListDockPanel1
        Me.panelContainer1.Controls.Add(Me.reportExplorerDockPanel1)
        Me.panelContainer1.Controls.Add(Me.fieldListDockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer1.ID = New System.Guid("714e369d-2e40-4dd4-8581-9d37f8a92ed6")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(250, 573)
        Me.panelContainer1.Size = New System.Drawing.Size(250, 573)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'fieldListDockPanel1
        '
        Me.fieldListDockPanel1.Controls.Add(Me.fieldListDockPanel1_Container)
        Me.fieldListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.fieldListDockPanel1.ID = New System.Guid("0da1e240-2329-4fc4-945d-1769ae06aa36")
        Me.fieldListDockPanel1.ImageIndex = 0
        Me.fieldListDockPanel1.Location = New System.Drawing.Point(7, 29)
        Me.fieldListDockPanel1.Name = "fieldListDockPanel1"
        Me.fieldListDockPanel1.OriginalSize = New System.Drawing.Size(236, 510)
        Me.fieldListDockPanel1.Size = New System.Drawing.Size(236, 510)
        Me.fieldListDockPanel1.Text = "Field List"
        Me.fieldListDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'fieldListDockPanel1_Container
        '
        Me.fieldListDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.fieldListDockPanel1_Container.Name = "fieldListDockPanel1_Container"
        Me.fieldListDockPanel1_Container.Size = New System.Drawing.Size(236, 510)
        Me.fieldListDockPanel1_Container.TabIndex = 0
        '
        'reportExplorerDockPanel1
        '
        Me.reportExplorerDockPanel1.Controls.Add(Me.reportExplorerDockPanel1_Container)
        Me.reportExplorerDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.reportExplorerDockPanel1.ID = New System.Guid("3f1c2b7e-5a94-4d0e-9b6a-2c8e7d41f0a5")
        Me.reportExplorerDockPanel1.ImageIndex = 3
        Me.reportExplorerDockPanel1.Location = New System.Drawing.Point(7, 29)
        Me.reportExplorerDockPanel1.Name = "reportExplorerDockPanel1"
        Me.reportExplorerDockPanel1.OriginalSize = New System.Drawing.Size(236, 510)
        Me.reportExplorerDockPanel1.Size = New System.Drawing.Size(236, 510)
        Me.reportExplorerDockPanel1.Text = "Structure"
        Me.reportExplorerDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'reportExplorerDockPanel1_Container
        '
        Me.reportExplorerDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.reportExplorerDockPanel1_Container.Name = "reportExplorerDockPanel1_Container"
        Me.reportExplorerDockPanel1_Container.Size = New System.Drawing.Size(236, 510)
        Me.reportExplorerDockPanel1_Container.TabIndex = 0
        '
        'propertyGridDockPanel1
        '
        Me.propertyGridDockPanel1.Controls.Add(Me.propertyGridDockPanel1_Container)
        Me.propertyGridDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.propertyGridDockPanel1.ID = New System.Guid("89517f6b-2a75-44d6-b8c1-3cbd743b27d0")
        Me.propertyGridDockPanel1.ImageIndex = 2
        Me.propertyGridDockPanel1.Location = New System.Drawing.Point(0, 573)
        Me.propertyGridDockPanel1.Name = "propertyGridDockPanel1"
        Me.propertyGridDockPanel1.OriginalSize = New System.Drawing.Size(250, 0)
        Me.propertyGridDockPanel1.Size = New System.Drawing.Size(250, 0)
        Me.propertyGridDockPanel1.Text = "Properties"
        Me.propertyGridDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'propertyGridDockPanel1_Container
        '
        Me.propertyGridDockPanel1_Container.Location = New System.Drawing.Point(7, -205)
        Me.propertyGridDockPanel1_Container.Name = "propertyGridDockPanel1_Container"
        Me.propertyGridDockPanel1_Container.Size = New System.Drawing.Size(236, 0)
        Me.propertyGridDockPanel1_Container.TabIndex = 0
        '
        'toolBoxDockPanel1
        '
        Me.toolBoxDockPanel1.Controls.Add(Me.toolBoxDockPanel1_Container)
        Me.toolBoxDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.toolBoxDockPanel1.ID = New System.Guid("7d31fda0-d116-4d66-a6db-db60f869cb73")
        Me.toolBoxDockPanel1.ImageIndex = 4
        Me.toolBoxDockPanel1.Location = New System.Drawing.Point(27, 78)
        Me.toolBoxDockPanel1.Name = "toolBoxDockPanel1"
        Me.toolBoxDockPanel1.OriginalSize = New System.Drawing.Size(165, 200)
        Me.toolBoxDockPanel1.Size = New System.Drawing.Size(165, 368)
        Me.toolBoxDockPanel1.Text = "Toolbox"
        Me.toolBoxDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'toolBoxDockPanel1_Container
        '
        Me.toolBoxDockPanel1_Container.Location = New System.Drawing.Point(7, 29)
        Me.toolBoxDockPanel1_Container.Name = "toolBoxDockPanel1_Container"
        Me.toolBoxDockPanel1_Container.Size = New System.Drawing.Size(151, 332)
        Me.toolBoxDockPanel1_Container.TabIndex = 0
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.groupAndSortDockPanel1
        Me.panelContainer2.Controls.Add(Me.groupAndSortDockPanel1)
        Me.panelContainer2.Controls.Add(Me.errorListDockPanel1)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer2.ID = New System.Guid("48dd8841-75a8-48a3-b3d8-c4ba4ffed57c")
        Me.panelContainer2.Location = New System.Drawing.Point(192, 286)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.OriginalSize = New System.Drawing.Size(200, 160)
        Me.panelContainer2.Size = New System.Drawing.Size(328, 160)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'groupAndSortDockPanel1
        '
        Me.groupAndSortDockPanel1.Controls.Add(Me.groupAndSortDockPanel1_Container)
        Me.groupAndSortDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.groupAndSortDockPanel1.ID = New System.Guid("e1276435-bfaf-4d9b-8ef4-c561330952a7")
        Me.groupAndSortDockPanel1.ImageIndex = 1
        Me.groupAndSortDockPanel1.Location = New System.Drawing.Point(7, 29)
        Me.groupAndSortDockPanel1.Name = "groupAndSortDockPanel1"
        Me.groupAndSortDockPanel1.OriginalSize = New System.Drawing.Size(314, 97)
        Me.groupAndSortDockPanel1.Size = New System.Drawing.Size(314, 97)
        Me.groupAndSortDockPanel1.Text = "Group and Sort"
        Me.groupAndSortDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'groupAndSortDockPanel1_Container
        '
        Me.groupAndSortDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.groupAndSortDockPanel1_Container.Name = "groupAndSortDockPanel1_Container"
        Me.groupAndSortDockPanel1_Container.Size = New System.Drawing.Size(314, 97)
        Me.groupAndSortDockPanel1_Container.TabIndex = 0
        '
        'errorListDockPanel1
        '
        Me.errorListDockPanel1.Controls.Add(Me.errorListDockPanel1_Container)
        Me.errorListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.errorListDockPanel1.ID = New System.Guid("236fd942-e3e9-4d1d-97fd-505a487705eb")
        Me.errorListDockPanel1.ImageIndex = 5
        Me.errorListDockPanel1.Location = New System.Drawing.Point(7, 29)
        Me.errorListDockPanel1.Name = "errorListDockPanel1"
        Me.errorListDockPanel1.OriginalSize = New System.Drawing.Size(314, 97)
        Me.errorListDockPanel1.Size = New System.Drawing.Size(314, 97)
        Me.errorListDockPanel1.Text = "Error List"
        Me.errorListDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'errorListDockPanel1_Container
        '
        Me.errorListDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.errorListDockPanel1_Container.Name = "errorListDockPanel1_Container"
        Me.errorListDockPanel1_Container.Size = New System.Drawing.Size(314, 97)
        Me.errorListDockPanel1_Container.TabIndex = 0
        '
        'xFERV00010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 471)
        Me.Controls.Add(Me.XrDesignPanel1)
        Me.Controls.Add(Me.panelContainer2)
        Me.Controls.Add(Me.toolBoxDockPanel1)
        Me.Controls.Add(Me.dockManagerPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "xFERV00010"
        Me.Text = "xFERV00010"
        CType(Me.XrDesignPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listBarForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.designRepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.designRepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockManagerPanel1.ResumeLayout(False)
        Me.panelContainer1.ResumeLayout(False)
        Me.fieldListDockPanel1.ResumeLayout(False)
        Me.reportExplorerDockPanel1.ResumeLayout(False)
        Me.propertyGridDockPanel1.ResumeLayout(False)
        Me.toolBoxDockPanel1.ResumeLayout(False)
        Me.panelContainer2.ResumeLayout(False)
        Me.groupAndSortDockPanel1.ResumeLayout(False)
        Me.errorListDockPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SubFileMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents fileNewItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents fileCloseItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents fileOpenItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents fileSaveItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents fileSaveAsItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents fileExitItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents closeReportItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents exitItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubEditMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents editUndoItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editRedoItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editCutItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editCopyItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editPasteItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editSelectAllItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents editFindItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents listReportTabButtonsItem1 As DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem
    Friend WithEvents SubToolbarsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ListToolbarsItem1 As DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem
    Friend WithEvents ListDockPanelsItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents listDockPanelsItem1 As DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem
    Friend WithEvents formatMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents foreColorItem As DevExpress.XtraReports.UserDesigner.CommandColorBarItem
    Friend WithEvents backColorItem As DevExpress.XtraReports.UserDesigner.CommandColorBarItem
    Friend WithEvents fontMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents testCheckLayoutAction As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents testListHyperlinksAction As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents testChecksLayoutAction As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents justifyMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents viewZoomInItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents justifyCenterItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents justifyRightItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents windowNewTabItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubWindowsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents windowPreviousTabItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents dataSourcesItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents dataMembersItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents dataSubReportsListItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents windowNextTabItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents formatPageSettingsItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents windowCloseTabItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubTestMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents windowReportItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents windowQueryItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents cutAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents copyAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubDataMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents pasteAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents formatWatermarkItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents hSpacingDecreaseItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents beginPropertyItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubWindowMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents vSpacingMakeEqualItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents afterPrintMenuItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents dataSubReportsListItem1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents dataCalcFieldsListItem1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubReportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents dataPreviewStyles1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents centerVerticallyItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents SubFormatMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents reportUnbindAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents sendToBackItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents windowMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents insertReportHeaderFooterItem As DevExpress.XtraReports.UserDesigner.CommandBarCheckItem
    Friend WithEvents insertPageInfoAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents insertLineAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents insertRichTextAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents MdiChildrenListMenuItem As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents listBarEditToolbars As DevExpress.XtraBars.BarEditItem
    Friend WithEvents listBarForeColor As DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox
    Friend WithEvents listBarEditForeColor As DevExpress.XtraBars.BarEditItem
    Friend WithEvents DesignBar6 As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents testCheckLayoutAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents viewZoomInAction1 As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockManagerPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents fieldListDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents reportExplorerDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents propertyGridDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents toolBoxDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents panelContainer2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents groupAndSortDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents errorListDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
End Class
