' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), written from the program's callers.
' The nav bar is a Windows Forms panel: each group is a header button over its content, either the group's
' control container or a column of buttons, one per item link; clicking a link raises the item's LinkClicked.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default] = 0
        SmallIconsText = 1
        LargeIconsText = 2
        SmallIconsList = 3
        LargeIconsList = 4
        ControlContainer = 5
    End Enum

    Public Enum NavBarViewKind
        [Default] = 0
        ExplorerBar = 1
        SideBar = 2
        NavigationPane = 3
        Skin = 4
    End Enum

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    ''' <summary>Navigation pane options.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    ''' <summary>An item (command) of a nav bar; groups show it through links.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class NavBarItem
        Inherits Component

        Public Event LinkClicked As NavBarLinkEventHandler


        Public Property Name As String
        Public Property Caption As String = ""
        Public Property Hint As String
        Public Property Tag As Object
        Public Property LargeImageIndex As Integer = -1
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True

        Friend Sub RaiseLinkClicked(link As NavBarItemLink)
            If Not Enabled Then Return
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    ''' <summary>A link to an item in a group.</summary>
    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As NavBarItem
        Public Property Group As NavBarGroup
        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    Public Class NavLinkCollection
        Inherits Collection(Of NavBarItemLink)
        Friend Owner As NavBarGroup
        Public Sub AddRange(links As NavBarItemLink())
            For Each l In links
                Add(l)
            Next
        End Sub
        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim l As New NavBarItemLink(item)
            Add(l)
            Return l
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            item.Group = Owner
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    ''' <summary>The panel that a ControlContainer group shows as its content.</summary>
    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class

    ''' <summary>A group of a nav bar.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class NavBarGroup
        Inherits Component

        Private fExpanded As Boolean
        Private fCaption As String = ""
        Friend Header As Button
        Friend Content As Control
        Friend NavBar As NavBarControl

        Public Sub New()
            ItemLinks.Owner = Me
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property GroupStyle As NavBarGroupStyle
        Public Property ControlContainer As NavBarGroupControlContainer
        Public Property GroupClientHeight As Integer
        Public Property NavigationPaneVisible As Boolean = True
        Public Property Visible As Boolean = True
        Public ReadOnly Property ItemLinks As New NavLinkCollection()

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = If(value, "")
                If Header IsNot Nothing Then Header.Text = fCaption
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return fExpanded
            End Get
            Set(value As Boolean)
                fExpanded = value
                If Content IsNot Nothing Then Content.Visible = value
            End Set
        End Property

        Friend Sub Changed()
            If NavBar IsNot Nothing Then NavBar.RequestBuild()
        End Sub
    End Class

    Public Class NavGroupCollection
        Inherits Collection(Of NavBarGroup)
        Friend Owner As NavBarControl
        Public Sub AddRange(groups As NavBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.NavBar = Owner
            Owner.RequestBuild()
        End Sub
    End Class

    Public Class NavItemCollection
        Inherits Collection(Of NavBarItem)
        Public Sub AddRange(items As NavBarItem())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class

    ''' <summary>The nav bar: its groups stacked from the top.</summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private fInit As Integer
        Private ReadOnly fTips As New ToolTip()
        Private ReadOnly fMine As New List(Of Control)

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub New()
            Groups.Owner = Me
            AutoScroll = True
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Groups As New NavGroupCollection()
        Public ReadOnly Property Items As New NavItemCollection()
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane()
        Public Property ActiveGroup As NavBarGroup
        Public Property LargeImages As Object
        Public Property PaintStyleKind As NavBarViewKind
        Public Property StoreDefaultPaintStyleName As Boolean
        Public Property ContentButtonHint As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            fInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If fInit > 0 Then fInit -= 1
            RequestBuild()
        End Sub

        Friend Sub RequestBuild()
            If fInit = 0 Then Build()
        End Sub

        ''' <summary>Lays out the groups: a header button each and, under it, its content.</summary>
        Private Sub Build()
            SuspendLayout()
            Try
                For Each c In fMine
                    Controls.Remove(c)
                    If Not TypeOf c Is NavBarGroupControlContainer Then c.Dispose()
                Next
                fMine.Clear()
                Dim ordered As New List(Of Control)
                For Each g In Groups
                    If Not g.Visible Then Continue For
                    Dim group As NavBarGroup = g
                    Dim header As New Button With {.Text = g.Caption, .Dock = DockStyle.Top, .Height = 26, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft}
                    header.Font = New Font(Font, FontStyle.Bold)
                    AddHandler header.Click, Sub(s, e)
                                                 group.Expanded = Not group.Expanded
                                                 ActiveGroup = group
                                             End Sub
                    g.Header = header
                    ordered.Add(header)
                    Dim content As Control
                    If g.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso g.ControlContainer IsNot Nothing Then
                        content = g.ControlContainer
                        If g.GroupClientHeight > 0 Then content.Height = g.GroupClientHeight
                    Else
                        content = BuildLinks(g)
                    End If
                    content.Dock = DockStyle.Top
                    content.Visible = g.Expanded OrElse (PaintStyleKind = NavBarViewKind.NavigationPane AndAlso g Is ActiveGroup)
                    g.Content = content
                    ordered.Add(content)
                Next
                ' The control at the back is docked first, so the first group's header is sent back last.
                For i As Integer = ordered.Count - 1 To 0 Step -1
                    If ordered(i).Parent IsNot Me Then Controls.Add(ordered(i))
                    ordered(i).SendToBack()
                    fMine.Add(ordered(i))
                Next
            Finally
                ResumeLayout(True)
            End Try
        End Sub

        Private Function BuildLinks(g As NavBarGroup) As Control
            Dim panel As New Panel()
            Dim large As Boolean = g.GroupStyle = NavBarGroupStyle.LargeIconsText OrElse g.GroupStyle = NavBarGroupStyle.LargeIconsList
            Dim buttons As New List(Of Control)
            For Each l In g.ItemLinks
                If Not l.Item.Visible Then Continue For
                Dim link As NavBarItemLink = l
                Dim b As New Button With {.Text = l.Item.Caption, .Dock = DockStyle.Top, .FlatStyle = FlatStyle.Flat, .Enabled = l.Item.Enabled, .Cursor = Cursors.Hand}
                b.FlatAppearance.BorderSize = 0
                Dim img As Image = If(large, DevExpress.XtraBars.BarItem.ImageFrom(LargeImages, l.Item.LargeImageIndex), Nothing)
                If img IsNot Nothing Then
                    b.Image = img
                    b.TextImageRelation = If(large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
                End If
                b.Height = If(large AndAlso img IsNot Nothing, img.Height + 26, 28)
                b.TextAlign = If(large, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft)
                AddHandler b.Click, Sub(s, e)
                                        link.Item.RaiseLinkClicked(link)
                                        RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
                                    End Sub
                If Not String.IsNullOrEmpty(l.Item.Hint) Then fTips.SetToolTip(b, l.Item.Hint)
                buttons.Add(b)
            Next
            Dim h As Integer = 0
            For i As Integer = buttons.Count - 1 To 0 Step -1
                panel.Controls.Add(buttons(i))
                h += buttons(i).Height
            Next
            panel.Height = h + 4
            Return panel
        End Function
    End Class

End Namespace
