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
        ''' <summary>
        ''' Each entry's name is read late-bound through a Name member. An entry without one, such
        ''' as a Bar (which has BarName), fails silently and is skipped, so Bars(name) gives Nothing
        ''' in this stub. DevExpress finds a bar in its bar collection by its BarName.
        ''' </summary>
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
    End Class

    ''' <summary>A bar (tool bar, main menu or status bar) of a bar manager.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class Bar
        Inherits Component

        Private fVisible As Boolean = True
        Private fText As String = ""
        Friend Strip As ToolStrip


        Public Property Manager As BarManager
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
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
                ' The grip is always hidden here, whatever OptionsBar.DrawDragBorder holds, and
                ' bars cannot be dragged. DevExpress draws a drag border when that option is true
                ' and lets users move bars.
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

    ''' <summary>Keeps the items and bars of a form and shows the bars as tool strips.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private fInitializing As Integer
        Private fBuilt As Boolean
        Private fForm As Control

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
        Public Property AllowQuickCustomization As Boolean = True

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

        Private Sub BarAdded(b As Bar)
            b.Manager = Me
            If fBuilt Then ShowBar(b)
        End Sub

        Private Sub ItemAdded(item As BarItem)
            item.Manager = Me
            item.UpdateLinks()
        End Sub

        ''' <summary>Puts each bar's tool strip into the dock control of its side.</summary>
        Private Sub BuildBars()
            If fForm Is Nothing OrElse fBuilt Then Return
            fBuilt = True
            ' Bars are laid out in collection order, and DockRow, DockCol and CanDockStyle are not
            ' read. DevExpress places a bar on its side by its row and column.
            For Each b In Bars
                ShowBar(b)
            Next
        End Sub

        Private Sub ShowBar(b As Bar)
            If fForm Is Nothing Then Return
            Dim strip As ToolStrip = b.BuildStrip(b Is StatusBar)
            If strip.Parent IsNot Nothing Then Return
            Dim side As DockStyle
            ' A bar docked None or Standalone falls to the top side in this stub. DevExpress
            ' floats a None bar at its FloatLocation and shows a Standalone bar in its standalone
            ' dock control.
            Select Case b.DockStyle
                Case BarDockStyle.Bottom : side = DockStyle.Bottom
                Case BarDockStyle.Left : side = DockStyle.Left
                Case BarDockStyle.Right : side = DockStyle.Right
                Case Else : side = DockStyle.Top
            End Select
            Dim host As Control = Nothing
            For Each d In DockControls
                If d.Dock = side Then host = d : Exit For
            Next
            If host Is Nothing Then
                strip.Dock = side
                fForm.Controls.Add(strip)
            Else
                strip.Dock = If(side = DockStyle.Left OrElse side = DockStyle.Right, DockStyle.Left, DockStyle.Top)
                host.Controls.Add(strip)
                ' The first bar of a side stays outermost.
                strip.BringToFront()
                Dim d = TryCast(host, BarDockControl)
                If d IsNot Nothing Then d.FitToBars()
            End If
        End Sub

    End Class

End Namespace
