Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UserDesigner

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFERV00010
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    #Region "Windows Form Designer generated code"

    Friend WithEvents XrDesignPanel1 As DevExpress.XtraReports.UserDesigner.XRDesignPanel
    Private DefaultLookAndFeel1 As DefaultLookAndFeel
    Private XrDesignBarManager1 As XRDesignBarManager
    Private Bar1 As Bar
    Private DesignBar1 As Bar
    Private BarSubItem1 As BarSubItem
    Private CommandBarItem1 As CommandBarItem
    Private CommandBarItem2 As CommandBarItem
    Private CommandBarItem3 As CommandBarItem
    Private CommandBarItem4 As CommandBarItem
    Private CommandBarItem5 As CommandBarItem
    Private CommandBarItem6 As CommandBarItem
    Private CommandBarItem7 As CommandBarItem
    Private CommandBarItem8 As CommandBarItem
    Private BarSubItem2 As BarSubItem
    Private CommandBarItem9 As CommandBarItem
    Private CommandBarItem10 As CommandBarItem
    Private CommandBarItem11 As CommandBarItem
    Private CommandBarItem12 As CommandBarItem
    Private CommandBarItem13 As CommandBarItem
    Private CommandBarItem14 As CommandBarItem
    Private CommandBarItem15 As CommandBarItem
    Private BarSubItem3 As BarSubItem
    Private BarReportTabButtonsListItem1 As BarReportTabButtonsListItem
    Private BarSubItem4 As BarSubItem
    Private XrBarToolbarsListItem1 As XRBarToolbarsListItem
    Private BarSubItem5 As BarSubItem
    Private BarDockPanelsListItem1 As BarDockPanelsListItem
    Private BarSubItem6 As BarSubItem
    Private CommandColorBarItem1 As CommandColorBarItem
    Private CommandColorBarItem2 As CommandColorBarItem
    Private BarSubItem7 As BarSubItem
    Private CommandBarItem16 As CommandBarItem
    Private CommandBarItem17 As CommandBarItem
    Private CommandBarItem18 As CommandBarItem
    Private BarSubItem8 As BarSubItem
    Private CommandBarItem19 As CommandBarItem
    Private CommandBarItem20 As CommandBarItem
    Private CommandBarItem21 As CommandBarItem
    Private CommandBarItem22 As CommandBarItem
    Private BarSubItem9 As BarSubItem
    Private CommandBarItem23 As CommandBarItem
    Private CommandBarItem24 As CommandBarItem
    Private CommandBarItem25 As CommandBarItem
    Private CommandBarItem26 As CommandBarItem
    Private CommandBarItem27 As CommandBarItem
    Private CommandBarItem28 As CommandBarItem
    Private CommandBarItem29 As CommandBarItem
    Private BarSubItem10 As BarSubItem
    Private CommandBarItem30 As CommandBarItem
    Private CommandBarItem31 As CommandBarItem
    Private CommandBarItem32 As CommandBarItem
    Private CommandBarItem33 As CommandBarItem
    Private BarSubItem11 As BarSubItem
    Private CommandBarItem34 As CommandBarItem
    Private CommandBarItem35 As CommandBarItem
    Private CommandBarItem36 As CommandBarItem
    Private CommandBarItem37 As CommandBarItem
    Private BarSubItem12 As BarSubItem
    Private CommandBarItem38 As CommandBarItem
    Private CommandBarItem39 As CommandBarItem
    Private CommandBarItem40 As CommandBarItem
    Private CommandBarItem41 As CommandBarItem
    Private BarSubItem13 As BarSubItem
    Private CommandBarItem42 As CommandBarItem
    Private CommandBarItem43 As CommandBarItem
    Private BarSubItem14 As BarSubItem
    Private CommandBarItem44 As CommandBarItem
    Private CommandBarItem45 As CommandBarItem
    Private BarSubItem15 As BarSubItem
    Private CommandBarCheckItem1 As CommandBarCheckItem
    Private CommandBarItem46 As CommandBarItem
    Private CommandBarItem47 As CommandBarItem
    Private CommandBarItem48 As CommandBarItem
    Private BarMdiChildrenListItem1 As BarMdiChildrenListItem
    Private DesignBar2 As DesignBar
    Private DesignBar3 As DesignBar
    Private BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Private RecentlyUsedItemsComboBox1 As RecentlyUsedItemsComboBox
    Private BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Private DesignRepositoryItemComboBox1 As DesignRepositoryItemComboBox
    Private DesignBar4 As DesignBar
    Private DesignBar5 As DesignBar
    Private BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Private Bar2 As DevExpress.XtraBars.Bar
    Private CommandBarItem49 As CommandBarItem
    Private XrZoomBarEditItem1 As XRZoomBarEditItem
    Private DesignRepositoryItemComboBox2 As DesignRepositoryItemComboBox
    Private CommandBarItem50 As CommandBarItem
    Private XrDesignDockManager1 As XRDesignDockManager
    Private DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Private GroupAndSortDockPanel1 As GroupAndSortDockPanel
    Private DesignControlContainer1 As DesignControlContainer
    Private ErrorListDockPanel1 As ErrorListDockPanel
    Private DesignControlContainer2 As DesignControlContainer
    Private ToolBoxDockPanel1 As ToolBoxDockPanel
    Private DesignControlContainer3 As DesignControlContainer
    Private DockPanel2 As DevExpress.XtraBars.Docking.DockPanel
    Private DockPanel3 As DevExpress.XtraBars.Docking.DockPanel
    Private ReportExplorerDockPanel1 As ReportExplorerDockPanel
    Private DesignControlContainer4 As DesignControlContainer
    Private FieldListDockPanel1 As FieldListDockPanel
    Private DesignControlContainer5 As DesignControlContainer
    Private DesignControlContainer6 As DesignControlContainer
    Public Event SaveReportClick As SaveReportClickEventHandler

#End Region

End Class
