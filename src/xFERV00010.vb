' Declares the controls of a DevExpress report designer window and turns its Save and Save As
' clicks into one outward event. The controls are design bars for files, text, alignment and
' style, a zoom box, and dock panels for the toolbox, field list, report explorer, property grid,
' group-and-sort and error list. Both click handlers pass the clicked bar item on as sender, so
' the form keeps no save state of its own. Code that stores the report must subscribe to
' SaveReportClick, since neither handler writes anything.
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking

Partial Public Class xFERV00010
    Inherits DevExpress.XtraEditors.XtraForm


    Friend WithEvents cbiSaveNewFile As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents cbiSaveFileAs As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents bmliWindowsList As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents dbStandard As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents dbText As DevExpress.XtraReports.UserDesigner.DesignBar
    ''' <summary>
    ''' beiFont and beiFontSize are bar edit items; each shows and edits its value through the combo
    ''' repository item declared right after it.
    ''' </summary>
    Friend WithEvents beiFont As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ritxcbFont As DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox
    Friend WithEvents beiFontSize As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ritxcbFontSize As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents dbAlignment As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents dbStyle As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents bsiMode As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bAlignment As DevExpress.XtraBars.Bar
    Friend WithEvents cbiBackColor As DevExpress.XtraReports.UserDesigner.CommandBarItem
    ''' <summary>
    ''' The zoom edit item works through the ritxcbZoom combo repository item on the next line.
    ''' </summary>
    Friend WithEvents zbieZoom As DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem
    Friend WithEvents ritxcbZoom As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents cbiAlignMiddleCenter As DevExpress.XtraReports.UserDesigner.CommandBarItem
    ''' <summary>
    ''' These four dock controls line the form's edges and host the toolbars.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' The designer dock manager owns the dock panels below; each designer panel shows its content
    ''' inside the DesignControlContainer field declared next to it.
    ''' </summary>
    Friend WithEvents dockManager As DevExpress.XtraReports.UserDesigner.XRDesignDockManager
    Friend WithEvents panelContainer1 As DockPanel
    Friend WithEvents groupAndSortDockPanel As DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel
    Friend WithEvents groupAndSortDockPanelContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents errorListDockPanel As DevExpress.XtraReports.UserDesigner.ErrorListDockPanel
    Friend WithEvents errorListDockPanelContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents toolBoxDockPanel As DevExpress.XtraReports.UserDesigner.ToolBoxDockPanel
    Friend WithEvents toolboxDockPanelContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    ''' <summary>
    ''' propertyGridDockPanel and reportExplorerDockPanel are plain DockPanel fields, separate from
    ''' the designer panels propertyGridDockPanel1 and reportExplorerDockPanelWithFieldList.
    ''' </summary>
    Friend WithEvents propertyGridDockPanel As DockPanel
    Friend WithEvents reportExplorerDockPanel As DockPanel
    Friend WithEvents reportExplorerDockPanelWithFieldList As DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel
    Friend WithEvents designControlContainerForFieldList As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents fieldListDockPanel As DevExpress.XtraReports.UserDesigner.FieldListDockPanel
    Friend WithEvents designControlContainerForReportExp As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents propertyGridDockPanel1 As DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel
    Friend WithEvents DesignControlContainerForPropertyGrid As DevExpress.XtraReports.UserDesigner.DesignControlContainer

    ''' <summary>
    ''' The designer's Save item. The window does not store the template itself; its owner does
    ''' that when it receives SaveReportClick.
    ''' </summary>
    Private Sub cbiSaveNewFile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles fileSaveItem.ItemClick
        ' Sender is the clicked bar item, not the form. The ItemClickEventArgs and its link data
        ' are dropped, so listeners receive only an empty EventArgs.
        RaiseEvent SaveReportClick(sender, New EventArgs())
    End Sub

    ''' <summary>
    ''' Save As raises the same event with the same empty EventArgs as Save. A listener can tell
    ''' them apart only by comparing sender with fileSaveItem or fileSaveAsItem.
    ''' </summary>
    Private Sub cbiSaveFileAs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles fileSaveAsItem.ItemClick
        ' Because both clicks go through the same event, a listener that ignores sender treats
        ' Save As exactly like Save.
        RaiseEvent SaveReportClick(sender, New EventArgs())
    End Sub

    ''' <summary>
    ''' Has the same shape as System.EventHandler, a sender plus a plain EventArgs, so no
    ''' save-specific data travels with the call.
    ''' </summary>
    Public Delegate Sub SaveReportClickEventHandler(sender As Object, e As EventArgs)

End Class
