' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), written from the program's callers.
' The ribbon is a panel docked on top of the form: a tool strip of page tabs and, below it, the groups of the
' selected page, each a tool strip of its item links over the group's caption. The status bar is a status strip.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonControlStyle
        [Default] = 0
        Office2007 = 1
        Office2010 = 2
        Office2013 = 3
        MacOffice = 4
        TabletOffice = 5
        OfficeUniversal = 6
        Office2019 = 7
    End Enum

    ''' <summary>The links of a ribbon group, status bar or page header.</summary>
    Public Class RibbonLinkCollection
        Inherits Collection(Of BarItemLink)
        Friend Owner As Object
        Friend Changed As Action
        Friend Ribbon As Func(Of RibbonControl)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim r As RibbonControl = If(Ribbon IsNot Nothing, Ribbon(), Nothing)
            If item.Manager Is Nothing Then item.Manager = r
            Dim large As Boolean = TypeOf Owner Is RibbonPageGroup AndAlso
                (TypeOf item Is BarLargeButtonItem OrElse (item.RibbonStyle And RibbonItemStyles.Large) = RibbonItemStyles.Large OrElse
                 (item.RibbonStyle = RibbonItemStyles.Default AndAlso TypeOf item Is BarButtonItem))
            Dim link = item.CreateLink(large)
            link.BeginGroup = beginGroup
            MyBase.Add(link)
            If Changed IsNot Nothing Then Changed()
            Return link
        End Function

        ''' <summary>
        ''' The key tip is dropped in this stub. DevExpress gives it to the new link as its key tip.
        ''' </summary>
        Public Overloads Function Add(item As BarItem, keyTip As String) As BarItemLink
            Return Add(item, False)
        End Function
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)
        Friend Owner As RibbonPage
        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = Owner
            Owner.Changed()
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPageGroup
            Get
                Return Me.FirstOrDefault(Function(g) String.Equals(g.Name, name, StringComparison.OrdinalIgnoreCase) OrElse g.Text = name)
            End Get
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)
        Friend Ribbon As RibbonControl
        Friend Category As RibbonPageCategory
        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            If Category IsNot Nothing Then
                item.Category = Category
                If Category.Ribbon IsNot Nothing Then Category.Ribbon.PageAdded(item)
            ElseIf Ribbon IsNot Nothing Then
                Ribbon.PageAdded(item)
            End If
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPage
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) OrElse p.Text = name)
            End Get
        End Property
    End Class

    ''' <summary>A group of item links on a ribbon page.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonPageGroup
        Inherits Component

        Private fText As String = ""
        Private fVisible As Boolean = True
        Friend ReadOnly Box As New Panel()
        Private ReadOnly fStrip As New ToolStrip()
        Private ReadOnly fCaption As New Label()
        Private fFitting As Boolean

        Public Sub New()
            fStrip.GripStyle = ToolStripGripStyle.Hidden
            fStrip.Dock = DockStyle.None
            fStrip.AutoSize = True
            fStrip.CanOverflow = False
            fStrip.Location = New Point(0, 0)
            fCaption.AutoSize = False
            fCaption.TextAlign = ContentAlignment.MiddleCenter
            fCaption.Dock = DockStyle.Bottom
            fCaption.Height = 16
            fCaption.ForeColor = SystemColors.GrayText
            Box.Controls.Add(fStrip)
            Box.Controls.Add(fCaption)
            Box.Margin = New Padding(0, 0, 4, 0)
            AddHandler fStrip.SizeChanged, Sub(s, e) FitBox()
            ItemLinks.Owner = Me
            ItemLinks.Ribbon = Function() If(Page Is Nothing, Nothing, Page.Ribbon)
            ItemLinks.Changed = AddressOf LinksChanged
        End Sub

        Public Property Name As String
        ''' <summary>
        ''' ShowCaptionButton is only stored, and no caption button is drawn in this stub.
        ''' DevExpress shows one beside the group's caption when it is true.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public Property Page As RibbonPage
        Public ReadOnly Property ItemLinks As New RibbonLinkCollection()

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = If(value, "")
                fCaption.Text = fText
                FitBox()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                Box.Visible = value
            End Set
        End Property

        Private Sub LinksChanged()
            Dim last = ItemLinks(ItemLinks.Count - 1)
            If last.BeginGroup AndAlso fStrip.Items.Count > 0 Then fStrip.Items.Add(New ToolStripSeparator())
            fStrip.Items.Add(last.ToolItem)
            FitBox()
        End Sub

        Private Sub FitBox()
            If fFitting Then Return
            fFitting = True
            Try
                Dim s = fStrip.PreferredSize
                Dim w = Math.Max(s.Width, TextRenderer.MeasureText(fText, fCaption.Font).Width + 8)
                fStrip.Size = New Size(w, s.Height)
                Box.Size = New Size(w, Math.Max(s.Height, 24) + fCaption.Height)
            Finally
                fFitting = False
            End Try
        End Sub
    End Class

    ''' <summary>A page of a ribbon: its groups are shown when the page is selected.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonPage
        Inherits Component

        Private fText As String = ""
        Private fVisible As Boolean = True
        Friend ReadOnly Body As New FlowLayoutPanel()
        Friend Tab As ToolStripButton

        Public Sub New()
            ' Groups wider than the ribbon are simply cut off here, with no scrolling or wrapping.
            ' DevExpress shrinks and collapses groups to fit instead.
            Body.WrapContents = False
            Body.AutoScroll = False
            Body.Dock = DockStyle.Fill
            Body.Padding = New Padding(2)
            Groups.Owner = Me
        End Sub

        Public Property Name As String
        Public Property Ribbon As RibbonControl
        Public Property Category As RibbonPageCategory
        Public ReadOnly Property Groups As New RibbonPageGroupCollection()

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = If(value, "")
                If Tab IsNot Nothing Then Tab.Text = fText
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                If Tab IsNot Nothing Then Tab.Available = value
            End Set
        End Property

        Friend Sub Changed()
            For Each g In Groups
                If g.Box.Parent IsNot Body Then Body.Controls.Add(g.Box)
            Next
            If Ribbon IsNot Nothing Then Ribbon.FitHeight()
        End Sub
    End Class

    ''' <summary>A coloured category of contextual pages.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonPageCategory
        Inherits Component
        Public Sub New()
            Pages.Category = Me
        End Sub
        Public Property Name As String
        Public Property Text As String
        Public Property Color As Color
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property Pages As New RibbonPageCollection()
    End Class

    Public Class RibbonPageCategoryCollection
        Inherits Collection(Of RibbonPageCategory)
        Friend Ribbon As RibbonControl
        Public Sub AddRange(categories As RibbonPageCategory())
            For Each c In categories
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageCategory)
            MyBase.InsertItem(index, item)
            item.Ribbon = Ribbon
            For Each p In item.Pages
                ' Category pages get ordinary tabs among the others, with no category caption or
                ' colour above them. DevExpress marks contextual pages with their category's
                ' caption and colour.
                Ribbon.PageAdded(p)
            Next
        End Sub
    End Class

    ''' <summary>The quick access toolbar of a ribbon.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RibbonQuickToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>Image options of the application button.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RibbonApplicationButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>The item that collapses and expands a ribbon (never shown here).</summary>
    Public Class RibbonExpandCollapseItem
        Inherits BarButtonItem
    End Class

    ''' <summary>The ribbon: page tabs and the groups of the selected page, docked on top of its form.</summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly fTabs As New ToolStrip()
        Private ReadOnly fBodyHost As New Panel()
        Private fSelected As RibbonPage
        Private fStatusBar As RibbonStatusBar


        ''' <summary>
        ''' Only page tabs and the selected page's groups are built. No application button, quick
        ''' access toolbar or search box appears, and RibbonStyle is not read. DevExpress draws
        ''' these parts and paints the ribbon in the chosen style.
        ''' </summary>
        Public Sub New()
            Dock = DockStyle.Top
            fTabs.GripStyle = ToolStripGripStyle.Hidden
            fTabs.Dock = DockStyle.Top
            fTabs.RenderMode = ToolStripRenderMode.System
            fBodyHost.Dock = DockStyle.Fill
            Controls.Add(fBodyHost)
            Controls.Add(fTabs)
            Pages.Ribbon = Me
            PageCategories.Ribbon = Me
            Items.Added = Sub(i) If i.Manager Is Nothing Then i.Manager = Me
            PageHeaderItemLinks.Owner = Me
            PageHeaderItemLinks.Ribbon = Function() Me
            PageHeaderItemLinks.Changed = Sub()
                                              Dim t = PageHeaderItemLinks(PageHeaderItemLinks.Count - 1).ToolItem
                                              t.Alignment = ToolStripItemAlignment.Right
                                              fTabs.Items.Add(t)
                                          End Sub
            Height = fTabs.PreferredSize.Height
        End Sub

        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public ReadOnly Property PageCategories As New RibbonPageCategoryCollection()
        Public ReadOnly Property Items As New BarCollection(Of BarItem)
        Public ReadOnly Property RepositoryItems As New BarCollection(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property PageHeaderItemLinks As New RibbonLinkCollection()
        Public ReadOnly Property Toolbar As New RibbonQuickToolbar()
        Public ReadOnly Property ExpandCollapseItem As New RibbonExpandCollapseItem()
        Public ReadOnly Property ApplicationButtonImageOptions As New RibbonApplicationButtonImageOptions()
        Public ReadOnly Property SearchEditItem As New BarEditItem()
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean

        Public Property StatusBar As RibbonStatusBar
            Get
                Return fStatusBar
            End Get
            Set(value As RibbonStatusBar)
                fStatusBar = value
                If value IsNot Nothing AndAlso value.Ribbon Is Nothing Then value.Ribbon = Me
            End Set
        End Property

        ''' <summary>The selected page; a page of another ribbon (a child form's) is selected in its own ribbon.</summary>
        Public Property SelectedPage As RibbonPage
            Get
                Return fSelected
            End Get
            Set(value As RibbonPage)
                If value IsNot Nothing AndAlso value.Ribbon IsNot Nothing AndAlso value.Ribbon IsNot Me Then
                    value.Ribbon.SelectedPage = value
                    Return
                End If
                If value Is fSelected Then Return
                fSelected = value
                fBodyHost.Controls.Clear()
                For Each p In AllPages()
                    If p.Tab IsNot Nothing Then p.Tab.Checked = p Is value
                Next
                If value IsNot Nothing Then fBodyHost.Controls.Add(value.Body)
                FitHeight()
            End Set
        End Property

        ''' <summary>The pages of the ribbon and of its categories, in order.</summary>
        Private Function AllPages() As List(Of RibbonPage)
            Dim result As New List(Of RibbonPage)(Pages)
            For Each c In PageCategories
                result.AddRange(c.Pages)
            Next
            Return result
        End Function

        Friend Sub PageAdded(p As RibbonPage)
            p.Ribbon = Me
            If p.Tab Is Nothing Then
                p.Tab = New ToolStripButton(p.Text) With {.CheckOnClick = False, .Available = p.Visible}
                Dim page As RibbonPage = p
                AddHandler p.Tab.Click, Sub(s, e) SelectedPage = page
                Dim index As Integer = 0
                For Each t As ToolStripItem In fTabs.Items
                    If t.Alignment = ToolStripItemAlignment.Left Then index += 1
                Next
                fTabs.Items.Insert(index, p.Tab)
            End If
            For Each g In p.Groups
                For Each l In g.ItemLinks
                    If l.Item.Manager Is Nothing Then l.Item.Manager = Me
                    l.Item.UpdateLinks()
                Next
            Next
            p.Changed()
            If fSelected Is Nothing AndAlso p.Visible Then SelectedPage = p
        End Sub

        Friend Sub FitHeight()
            Dim h As Integer = fTabs.PreferredSize.Height
            If fSelected IsNot Nothing Then
                Dim body As Integer = 0
                For Each g In fSelected.Groups
                    body = Math.Max(body, g.Box.Height)
                Next
                h += body + fSelected.Body.Padding.Vertical + 2
            End If
            Height = h
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each it In Items
                it.UpdateLinks()
            Next
            FitHeight()
        End Sub
    End Class

    ''' <summary>The status bar of a ribbon form: a status strip of item links.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Private fRibbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
            SizingGrip = False
            ItemLinks.Owner = Me
            ItemLinks.Ribbon = Function() fRibbon
            ItemLinks.Changed = Sub()
                                    Dim l = ItemLinks(ItemLinks.Count - 1)
                                    If l.BeginGroup AndAlso Items.Count > 0 Then Items.Add(New ToolStripSeparator())
                                    Items.Add(l.ToolItem)
                                End Sub
        End Sub

        Public ReadOnly Property ItemLinks As New RibbonLinkCollection()

        Public Property Ribbon As RibbonControl
            Get
                Return fRibbon
            End Get
            Set(value As RibbonControl)
                fRibbon = value
                If value IsNot Nothing Then
                    For Each l In ItemLinks
                        If l.Item.Manager Is Nothing Then l.Item.Manager = value
                        l.Item.UpdateLinks()
                    Next
                End If
            End Set
        End Property
    End Class

    ''' <summary>A form whose top is a ribbon.</summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Setting Ribbon or StatusBar only keeps the reference, and the form keeps a standard
        ''' frame. DevExpress merges the ribbon into the RibbonForm's title bar.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

End Namespace
