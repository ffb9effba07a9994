' Stand-in for the DevExpress WinForms suite (see README): written from the program's callers.
' The report designer has no designing surface: XRDesignPanel shows the opened report as text,
' keeps it for saving (Report.SaveLayout), and the designer's bars, commands and dock panels
' are the bar and dock stand-ins carrying the settings the designer form gives them; the
' command items are enabled once a report is open, and a click raises only their ItemClick.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI

Namespace Global.DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        AlignBottom
        AlignHorizontalCenters
        AlignLeft
        AlignRight
        AlignToGrid
        AlignTop
        AlignVerticalCenters
        BackColor
        BringToFront
        CenterHorizontally
        CenterVertically
        [Close]
        Copy
        Cut
        [Delete]
        [Exit]
        FontBold
        FontItalic
        FontUnderline
        ForeColor
        HorizSpaceConcatenate
        HorizSpaceDecrease
        HorizSpaceIncrease
        HorizSpaceMakeEqual
        JustifyCenter
        JustifyJustify
        JustifyLeft
        JustifyRight
        MdiCascade
        MdiTileHorizontal
        MdiTileVertical
        NewReport
        NewReportWizard
        OpenFile
        Paste
        Redo
        SaveAll
        SaveFile
        SaveFileAs
        SelectAll
        SendToBack
        ShowTabbedInterface
        ShowWindowInterface
        SizeToControl
        SizeToControlHeight
        SizeToControlWidth
        SizeToGrid
        Undo
        VertSpaceConcatenate
        VertSpaceDecrease
        VertSpaceIncrease
        VertSpaceMakeEqual
        ZoomIn
        ZoomOut
    End Enum

    Public Enum ToolboxType
        Standard = 0
    End Enum

    Public Class XRDesignPanel
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(_text)
        End Sub

        Public ReadOnly Property Report As XtraReport

        ''' <summary>The bar managers given this panel: their command items work once a report is open.</summary>
        Friend ReadOnly BarManagers As New List(Of XRDesignBarManager)

        ''' <summary>
        ''' Unlike the DevExpress designer, which loads the report onto an editable design surface,
        ''' this panel only writes the report's lines into a read-only text box, so nothing in the
        ''' report can be changed through it.
        ''' </summary>
        Public Sub OpenReport(ByVal report As XtraReport)
            _Report = report
            _text.Text = String.Join(Environment.NewLine, report.ToLines())
            For Each manager In BarManagers
                For Each item In manager.Items
                    If TypeOf item Is CommandBarItem OrElse TypeOf item Is CommandBarCheckItem Then item.Enabled = True
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarInfo
        Public Property Bar As Bar
        Public Property ToolboxType As ToolboxType
    End Class

    Public Class DesignBar
        Inherits Bar
    End Class

    Public Class CommandBarItem
        Inherits BarButtonItem
        Public Property Command As ReportCommand
    End Class

    Public Class CommandColorBarItem
        Inherits CommandBarItem
        Public Property CloseSubMenuOnClick As Boolean = True
    End Class

    Public Class CommandBarCheckItem
        Inherits BarCheckItem
        Public Property CheckedCommand As ReportCommand
        Public Property UncheckedCommand As ReportCommand
    End Class

    Public Class BarReportTabButtonsListItem
        Inherits BarSubItem
    End Class

    Public Class XRBarToolbarsListItem
        Inherits BarSubItem
    End Class

    Public Class BarDockPanelsListItem
        Inherits BarSubItem
        Public Property ShowCustomizationItem As Boolean = True
        Public Property ShowDockPanels As Boolean = True
        Public Property ShowToolbars As Boolean = True
    End Class

    Public Class XRZoomBarEditItem
        Inherits BarEditItem
    End Class

    Public Class RecentlyUsedItemsComboBox
        Inherits RepositoryItemComboBox
        Public Property UseParentBackground As Boolean
    End Class

    Public Class DesignRepositoryItemComboBox
        Inherits RepositoryItemComboBox
        Public Property UseParentBackground As Boolean
    End Class

    Public Class XRDesignBarManager
        Inherits BarManager

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property BarInfos As New List(Of BarInfo)
        Public ReadOnly Property Updates As New List(Of String)
        Public Property DockManager As XRDesignDockManager

        Private _panel As XRDesignPanel
        Public Property XRDesignPanel As XRDesignPanel
            Get
                Return _panel
            End Get
            Set(value As XRDesignPanel)
                If _panel IsNot Nothing Then _panel.BarManagers.Remove(Me)
                _panel = value
                If _panel IsNot Nothing Then _panel.BarManagers.Add(Me)
            End Set
        End Property

        Public Property ImageStream As DevExpress.Utils.ImageCollectionStreamer
        Public Property FontNameBox As RepositoryItemComboBox
        Public Property FontNameEdit As BarEditItem
        Public Property FontSizeBox As RepositoryItemComboBox
        Public Property FontSizeEdit As BarEditItem
        Public Property FormattingToolbar As Bar
        Public Property LayoutToolbar As Bar
        Public Property Toolbar As Bar
        Public Property HintStaticItem As BarStaticItem
        Public Property ZoomItem As XRZoomBarEditItem
        Public Property TransparentEditors As Boolean
    End Class

    Public Class XRDesignDockManager
        Inherits DockManager

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property XRDesignPanel As XRDesignPanel
        Public Property ImageStream As DevExpress.Utils.ImageCollectionStreamer
    End Class

    Public Class DesignControlContainer
        Inherits ControlContainer
    End Class

    Public Class DesignDockPanel
        Inherits DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class

    Public Class FieldListDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class ReportExplorerDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class PropertyGridDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class ToolBoxDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class GroupAndSortDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class ErrorListDockPanel
        Inherits DesignDockPanel
    End Class

End Namespace
