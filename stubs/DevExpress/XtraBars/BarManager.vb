' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars bar manager, bars and dock controls), written
' from the program's callers. Each bar is a Windows Forms tool strip (the status bar a status strip) put into the
' bar dock control of its side, or onto the form where there is none.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevExpress.XtraBars

    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    ''' <summary>A list the Designer fills with AddRange; Added tells the owner of each new entry.</summary>
    Public Class BarCollection(Of T)
        Inherits Collection(Of T)
        Friend Added As Action(Of T)
        Public Sub AddRange(items As IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each it In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Added IsNot Nothing AndAlso item IsNot Nothing Then Added(item)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each it As Object In Me
                    Dim n As String = Nothing
                    Try
                        n = CStr(it.Name)
                    Catch
                    End Try
                    If String.Equals(n, name, StringComparison.OrdinalIgnoreCase) Then Return CType(it, T)
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>Options of a bar.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property AllowRename As Boolean
        Public Property DrawSizeGrip As Boolean
    End Class

    ''' <summary>A bar (tool bar, main menu or status bar) of a bar manager.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class Bar
        Inherits Component

        Private fVisible As Boolean = True
        Private fText As String = ""
        Friend Strip As ToolStrip

        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager)
            Me.Manager = manager
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub
        Public Sub New(manager As BarManager, name As String)
            Me.New(manager)
            BarName = name
            Text = name
        End Sub

        Public Property Manager As BarManager
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New OptionsBar()
        Public ReadOnly Property LinksPersistInfo As New BarCollection(Of LinkPersistInfo)

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = value
                If Strip IsNot Nothing Then Strip.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                If Strip IsNot Nothing Then Strip.Visible = value
            End Set
        End Property

        ''' <summary>The links of the bar, in order.</summary>
        Public ReadOnly Property ItemLinks As List(Of BarItemLink)
            Get
                Dim result As New List(Of BarItemLink)
                If Strip IsNot Nothing Then
                    For Each info In LinksPersistInfo
                        If info.Item Is Nothing Then Continue For
                        For Each l In info.Item.Links
                            If l.ToolItem.Owner Is Strip Then result.Add(l)
                        Next
                    Next
                End If
                Return result
            End Get
        End Property

        ''' <summary>Adds a link of the item to the end of the bar.</summary>
        Public Function AddItem(item As BarItem) As BarItemLink
            Dim info As New LinkPersistInfo(item)
            LinksPersistInfo.Add(info)
            If Strip IsNot Nothing Then Return AddLink(info)
            Return Nothing
        End Function

        ''' <summary>Makes the tool strip of the bar with a tool strip item for each link.</summary>
        Friend Function BuildStrip(isStatusBar As Boolean) As ToolStrip
            If Strip Is Nothing Then
                If isStatusBar Then
                    Strip = New StatusStrip() With {.SizingGrip = False}
                ElseIf DockStyle = BarDockStyle.Left OrElse DockStyle = BarDockStyle.Right Then
                    Strip = New ToolStrip() With {.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow}
                Else
                    Strip = New ToolStrip()
                End If
                Strip.GripStyle = ToolStripGripStyle.Hidden
                Strip.Text = fText
                Strip.Name = BarName
                Strip.CanOverflow = True
                If OptionsBar.MultiLine AndAlso Not isStatusBar Then Strip.LayoutStyle = ToolStripLayoutStyle.Flow
                For Each info In LinksPersistInfo
                    AddLink(info)
                Next
                Strip.Visible = fVisible
            End If
            Return Strip
        End Function

        Private Function AddLink(info As LinkPersistInfo) As BarItemLink
            If info.Item Is Nothing Then Return Nothing
            If info.Item.Manager Is Nothing Then info.Item.Manager = Manager
            If info.BeginGroup AndAlso Strip.Items.Count > 0 Then Strip.Items.Add(New ToolStripSeparator())
            Dim link = info.Item.CreateLink(TypeOf info.Item Is BarLargeButtonItem, info)
            If info.Width > 0 AndAlso TypeOf info.Item Is BarEditItem AndAlso info.Item.Width = 0 Then
                info.Item.Width = info.Width
            End If
            If Not info.Visible Then link.ToolItem.Available = False
            Strip.Items.Add(link.ToolItem)
            Return link
        End Function
    End Class

    ''' <summary>The place on a side of the form where the bars docked to that side are shown.</summary>
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Panel

        Public Sub New()
            CausesValidation = False
        End Sub

        Public Property Manager As BarManager

        ''' <summary>Sizes the dock control to the tool strips it holds.</summary>
        Friend Sub FitToBars()
            Dim total As Integer = 0
            Dim vertical As Boolean = Dock = DockStyle.Left OrElse Dock = DockStyle.Right
            For Each c As Control In Controls
                If Not c.Visible AndAlso c.IsHandleCreated Then Continue For
                total += If(vertical, c.PreferredSize.Width, c.PreferredSize.Height)
            Next
            If vertical Then Width = total Else Height = total
        End Sub
    End Class

    ''' <summary>A dock control the bars docked Standalone are put into, wherever it stands on the form.</summary>
    Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Property AutoSizeInLayoutControl As Boolean
        Public Property IsVertical As Boolean
    End Class

    ''' <summary>Keeps the items and bars of a form and shows the bars as tool strips.</summary>
    <ProvideProperty("PopupContextMenu", GetType(Control))>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, IExtenderProvider

        Private fInitializing As Integer
        Private fBuilt As Boolean
        Private fForm As Control
        Private ReadOnly fPopupMenus As New Dictionary(Of Control, Object)

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Bars.Added = AddressOf BarAdded
            Items.Added = AddressOf ItemAdded
            DockControls.Added = Sub(d) d.Manager = Me
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New BarCollection(Of Bar)
        Public ReadOnly Property Items As New BarCollection(Of BarItem)
        Public ReadOnly Property DockControls As New BarCollection(Of BarDockControl)
        Public ReadOnly Property Categories As New BarCollection(Of BarManagerCategory)
        Public ReadOnly Property RepositoryItems As New BarCollection(Of DevExpress.XtraEditors.Repository.RepositoryItem)

        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property ShowFullMenus As Boolean
        Public Property Controller As Object

        ''' <summary>The form (or control) the bars are shown on; the bars appear once it is set and initialised.</summary>
        Public Property Form As Control
            Get
                Return fForm
            End Get
            Set(value As Control)
                fForm = value
                If fInitializing = 0 Then BuildBars()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            fInitializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If fInitializing > 0 Then fInitializing -= 1
            If fInitializing = 0 Then BuildBars()
        End Sub

        Public Sub BeginUpdate()
            fInitializing += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        Private Sub BarAdded(b As Bar)
            b.Manager = Me
            If fBuilt Then ShowBar(b)
        End Sub

        Private Sub ItemAdded(item As BarItem)
            item.Manager = Me
            item.UpdateLinks()
        End Sub

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>Puts each bar's tool strip into the dock control of its side.</summary>
        Private Sub BuildBars()
            If fForm Is Nothing OrElse fBuilt Then Return
            fBuilt = True
            For Each b In Bars
                ShowBar(b)
            Next
        End Sub

        Private Sub ShowBar(b As Bar)
            If fForm Is Nothing Then Return
            Dim strip As ToolStrip = b.BuildStrip(b Is StatusBar)
            If strip.Parent IsNot Nothing Then Return
            Dim side As DockStyle
            Select Case b.DockStyle
                Case BarDockStyle.Bottom : side = DockStyle.Bottom
                Case BarDockStyle.Left : side = DockStyle.Left
                Case BarDockStyle.Right : side = DockStyle.Right
                Case Else : side = DockStyle.Top
            End Select
            Dim host As Control = Nothing
            If b.DockStyle = BarDockStyle.Standalone AndAlso b.StandaloneBarDockControl IsNot Nothing Then
                host = b.StandaloneBarDockControl
            Else
                For Each d In DockControls
                    If TypeOf d Is StandaloneBarDockControl Then Continue For
                    If d.Dock = side Then host = d : Exit For
                Next
            End If
            If host Is Nothing Then
                strip.Dock = side
                fForm.Controls.Add(strip)
            Else
                strip.Dock = If(side = DockStyle.Left OrElse side = DockStyle.Right, DockStyle.Left, DockStyle.Top)
                host.Controls.Add(strip)
                ' The first bar of a side stays outermost.
                strip.BringToFront()
                Dim d = TryCast(host, BarDockControl)
                If d IsNot Nothing AndAlso Not TypeOf d Is StandaloneBarDockControl Then d.FitToBars()
            End If
        End Sub

        ''' <summary>The popup menu set for a control.</summary>
        Public Function GetPopupContextMenu(control As Control) As Object
            Dim m As Object = Nothing
            fPopupMenus.TryGetValue(control, m)
            Return m
        End Function

        Public Sub SetPopupContextMenu(control As Control, menu As Object)
            fPopupMenus(control) = menu
            Dim pm = TryCast(menu, PopupMenu)
            If pm IsNot Nothing Then control.ContextMenuStrip = pm.GetStrip()
        End Sub

        Public Function CanExtend(extendee As Object) As Boolean Implements IExtenderProvider.CanExtend
            Return TypeOf extendee Is Control
        End Function
    End Class

    ''' <summary>A context menu of links.</summary>
    Public Class PopupMenu
        Inherits Component
        Private fStrip As ContextMenuStrip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property Name As String
        Public ReadOnly Property LinksPersistInfo As New BarCollection(Of LinkPersistInfo)

        Public Sub AddItem(item As BarItem)
            LinksPersistInfo.Add(New LinkPersistInfo(item))
            fStrip = Nothing
        End Sub

        Public Sub AddItems(items As BarItem())
            For Each it In items
                AddItem(it)
            Next
        End Sub

        Friend Function GetStrip() As ContextMenuStrip
            If fStrip Is Nothing Then
                fStrip = New ContextMenuStrip()
                For Each info In LinksPersistInfo
                    If info.Item Is Nothing Then Continue For
                    If info.Item.Manager Is Nothing Then info.Item.Manager = If(CObj(Manager), Ribbon)
                    If info.BeginGroup AndAlso fStrip.Items.Count > 0 Then fStrip.Items.Add(New ToolStripSeparator())
                    fStrip.Items.Add(info.Item.CreateLink(False, info).ToolItem)
                Next
            End If
            Return fStrip
        End Function

        Public Sub ShowPopup(position As Point)
            GetStrip().Show(position)
        End Sub

        Public Sub HidePopup()
            If fStrip IsNot Nothing Then fStrip.Close()
        End Sub
    End Class

End Namespace
