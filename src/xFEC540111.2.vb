' Builds the layout of a ribbon form that shows records in a master-detail grid, with a filter
' strip above it and command buttons on one ribbon page. InitializeComponent first creates the
' main grid, the detail grid, the repository editors, the filter panel and the ribbon groups, all
' between matching BeginInit/EndInit and SuspendLayout/ResumeLayout calls. A second block then
' creates another set of grids, editors and ribbon buttons. It places them in the same
' FilterPanel, ClientPanel and ribbon groups. Layout is applied only once, when the closing
' ResumeLayout and PerformLayout calls run.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.MINETRA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports LORVAVEX.MINETRA.WinForms
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.XtraSplashScreen

Partial Public Class xFEC540111
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Used as the level template of MainGridControl's single GridLevelNode, so each main row
    ''' expands into this view. Column 8 is shown first (VisibleIndex 0); columns 1, 2 and 6 have no
    ''' VisibleIndex and stay hidden.
    ''' </summary>
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Check editor with a numeric check style and a custom checked image, used only by
    ''' DetailColumn11. It is registered in MainGridControl.RepositoryItems so the detail view can
    ''' resolve it.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MainGridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Column auto-width is off and the footer is on. Columns 12, 13, 14 and 26 carry Sum totals in
    ''' both the footer and group rows, while column 4 shows a Count in the footer.
    ''' </summary>
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Has no VisibleIndex, so it stays hidden but can still be bound.
    ''' </summary>
    Friend WithEvents MainColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The visible first column. Unlike most main columns, it keeps editing at the default setting.
    ''' </summary>
    Friend WithEvents MainColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MainColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Shared by MainColumn16, 26 and 28, so changing this editor changes all three columns.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MainColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Columns 20 to 25 have no VisibleIndex and stay hidden.
    ''' </summary>
    Friend WithEvents MainColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Supplies its own checked, grayed and unchecked images, which only MainColumn30 uses.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MainColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Holds 32x32 images keyed 0 to 30. Ribbon buttons pick their icon by LargeImageIndex into
    ''' this list, so reordering it changes the icons.
    ''' </summary>
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' Hidden control with a range of 0 to 100, placed over the grid area.
    ''' </summary>
    Friend WithEvents ProgressControl As XtraProgressControl
    Friend WithEvents FilterPanel As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Hides its text editor, so a value can only come from its seven list items, the first of
    ''' which is String.Empty.
    ''' </summary>
    Friend WithEvents FilterComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Integer value starting at 2000, bounded to 2000 to 2100, and read-only as designed.
    ''' </summary>
    Friend WithEvents YearSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents YearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainRibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Ribbon Ids must be unique. Buttons 1 to 3 use Ids 34 to 36, below RibbonControl.MaxItemId of
    ''' 37.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Buttons 4, 6, 10 and 11 have Visibility Never but remain registered in RibbonControl.Items.
    ''' </summary>
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Docked Fill in the same ClientPanel as MainGridControl and brought to front, so it is drawn
    ''' over that grid.
    ''' </summary>
    Friend WithEvents grdFacturasEmitidas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvFacturasEmitidas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ViewInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Placed at fixed positions from x 360 to x 1000 in FilterPanel, to the right of the first
    ''' filter controls, which end at x 343.
    ''' </summary>
    Friend WithEvents nscGeneralYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents sedFolio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboMesBusqueda As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCntbCancelar As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Docked Bottom with a height of 120, under the filled grid area.
    ''' </summary>
    Friend WithEvents grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Grid1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cbPeriodicidad As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BtnRefreshFacts As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Added to RibbonControl.Items and linked into RibbonPageGroup2 after buttons 7 to 9. No Id is
    ''' set for them in this code.
    ''' </summary>
    Friend WithEvents btn520_Send2Guardata As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn520_PrintPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn520_ExportWord As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn520_AcknowledgmentSAT22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn520_GenerateMultipleOperationsCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn520_Acknowledgements As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Linked into RibbonPageGroup1 after BarButtonItem1 to 6.
    ''' </summary>
    Friend WithEvents barExportarXMLAImpresiones As DevExpress.XtraBars.BarButtonItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC540111))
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
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MainGridControl = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MainColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MainColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MainColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ProgressControl = New XtraProgressControl()
        Me.FilterPanel = New DevExpress.XtraEditors.PanelControl()
        Me.FilterComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.YearSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.YearLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainRibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterPanel.SuspendLayout()
        CType(Me.FilterComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem4, Me.BarButtonItem8, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem9, Me.BarButtonItem13, Me.BarButtonItem10, Me.BarButtonItem7, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 37
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.MainRibbonPage})
        Me.RibbonControl.Size = New System.Drawing.Size(1360, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ProgressControl)
        Me.ClientPanel.Controls.Add(Me.MainGridControl)
        Me.ClientPanel.Controls.Add(Me.FilterPanel)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1360, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject(""), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "")
        '
        'DetailGridView
        '
        Me.DetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DetailColumn1, Me.DetailColumn2, Me.DetailColumn3, Me.DetailColumn4, Me.DetailColumn5, Me.DetailColumn6, Me.DetailColumn7, Me.DetailColumn8, Me.DetailColumn9, Me.DetailColumn10, Me.DetailColumn11})
        Me.DetailGridView.GridControl = Me.MainGridControl
        Me.DetailGridView.Name = ""
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'DetailColumn1
        '
        Me.DetailColumn1.Caption = ""
        Me.DetailColumn1.FieldName = ""
        Me.DetailColumn1.Name = ""
        Me.DetailColumn1.Width = 300
        '
        'DetailColumn2
        '
        Me.DetailColumn2.Caption = ""
        Me.DetailColumn2.FieldName = ""
        Me.DetailColumn2.Name = ""
        '
        'DetailColumn3
        '
        Me.DetailColumn3.Caption = ""
        Me.DetailColumn3.FieldName = ""
        Me.DetailColumn3.Name = ""
        Me.DetailColumn3.OptionsColumn.AllowEdit = False
        Me.DetailColumn3.OptionsColumn.ReadOnly = True
        Me.DetailColumn3.Visible = True
        Me.DetailColumn3.VisibleIndex = 1
        Me.DetailColumn3.Width = 158
        '
        'DetailColumn4
        '
        Me.DetailColumn4.Caption = ""
        Me.DetailColumn4.DisplayFormat.FormatString = ""
        Me.DetailColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailColumn4.FieldName = ""
        Me.DetailColumn4.Name = ""
        Me.DetailColumn4.OptionsColumn.AllowEdit = False
        Me.DetailColumn4.OptionsColumn.ReadOnly = True
        Me.DetailColumn4.Visible = True
        Me.DetailColumn4.VisibleIndex = 2
        Me.DetailColumn4.Width = 144
        '
        'DetailColumn5
        '
        Me.DetailColumn5.Caption = ""
        Me.DetailColumn5.FieldName = ""
        Me.DetailColumn5.Name = ""
        Me.DetailColumn5.OptionsColumn.AllowEdit = False
        Me.DetailColumn5.OptionsColumn.AllowFocus = False
        Me.DetailColumn5.OptionsColumn.ReadOnly = True
        Me.DetailColumn5.Visible = True
        Me.DetailColumn5.VisibleIndex = 3
        Me.DetailColumn5.Width = 126
        '
        'DetailColumn6
        '
        Me.DetailColumn6.Caption = ""
        Me.DetailColumn6.FieldName = ""
        Me.DetailColumn6.Name = ""
        '
        'DetailColumn7
        '
        Me.DetailColumn7.Caption = ""
        Me.DetailColumn7.FieldName = ""
        Me.DetailColumn7.Name = ""
        Me.DetailColumn7.OptionsColumn.AllowEdit = False
        Me.DetailColumn7.OptionsColumn.AllowFocus = False
        Me.DetailColumn7.OptionsColumn.ReadOnly = True
        Me.DetailColumn7.Visible = True
        Me.DetailColumn7.VisibleIndex = 4
        Me.DetailColumn7.Width = 120
        '
        'DetailColumn8
        '
        Me.DetailColumn8.Caption = ""
        Me.DetailColumn8.FieldName = ""
        Me.DetailColumn8.Name = ""
        Me.DetailColumn8.OptionsColumn.AllowEdit = False
        Me.DetailColumn8.OptionsColumn.ReadOnly = True
        Me.DetailColumn8.Visible = True
        Me.DetailColumn8.VisibleIndex = 0
        Me.DetailColumn8.Width = 336
        '
        'DetailColumn9
        '
        Me.DetailColumn9.Caption = ""
        Me.DetailColumn9.FieldName = ""
        Me.DetailColumn9.Name = ""
        Me.DetailColumn9.OptionsColumn.AllowEdit = False
        Me.DetailColumn9.Visible = True
        Me.DetailColumn9.VisibleIndex = 5
        Me.DetailColumn9.Width = 133
        '
        'DetailColumn10
        '
        Me.DetailColumn10.Caption = ""
        Me.DetailColumn10.FieldName = ""
        Me.DetailColumn10.Name = ""
        Me.DetailColumn10.OptionsColumn.AllowEdit = False
        Me.DetailColumn10.Visible = True
        Me.DetailColumn10.VisibleIndex = 6
        Me.DetailColumn10.Width = 175
        '
        'DetailColumn11
        '
        Me.DetailColumn11.Caption = ""
        Me.DetailColumn11.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.DetailColumn11.FieldName = ""
        Me.DetailColumn11.Name = ""
        Me.DetailColumn11.OptionsColumn.AllowEdit = False
        Me.DetailColumn11.OptionsColumn.ReadOnly = True
        Me.DetailColumn11.Visible = True
        Me.DetailColumn11.VisibleIndex = 7
        Me.DetailColumn11.Width = 150
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = My.Resources.CheckedImage
        Me.RepositoryItemCheckEdit1.Name = ""
        '
        'MainGridControl
        '
        Me.MainGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.DetailGridView
        GridLevelNode1.RelationName = ""
        Me.MainGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.MainGridControl.Location = New System.Drawing.Point(0, 27)
        Me.MainGridControl.MainView = Me.MainGridView
        Me.MainGridControl.Name = ""
        Me.MainGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit1})
        Me.MainGridControl.Size = New System.Drawing.Size(1360, 391)
        Me.MainGridControl.TabIndex = 9
        Me.MainGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView, Me.DetailGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MainColumn1, Me.MainColumn2, Me.MainColumn3, Me.MainColumn4, Me.MainColumn5, Me.MainColumn6, Me.MainColumn7, Me.MainColumn8, Me.MainColumn9, Me.MainColumn10, Me.MainColumn11, Me.MainColumn12, Me.MainColumn13, Me.MainColumn14, Me.MainColumn15, Me.MainColumn16, Me.MainColumn17, Me.MainColumn18, Me.MainColumn19, Me.MainColumn20, Me.MainColumn21, Me.MainColumn22, Me.MainColumn23, Me.MainColumn24, Me.MainColumn25, Me.MainColumn26, Me.MainColumn27, Me.MainColumn28, Me.MainColumn29, Me.MainColumn30, Me.MainColumn31, Me.MainColumn32, Me.MainColumn33})
        Me.MainGridView.CustomizationFormBounds = New System.Drawing.Rectangle(607, 480, 216, 183)
        Me.MainGridView.GridControl = Me.MainGridControl
        Me.MainGridView.GroupPanelText = ""
        Me.MainGridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.MainColumn12, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.MainColumn13, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.MainColumn14, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.MainColumn26, String.Empty)})
        Me.MainGridView.Name = ""
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.ShowFooter = True
        '
        'MainColumn1
        '
        Me.MainColumn1.Caption = ""
        Me.MainColumn1.FieldName = ""
        Me.MainColumn1.Name = ""
        Me.MainColumn1.OptionsColumn.AllowEdit = False
        '
        'MainColumn2
        '
        Me.MainColumn2.Caption = ""
        Me.MainColumn2.FieldName = ""
        Me.MainColumn2.Name = ""
        Me.MainColumn2.OptionsColumn.AllowEdit = False
        Me.MainColumn2.Visible = True
        Me.MainColumn2.VisibleIndex = 1
        '
        'MainColumn3
        '
        Me.MainColumn3.Caption = ""
        Me.MainColumn3.FieldName = ""
        Me.MainColumn3.Name = ""
        Me.MainColumn3.OptionsColumn.AllowEdit = False
        Me.MainColumn3.Visible = True
        Me.MainColumn3.VisibleIndex = 2
        '
        'MainColumn4
        '
        Me.MainColumn4.Caption = ""
        Me.MainColumn4.FieldName = ""
        Me.MainColumn4.Name = ""
        Me.MainColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "", "")})
        Me.MainColumn4.Visible = True
        Me.MainColumn4.VisibleIndex = 0
        '
        'MainColumn5
        '
        Me.MainColumn5.Caption = ""
        Me.MainColumn5.FieldName = ""
        Me.MainColumn5.Name = ""
        Me.MainColumn5.OptionsColumn.AllowEdit = False
        Me.MainColumn5.OptionsColumn.ReadOnly = True
        Me.MainColumn5.Visible = True
        Me.MainColumn5.VisibleIndex = 3
        '
        'MainColumn6
        '
        Me.MainColumn6.Caption = ""
        Me.MainColumn6.FieldName = ""
        Me.MainColumn6.Name = ""
        Me.MainColumn6.OptionsColumn.AllowEdit = False
        Me.MainColumn6.OptionsColumn.ReadOnly = True
        Me.MainColumn6.Visible = True
        Me.MainColumn6.VisibleIndex = 4
        '
        'MainColumn7
        '
        Me.MainColumn7.Caption = ""
        Me.MainColumn7.FieldName = ""
        Me.MainColumn7.Name = ""
        Me.MainColumn7.OptionsColumn.AllowEdit = False
        Me.MainColumn7.OptionsColumn.AllowFocus = False
        Me.MainColumn7.OptionsColumn.ReadOnly = True
        Me.MainColumn7.Visible = True
        Me.MainColumn7.VisibleIndex = 5
        '
        'MainColumn8
        '
        Me.MainColumn8.Caption = ""
        Me.MainColumn8.DisplayFormat.FormatString = ""
        Me.MainColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MainColumn8.FieldName = ""
        Me.MainColumn8.Name = ""
        Me.MainColumn8.OptionsColumn.AllowEdit = False
        Me.MainColumn8.OptionsColumn.ReadOnly = True
        Me.MainColumn8.Visible = True
        Me.MainColumn8.VisibleIndex = 6
        '
        'MainColumn9
        '
        Me.MainColumn9.Caption = ""
        Me.MainColumn9.DisplayFormat.FormatString = ""
        Me.MainColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MainColumn9.FieldName = ""
        Me.MainColumn9.Name = ""
        Me.MainColumn9.OptionsColumn.AllowEdit = False
        Me.MainColumn9.OptionsColumn.AllowFocus = False
        Me.MainColumn9.OptionsColumn.ReadOnly = True
        Me.MainColumn9.Visible = True
        Me.MainColumn9.VisibleIndex = 7
        '
        'MainColumn10
        '
        Me.MainColumn10.Caption = ""
        Me.MainColumn10.FieldName = ""
        Me.MainColumn10.Name = ""
        Me.MainColumn10.OptionsColumn.AllowEdit = False
        Me.MainColumn10.OptionsColumn.ReadOnly = True
        Me.MainColumn10.Visible = True
        Me.MainColumn10.VisibleIndex = 8
        '
        'MainColumn11
        '
        Me.MainColumn11.Caption = ""
        Me.MainColumn11.FieldName = ""
        Me.MainColumn11.Name = ""
        Me.MainColumn11.OptionsColumn.AllowEdit = False
        Me.MainColumn11.OptionsColumn.ReadOnly = True
        Me.MainColumn11.Visible = True
        Me.MainColumn11.VisibleIndex = 9
        '
        'MainColumn12
        '
        Me.MainColumn12.Caption = ""
        Me.MainColumn12.DisplayFormat.FormatString = ""
        Me.MainColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MainColumn12.FieldName = ""
        Me.MainColumn12.Name = ""
        Me.MainColumn12.OptionsColumn.AllowEdit = False
        Me.MainColumn12.OptionsColumn.ReadOnly = True
        Me.MainColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.MainColumn12.Visible = True
        Me.MainColumn12.VisibleIndex = 10
        '
        'MainColumn13
        '
        Me.MainColumn13.Caption = ""
        Me.MainColumn13.DisplayFormat.FormatString = ""
        Me.MainColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MainColumn13.FieldName = ""
        Me.MainColumn13.Name = ""
        Me.MainColumn13.OptionsColumn.AllowEdit = False
        Me.MainColumn13.OptionsColumn.ReadOnly = True
        Me.MainColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.MainColumn13.Visible = True
        Me.MainColumn13.VisibleIndex = 11
        '
        'MainColumn14
        '
        Me.MainColumn14.Caption = ""
        Me.MainColumn14.DisplayFormat.FormatString = ""
        Me.MainColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MainColumn14.FieldName = ""
        Me.MainColumn14.Name = ""
        Me.MainColumn14.OptionsColumn.AllowEdit = False
        Me.MainColumn14.OptionsColumn.ReadOnly = True
        Me.MainColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.MainColumn14.Visible = True
        Me.MainColumn14.VisibleIndex = 12
        '
        'MainColumn15
        '
        Me.MainColumn15.Caption = ""
        Me.MainColumn15.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.MainColumn15.FieldName = ""
        Me.MainColumn15.Name = ""
        Me.MainColumn15.OptionsColumn.AllowEdit = False
        Me.MainColumn15.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit2.ImageOptions.ImageChecked = My.Resources.CheckedImage
        Me.RepositoryItemCheckEdit2.Name = ""
        '
        'MainColumn16
        '
        Me.MainColumn16.Caption = ""
        Me.MainColumn16.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.MainColumn16.FieldName = ""
        Me.MainColumn16.Name = ""
        Me.MainColumn16.OptionsColumn.AllowEdit = False
        Me.MainColumn16.OptionsColumn.ReadOnly = True
        Me.MainColumn16.Visible = True
        Me.MainColumn16.VisibleIndex = 13
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit3.ImageOptions.ImageChecked = My.Resources.AlternateCheckedImage
        Me.RepositoryItemCheckEdit3.Name = ""
        '
        'MainColumn17
        '
        Me.MainColumn17.Caption = ""
        Me.MainColumn17.FieldName = ""
        Me.MainColumn17.Name = ""
        Me.MainColumn17.OptionsColumn.AllowEdit = False
        Me.MainColumn17.OptionsColumn.ReadOnly = True
        Me.MainColumn17.Visible = True
        Me.MainColumn17.VisibleIndex = 14
        '
        'MainColumn18
        '
        Me.MainColumn18.Caption = ""
        Me.MainColumn18.FieldName = ""
        Me.MainColumn18.Name = ""
        Me.MainColumn18.OptionsColumn.AllowEdit = False
        Me.MainColumn18.OptionsColumn.ReadOnly = True
        Me.MainColumn18.Visible = True
        Me.MainColumn18.VisibleIndex = 16
        '
        'MainColumn19
        '
        Me.MainColumn19.Caption = ""
        Me.MainColumn19.FieldName = ""
        Me.MainColumn19.Name = ""
        Me.MainColumn19.OptionsColumn.AllowEdit = False
        Me.MainColumn19.OptionsColumn.AllowFocus = False
        Me.MainColumn19.OptionsColumn.ReadOnly = True
        Me.MainColumn19.Visible = True
        Me.MainColumn19.VisibleIndex = 17
        '
        'MainColumn20
        '
        Me.MainColumn20.Caption = ""
        Me.MainColumn20.FieldName = ""
        Me.MainColumn20.Name = ""
        Me.MainColumn20.OptionsColumn.AllowEdit = False
        Me.MainColumn20.OptionsColumn.ReadOnly = True
        '
        'MainColumn21
        '
        Me.MainColumn21.Caption = ""
        Me.MainColumn21.FieldName = ""
        Me.MainColumn21.Name = ""
        Me.MainColumn21.OptionsColumn.AllowEdit = False
        Me.MainColumn21.OptionsColumn.ReadOnly = True
        '
        'MainColumn22
        '
        Me.MainColumn22.Caption = ""
        Me.MainColumn22.FieldName = ""
        Me.MainColumn22.Name = ""
        Me.MainColumn22.OptionsColumn.AllowEdit = False
        Me.MainColumn22.OptionsColumn.ReadOnly = True
        '
        'MainColumn23
        '
        Me.MainColumn23.Caption = ""
        Me.MainColumn23.FieldName = ""
        Me.MainColumn23.Name = ""
        Me.MainColumn23.OptionsColumn.AllowEdit = False
        Me.MainColumn23.OptionsColumn.ReadOnly = True
        '
        'MainColumn24
        '
        Me.MainColumn24.Caption = ""
        Me.MainColumn24.FieldName = ""
        Me.MainColumn24.Name = ""
        Me.MainColumn24.OptionsColumn.AllowEdit = False
        Me.MainColumn24.OptionsColumn.ReadOnly = True
        '
        'MainColumn25
        '
        Me.MainColumn25.Caption = ""
        Me.MainColumn25.DisplayFormat.FormatString = ""
        Me.MainColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MainColumn25.FieldName = ""
        Me.MainColumn25.Name = ""
        Me.MainColumn25.OptionsColumn.AllowEdit = False
        Me.MainColumn25.OptionsColumn.ReadOnly = True
        '
        'MainColumn26
        '
        Me.MainColumn26.Caption = ""
        Me.MainColumn26.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.MainColumn26.FieldName = ""
        Me.MainColumn26.Name = ""
        Me.MainColumn26.OptionsColumn.AllowEdit = False
        Me.MainColumn26.OptionsColumn.ReadOnly = True
        Me.MainColumn26.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.MainColumn26.Visible = True
        Me.MainColumn26.VisibleIndex = 15
        '
        'MainColumn27
        '
        Me.MainColumn27.Caption = ""
        Me.MainColumn27.FieldName = ""
        Me.MainColumn27.Name = ""
        '
        'MainColumn28
        '
        Me.MainColumn28.Caption = ""
        Me.MainColumn28.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.MainColumn28.FieldName = ""
        Me.MainColumn28.Name = ""
        Me.MainColumn28.OptionsColumn.AllowEdit = False
        Me.MainColumn28.OptionsColumn.ReadOnly = True
        Me.MainColumn28.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.MainColumn28.Visible = True
        Me.MainColumn28.VisibleIndex = 18
        '
        'MainColumn29
        '
        Me.MainColumn29.Caption = ""
        Me.MainColumn29.DisplayFormat.FormatString = ""
        Me.MainColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MainColumn29.FieldName = ""
        Me.MainColumn29.Name = ""
        Me.MainColumn29.OptionsColumn.AllowEdit = False
        Me.MainColumn29.OptionsColumn.ReadOnly = True
        Me.MainColumn29.Visible = True
        Me.MainColumn29.VisibleIndex = 19
        '
        'MainColumn30
        '
        Me.MainColumn30.Caption = ""
        Me.MainColumn30.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.MainColumn30.FieldName = ""
        Me.MainColumn30.Name = ""
        Me.MainColumn30.OptionsColumn.AllowEdit = False
        Me.MainColumn30.OptionsColumn.ReadOnly = True
        Me.MainColumn30.Visible = True
        Me.MainColumn30.VisibleIndex = 20
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageChecked = My.Resources.AlternateCheckedImage
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageGrayed = My.Resources.GrayedImage
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageUnchecked = My.Resources.UncheckedImage
        Me.RepositoryItemCheckEdit4.Name = ""
        '
        'MainColumn31
        '
        Me.MainColumn31.Caption = ""
        Me.MainColumn31.FieldName = ""
        Me.MainColumn31.Name = ""
        '
        'MainColumn32
        '
        Me.MainColumn32.Caption = ""
        Me.MainColumn32.FieldName = ""
        Me.MainColumn32.Name = ""
        '
        'MainColumn33
        '
        Me.MainColumn33.Caption = ""
        Me.MainColumn33.FieldName = ""
        Me.MainColumn33.Name = ""
        Me.MainColumn33.OptionsColumn.ReadOnly = True
        Me.MainColumn33.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit5.DisplayValueChecked = ""
        Me.RepositoryItemCheckEdit5.DisplayValueGrayed = ""
        Me.RepositoryItemCheckEdit5.Name = ""
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject(""), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "")
        Me.LargeImageCollection.Images.SetKeyName(1, "")
        Me.LargeImageCollection.Images.SetKeyName(2, "")
        Me.LargeImageCollection.Images.SetKeyName(3, "")
        Me.LargeImageCollection.Images.SetKeyName(4, "")
        Me.LargeImageCollection.Images.SetKeyName(5, "")
        Me.LargeImageCollection.Images.SetKeyName(6, "")
        Me.LargeImageCollection.Images.SetKeyName(7, "")
        Me.LargeImageCollection.Images.SetKeyName(8, "")
        Me.LargeImageCollection.Images.SetKeyName(9, "")
        Me.LargeImageCollection.Images.SetKeyName(10, "")
        Me.LargeImageCollection.Images.SetKeyName(11, "")
        Me.LargeImageCollection.Images.SetKeyName(12, "")
        Me.LargeImageCollection.Images.SetKeyName(13, "")
        Me.LargeImageCollection.Images.SetKeyName(14, "")
        Me.LargeImageCollection.Images.SetKeyName(15, "")
        Me.LargeImageCollection.Images.SetKeyName(16, "")
        Me.LargeImageCollection.Images.SetKeyName(17, "")
        Me.LargeImageCollection.Images.SetKeyName(18, "")
        Me.LargeImageCollection.Images.SetKeyName(19, "")
        Me.LargeImageCollection.Images.SetKeyName(20, "")
        Me.LargeImageCollection.Images.SetKeyName(21, "")
        Me.LargeImageCollection.Images.SetKeyName(22, "")
        Me.LargeImageCollection.Images.SetKeyName(23, "")
        Me.LargeImageCollection.Images.SetKeyName(24, "")
        Me.LargeImageCollection.Images.SetKeyName(25, "")
        Me.LargeImageCollection.Images.SetKeyName(26, "")
        Me.LargeImageCollection.Images.SetKeyName(27, "")
        Me.LargeImageCollection.Images.SetKeyName(28, "")
        Me.LargeImageCollection.Images.SetKeyName(29, "")
        Me.LargeImageCollection.Images.SetKeyName(30, "")
        '
        'ProgressControl
        '
        Me.ProgressControl.Location = New System.Drawing.Point(480, 119)
        Me.ProgressControl.MaxValue = 100
        Me.ProgressControl.MinValue = 0
        Me.ProgressControl.Name = ""
        Me.ProgressControl.ShowPorcentage = False
        Me.ProgressControl.Size = New System.Drawing.Size(126, 121)
        Me.ProgressControl.Step = 0
        Me.ProgressControl.TabIndex = 11
        Me.ProgressControl.Value = 0
        Me.ProgressControl.Visible = False
        '
        'FilterPanel
        '
        Me.FilterPanel.Controls.Add(Me.FilterComboBox)
        Me.FilterPanel.Controls.Add(Me.FilterLabel)
        Me.FilterPanel.Controls.Add(Me.YearSpinEdit)
        Me.FilterPanel.Controls.Add(Me.YearLabel)
        Me.FilterPanel.Controls.Add(Me.FilterButton)
        Me.FilterPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FilterPanel.Location = New System.Drawing.Point(0, 0)
        Me.FilterPanel.Name = ""
        Me.FilterPanel.Size = New System.Drawing.Size(1360, 27)
        Me.FilterPanel.TabIndex = 10
        '
        'FilterComboBox
        '
        Me.FilterComboBox.Location = New System.Drawing.Point(150, 2)
        Me.FilterComboBox.MenuManager = Me.RibbonControl
        Me.FilterComboBox.Name = ""
        Me.FilterComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterComboBox.Properties.Items.AddRange(New Object() {String.Empty, "", "", "", "", "", ""})
        Me.FilterComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.FilterComboBox.Size = New System.Drawing.Size(100, 20)
        Me.FilterComboBox.TabIndex = 6
        '
        'FilterLabel
        '
        Me.FilterLabel.Enabled = False
        Me.FilterLabel.Location = New System.Drawing.Point(123, 6)
        Me.FilterLabel.Name = ""
        Me.FilterLabel.Size = New System.Drawing.Size(23, 13)
        Me.FilterLabel.TabIndex = 5
        Me.FilterLabel.Text = ""
        Me.FilterLabel.Visible = False
        '
        'YearSpinEdit
        '
        Me.YearSpinEdit.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.YearSpinEdit.Location = New System.Drawing.Point(41, 2)
        Me.YearSpinEdit.MenuManager = Me.RibbonControl
        Me.YearSpinEdit.Name = ""
        Me.YearSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.YearSpinEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.YearSpinEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.YearSpinEdit.Properties.IsFloatValue = False
        Me.YearSpinEdit.Properties.Mask.EditMask = ""
        Me.YearSpinEdit.Properties.MaxLength = 4
        Me.YearSpinEdit.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.YearSpinEdit.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.YearSpinEdit.Properties.ReadOnly = True
        Me.YearSpinEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.YearSpinEdit.Size = New System.Drawing.Size(61, 20)
        Me.YearSpinEdit.TabIndex = 4
        '
        'YearLabel
        '
        Me.YearLabel.Location = New System.Drawing.Point(12, 6)
        Me.YearLabel.Name = ""
        Me.YearLabel.Size = New System.Drawing.Size(23, 13)
        Me.YearLabel.TabIndex = 3
        Me.YearLabel.Text = ""
        '
        'FilterButton
        '
        Me.FilterButton.Enabled = False
        Me.FilterButton.Location = New System.Drawing.Point(268, 1)
        Me.FilterButton.Name = ""
        Me.FilterButton.Size = New System.Drawing.Size(75, 23)
        Me.FilterButton.TabIndex = 2
        Me.FilterButton.Text = ""
        Me.FilterButton.Visible = False
        '
        'MainRibbonPage
        '
        Me.MainRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.MainRibbonPage.Name = ""
        Me.MainRibbonPage.Text = ""
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup1.Name = ""
        Me.RibbonPageGroup1.Text = ""
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = ""
        Me.BarButtonItem1.Id = 34
        Me.BarButtonItem1.ImageOptions.LargeImageIndex = 0
        Me.BarButtonItem1.Name = ""
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonItem1.SuperTip = SuperToolTip1
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = ""
        Me.BarButtonItem2.Id = 35
        Me.BarButtonItem2.ImageOptions.LargeImageIndex = 30
        Me.BarButtonItem2.Name = ""
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem2.SuperTip = SuperToolTip2
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = ""
        Me.BarButtonItem3.Id = 36
        Me.BarButtonItem3.ImageOptions.LargeImageIndex = 29
        Me.BarButtonItem3.Name = ""
        ToolTipTitleItem5.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem3.SuperTip = SuperToolTip3
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = ""
        Me.BarButtonItem4.Description = ""
        Me.BarButtonItem4.Id = 11
        Me.BarButtonItem4.ImageOptions.LargeImageIndex = 6
        Me.BarButtonItem4.Name = ""
        ToolTipTitleItem7.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ""
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem4.SuperTip = SuperToolTip4
        Me.BarButtonItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = ""
        Me.BarButtonItem5.Description = ""
        Me.BarButtonItem5.Id = 24
        Me.BarButtonItem5.ImageOptions.LargeImageIndex = 22
        Me.BarButtonItem5.Name = ""
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = ""
        Me.BarButtonItem6.Id = 30
        Me.BarButtonItem6.ImageOptions.LargeImageIndex = 27
        Me.BarButtonItem6.Name = ""
        Me.BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup2.Name = ""
        Me.RibbonPageGroup2.Text = ""
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = ""
        Me.BarButtonItem7.Id = 21
        Me.BarButtonItem7.ImageOptions.LargeImageIndex = 18
        Me.BarButtonItem7.Name = ""
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = ""
        Me.BarButtonItem8.Description = ""
        Me.BarButtonItem8.Id = 12
        Me.BarButtonItem8.ImageOptions.LargeImageIndex = 17
        Me.BarButtonItem8.Name = ""
        ToolTipTitleItem9.Text = ""
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = ""
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarButtonItem8.SuperTip = SuperToolTip5
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = ""
        Me.BarButtonItem9.Description = ""
        Me.BarButtonItem9.Id = 16
        Me.BarButtonItem9.ImageOptions.LargeImageIndex = 19
        Me.BarButtonItem9.Name = ""
        ToolTipTitleItem11.Text = ""
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ""
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.BarButtonItem9.SuperTip = SuperToolTip6
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup3.Name = ""
        Me.RibbonPageGroup3.Text = ""
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = ""
        Me.BarButtonItem10.Id = 19
        Me.BarButtonItem10.ImageOptions.LargeImageIndex = 20
        Me.BarButtonItem10.Name = ""
        Me.BarButtonItem10.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = ""
        Me.BarButtonItem11.Description = ""
        Me.BarButtonItem11.Id = 13
        Me.BarButtonItem11.ImageOptions.LargeImageIndex = 21
        Me.BarButtonItem11.Name = ""
        ToolTipTitleItem13.Text = ""
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = ""
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.BarButtonItem11.SuperTip = SuperToolTip7
        Me.BarButtonItem11.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = ""
        Me.BarButtonItem12.Description = ""
        Me.BarButtonItem12.Id = 14
        Me.BarButtonItem12.ImageOptions.LargeImageIndex = 22
        Me.BarButtonItem12.Name = ""
        ToolTipTitleItem15.Text = ""
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = ""
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.BarButtonItem12.SuperTip = SuperToolTip8
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = ""
        Me.BarButtonItem13.Id = 17
        Me.BarButtonItem13.ImageOptions.LargeImageIndex = 14
        Me.BarButtonItem13.Name = ""
        ToolTipTitleItem17.Text = ""
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = ""
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = ""
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.BarButtonItem13.SuperTip = SuperToolTip9
        '
        'xFEC540111
        '
        '
        'Controles de la pantalla de comprobantes emitidos
        '
        Me.grdFacturasEmitidas = New DevExpress.XtraGrid.GridControl()
        Me.grvFacturasEmitidas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ViewInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.nscGeneralYear = New DevExpress.XtraEditors.SpinEdit()
        Me.sedFolio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboMesBusqueda = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCntbCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.grid = New DevExpress.XtraGrid.GridControl()
        Me.Grid_Grid1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.cbPeriodicidad = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnRefreshFacts = New DevExpress.XtraEditors.SimpleButton()
        Me.btn520_Send2Guardata = New DevExpress.XtraBars.BarButtonItem()
        Me.btn520_PrintPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.btn520_ExportWord = New DevExpress.XtraBars.BarButtonItem()
        Me.btn520_AcknowledgmentSAT22 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn520_GenerateMultipleOperationsCreditNote = New DevExpress.XtraBars.BarButtonItem()
        Me.btn520_Acknowledgements = New DevExpress.XtraBars.BarButtonItem()
        Me.barExportarXMLAImpresiones = New DevExpress.XtraBars.BarButtonItem()
        Me.barXML = New DevExpress.XtraBars.BarButtonItem()
        Me.barPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.barExportarExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.grdFacturasEmitidas.MainView = Me.grvFacturasEmitidas
        Me.grdFacturasEmitidas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvFacturasEmitidas})
        Me.grdFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grvFacturasEmitidas.GridControl = Me.grdFacturasEmitidas
        Me.grid.MainView = Me.Grid_Grid1
        Me.grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_Grid1})
        Me.grid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grid.Size = New System.Drawing.Size(1360, 120)
        Me.Grid_Grid1.GridControl = Me.grid
        Me.nscGeneralYear.Location = New System.Drawing.Point(360, 2)
        Me.nscGeneralYear.Size = New System.Drawing.Size(61, 20)
        Me.sedFolio.Location = New System.Drawing.Point(430, 2)
        Me.sedFolio.Size = New System.Drawing.Size(100, 20)
        Me.btnRefresh.Location = New System.Drawing.Point(540, 1)
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.Text = "Cargar"
        Me.cboMesBusqueda.Location = New System.Drawing.Point(625, 2)
        Me.cboMesBusqueda.Size = New System.Drawing.Size(100, 20)
        Me.btnCntbCancelar.Location = New System.Drawing.Point(735, 1)
        Me.btnCntbCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCntbCancelar.Text = "Cancelar"
        Me.TextEdit1.Location = New System.Drawing.Point(820, 2)
        Me.TextEdit1.Size = New System.Drawing.Size(61, 20)
        Me.cbPeriodicidad.Location = New System.Drawing.Point(890, 2)
        Me.cbPeriodicidad.Size = New System.Drawing.Size(100, 20)
        Me.BtnRefreshFacts.Location = New System.Drawing.Point(1000, 1)
        Me.BtnRefreshFacts.Size = New System.Drawing.Size(75, 23)
        Me.BtnRefreshFacts.Text = "Actualizar"
        Me.FilterPanel.Controls.Add(Me.nscGeneralYear)
        Me.FilterPanel.Controls.Add(Me.sedFolio)
        Me.FilterPanel.Controls.Add(Me.btnRefresh)
        Me.FilterPanel.Controls.Add(Me.cboMesBusqueda)
        Me.FilterPanel.Controls.Add(Me.btnCntbCancelar)
        Me.FilterPanel.Controls.Add(Me.TextEdit1)
        Me.FilterPanel.Controls.Add(Me.cbPeriodicidad)
        Me.FilterPanel.Controls.Add(Me.BtnRefreshFacts)
        Me.ClientPanel.Controls.Add(Me.grid)
        Me.ClientPanel.Controls.Add(Me.grdFacturasEmitidas)
        Me.grdFacturasEmitidas.BringToFront()
        Me.barXML.Caption = "XML"
        Me.barPDF.Caption = "PDF"
        Me.barExportarExcel.Caption = "Exportar a Excel"
        Me.barExportarXMLAImpresiones.Caption = "Exportar XML a impresiones"
        Me.btn520_PrintPDF.Caption = "Imprimir PDF"
        Me.btn520_ExportWord.Caption = "Exportar a Word"
        Me.btn520_Send2Guardata.Caption = "Enviar a Guardata"
        Me.btn520_AcknowledgmentSAT22.Caption = "Acuse SAT"
        Me.btn520_GenerateMultipleOperationsCreditNote.Caption = "Notas de crédito"
        Me.btn520_Acknowledgements.Caption = "Acuses"
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barXML, Me.barPDF, Me.barExportarExcel, Me.barExportarXMLAImpresiones, Me.btn520_PrintPDF, Me.btn520_ExportWord, Me.btn520_Send2Guardata, Me.btn520_AcknowledgmentSAT22, Me.btn520_GenerateMultipleOperationsCreditNote, Me.btn520_Acknowledgements})
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barXML)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barPDF)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barExportarExcel)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barExportarXMLAImpresiones)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_PrintPDF)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_ExportWord)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_Send2Guardata)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_AcknowledgmentSAT22)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_GenerateMultipleOperationsCreditNote)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn520_Acknowledgements)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1360, 579)
        Me.DescripcionFormulario = ""
        Me.FechaCreacionFormulario = New Date(2019, 5, 22, 12, 58, 23, 0)
        Me.KeyPreview = True
        Me.Name = ""
        Me.ProgramadorAutor = ""
        Me.Text = ""
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        CType(Me.FilterComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


End Class
