' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), written from the program's callers.
' A layout control is a Windows Forms panel that puts each item's control where the Designer's Location and
' Size of the item (inside its groups) say, with the item's caption drawn beside or above it. There is no
' layout engine: hidden items leave their place empty.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        Always = 0
        Never = 1
        OnlyInCustomization = 2
        OnlyInRuntime = 3
    End Enum

    ''' <summary>Inner spacing of a layout item or group.</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property All As Integer
            Get
                Return If(Left = Right AndAlso Right = Top AndAlso Top = Bottom, Left, -1)
            End Get
            Set(value As Integer)
                Left = value : Right = value : Top = value : Bottom = value
            End Set
        End Property
    End Structure

End Namespace

Namespace Global.DevExpress.XtraLayout

    Public Enum TextAlignModeItem
        UseParentOptions = 0
        AutoSize = 1
        CustomSize = 2
        AlignInGroups = 3
        AutoSizeInLayoutControl = 4
    End Enum

    Public Enum TextAlignModeGroup
        UseParentOptions = 0
        AlignLocal = 1
        AlignWithChildren = 2
        AutoSize = 3
        CustomSize = 4
    End Enum

    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment = 1
        Custom = 2
    End Enum

    ''' <summary>Text options of the items of a group.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeGroup
    End Class

    ''' <summary>Base of layout items and groups: a place, a size and a caption.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private fText As String = ""
        Private fLocation As Point
        Private fSize As Size
        Private fTextVisible As Boolean = True
        Private fVisibility As Utils.LayoutVisibility = Utils.LayoutVisibility.Always
        Private fTextSize As Size
        Private fTextLocation As DevExpress.Utils.Locations = DevExpress.Utils.Locations.Default
        Friend AbsoluteBounds As Rectangle

        Public Sub New()
            AddHandler AppearanceItemCaption.Changed, Sub(s, e) Changed()
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property CustomizationFormText As String
        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHide As Boolean = True
        Public Property Padding As Utils.Padding
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are only stored here: items keep their Designer
        ''' size, while DevExpress keeps items within these limits when the control resizes.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextAlignMode As TextAlignModeItem
        Public Property Parent As LayoutControlGroup
        Public ReadOnly Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject()

        ''' <summary>The layout control the item is shown in (through its groups).</summary>
        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim g As BaseLayoutItem = Me
                While g IsNot Nothing
                    Dim grp = TryCast(g, LayoutControlGroup)
                    If grp IsNot Nothing AndAlso grp.OwnerControl IsNot Nothing Then Return grp.OwnerControl
                    g = g.Parent
                End While
                Return Nothing
            End Get
        End Property

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return fLocation
            End Get
            Set(value As Point)
                fLocation = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return fSize
            End Get
            Set(value As Size)
                fSize = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return fSize.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, fSize.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return fSize.Height
            End Get
            Set(value As Integer)
                Size = New Size(fSize.Width, value)
            End Set
        End Property

        Public Property TextSize As Size
            Get
                Return fTextSize
            End Get
            Set(value As Size)
                fTextSize = value
                Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return fTextVisible
            End Get
            Set(value As Boolean)
                fTextVisible = value
                Changed()
            End Set
        End Property

        Public Property TextLocation As DevExpress.Utils.Locations
            Get
                Return fTextLocation
            End Get
            Set(value As DevExpress.Utils.Locations)
                fTextLocation = value
                Changed()
            End Set
        End Property

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return fVisibility
            End Get
            Set(value As Utils.LayoutVisibility)
                If fVisibility = value Then Return
                fVisibility = value
                OnVisibilityChanged()
                Changed()
            End Set
        End Property

        ''' <summary>True when the item and all its groups are shown.</summary>
        Public ReadOnly Property Visible As Boolean
            Get
                Dim it As BaseLayoutItem = Me
                While it IsNot Nothing
                    If it.fVisibility = Utils.LayoutVisibility.Never OrElse it.fVisibility = Utils.LayoutVisibility.OnlyInCustomization Then Return False
                    it = it.Parent
                End While
                Return True
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub

        ''' <summary>Shows or hides the controls of the item (and of the items inside a group).</summary>
        Friend Overridable Sub OnVisibilityChanged()
        End Sub

        Friend Sub Changed()
            Dim lc = Owner
            If lc IsNot Nothing Then lc.RequestLayout()
        End Sub
    End Class

    ''' <summary>An item that shows one control with its caption.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private fControl As Control
        Private fDistance As Integer = -1
        Private fContentVisible As Boolean = True

        Public Property Control As Control
            Get
                Return fControl
            End Get
            Set(value As Control)
                fControl = value
                Changed()
            End Set
        End Property

        Public Property TextToControlDistance As Integer
            Get
                If fDistance >= 0 Then Return fDistance
                Dim g = Parent
                While g IsNot Nothing
                    If g.OptionsItemTextSet Then Return g.OptionsItemText.TextToControlDistance
                    g = g.Parent
                End While
                Return 5
            End Get
            Set(value As Integer)
                fDistance = value
                Changed()
            End Set
        End Property

        ''' <summary>False hides the item's control but keeps its place.</summary>
        Public Property ContentVisible As Boolean
            Get
                Return fContentVisible
            End Get
            Set(value As Boolean)
                fContentVisible = value
                OnVisibilityChanged()
            End Set
        End Property

        Friend Overrides Sub OnVisibilityChanged()
            If fControl IsNot Nothing Then fControl.Visible = Visible AndAlso fContentVisible
        End Sub
    End Class

    ''' <summary>An empty place in a layout.</summary>
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>A line that separates items.</summary>
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>A caption without a control.</summary>
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    ''' <summary>A splitter between items (it does not move them here).</summary>
    Public Class SplitterItem
        Inherits BaseLayoutItem
        Public Event Click As EventHandler
        Public Sub New()
            TextVisible = False
        End Sub
        Public Property Inverted As Boolean
        Public Property IsCollapsible As DevExpress.Utils.DefaultBoolean
        Public Property IsCollapsed As Boolean
        Public Property ResizeMode As Integer
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LayoutGroupItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Friend Owner As LayoutControlGroup
        Public Sub AddRange(items As BaseLayoutItem())
            For Each it In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = Owner
            item.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim it = Me(index)
            MyBase.RemoveItem(index)
            it.Parent = Nothing
            Owner.Changed()
        End Sub
    End Class

    ''' <summary>A group of layout items, with or without a border and caption.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private ReadOnly fOptionsItemText As New OptionsItemText()
        Friend OwnerControl As LayoutControl
        Friend OptionsItemTextSet As Boolean = True

        Public Sub New()
            Items.Owner = Me
        End Sub

        Public ReadOnly Property Items As New LayoutGroupItemCollection()
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean
        Public Property AllowDrawBackground As Boolean = True
        Public ReadOnly Property AppearanceGroup As New DevExpress.Utils.AppearanceObject()

        Public ReadOnly Property OptionsItemText As OptionsItemText
            Get
                Return fOptionsItemText
            End Get
        End Property

        Friend Overrides Sub OnVisibilityChanged()
            For Each it In Items
                it.OnVisibilityChanged()
            Next
        End Sub

        ''' <summary>Where the items start inside the group, taken from the Designer's sizes.</summary>
        Friend Function ContentOffset() As Point
            ' The indent is worked out from the space the children leave free. Each side gets half
            ' the spare width, and the top gets the spare height less that side margin. For a
            ' group of 300 by 200 whose items reach to 280 and 170, the result is (10, 20).
            ' DevExpress instead derives the inner area from the group's padding, spacing and
            ' caption.
            If Items.Count = 0 OrElse Size.IsEmpty Then Return Point.Empty
            Dim maxRight, maxBottom As Integer
            For Each it In Items
                maxRight = Math.Max(maxRight, it.Location.X + it.Size.Width)
                maxBottom = Math.Max(maxBottom, it.Location.Y + it.Size.Height)
            Next
            Dim side = Math.Max(0, (Size.Width - maxRight) \ 2)
            Dim top = Math.Max(0, Size.Height - maxBottom - side)
            Return New Point(side, top)
        End Function
    End Class

    ''' <summary>View options of a layout control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsView
        Public Property UseDefaultDragAndDropRendering As Boolean
    End Class

    ''' <summary>Customization form options of a layout control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    ''' <summary>The panel that shows the items of its root group.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private fRoot As LayoutControlGroup
        Private fInLayout As Boolean
        Private fUpdating As Integer
        Private ReadOnly fCaptions As New List(Of Tuple(Of BaseLayoutItem, Rectangle))
        Private ReadOnly fFrames As New List(Of Tuple(Of BaseLayoutItem, Rectangle))

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
            Root = New LayoutControlGroup() With {.Name = "Root", .GroupBordersVisible = False, .TextVisible = False}
        End Sub

        Public ReadOnly Property OptionsView As New OptionsView()
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        Public Property MenuManager As Object

        Public Property Root As LayoutControlGroup
            Get
                Return fRoot
            End Get
            Set(value As LayoutControlGroup)
                If fRoot IsNot Nothing Then fRoot.OwnerControl = Nothing
                fRoot = value
                If value IsNot Nothing Then value.OwnerControl = Me
                RequestLayout()
            End Set
        End Property

        ''' <summary>All items of the layout, groups included.</summary>
        Public ReadOnly Property Items As List(Of BaseLayoutItem)
            Get
                Dim result As New List(Of BaseLayoutItem)
                Collect(fRoot, result)
                Return result
            End Get
        End Property

        Private Shared Sub Collect(g As LayoutControlGroup, result As List(Of BaseLayoutItem))
            If g Is Nothing Then Return
            For Each it In g.Items
                result.Add(it)
                Dim sub_ = TryCast(it, LayoutControlGroup)
                If sub_ IsNot Nothing Then Collect(sub_, result)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            fUpdating += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If fUpdating > 0 Then fUpdating -= 1
            RequestLayout()
        End Sub

        Friend Sub RequestLayout()
            If fUpdating > 0 OrElse fInLayout Then Return
            PlaceItems()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If fUpdating = 0 AndAlso Not fInLayout Then PlaceItems()
        End Sub

        ''' <summary>Puts every item's control at its place and notes where captions are drawn.</summary>
        Private Sub PlaceItems()
            If fRoot Is Nothing Then Return
            fInLayout = True
            Try
                fCaptions.Clear()
                fFrames.Clear()
                PlaceGroup(fRoot, New Point(fRoot.Location.X, fRoot.Location.Y) + New Size(AutoScrollPosition))
            Finally
                fInLayout = False
            End Try
            Invalidate()
        End Sub

        Private Sub PlaceGroup(g As LayoutControlGroup, origin As Point)
            g.AbsoluteBounds = New Rectangle(origin, g.Size)
            If g IsNot fRoot AndAlso g.Visible AndAlso g.GroupBordersVisible Then fFrames.Add(Tuple.Create(CType(g, BaseLayoutItem), g.AbsoluteBounds))
            Dim offset = g.ContentOffset()
            For Each it In g.Items
                Dim abs As New Rectangle(origin.X + offset.X + it.Location.X, origin.Y + offset.Y + it.Location.Y, it.Size.Width, it.Size.Height)
                it.AbsoluteBounds = abs
                Dim grp = TryCast(it, LayoutControlGroup)
                If grp IsNot Nothing Then
                    PlaceGroup(grp, abs.Location)
                    Continue For
                End If
                Dim hidden = TryCast(it, LayoutControlItem)
                If Not it.Visible OrElse (hidden IsNot Nothing AndAlso Not hidden.ContentVisible) Then
                    If hidden IsNot Nothing AndAlso hidden.Control IsNot Nothing Then hidden.Control.Visible = False
                    Continue For
                End If
                If TypeOf it Is SimpleSeparator Then
                    fFrames.Add(Tuple.Create(it, abs))
                    Continue For
                End If
                ' Every item is inset by a fixed 2 pixels on each side and its Padding is not
                ' read, unlike DevExpress, which places the content inside the item's padding.
                Dim inner = Rectangle.Inflate(abs, -2, -2)
                Dim lci = TryCast(it, LayoutControlItem)
                Dim showText = it.TextVisible AndAlso it.Text <> "" AndAlso (lci IsNot Nothing OrElse TypeOf it Is SimpleLabelItem)
                If lci Is Nothing Then
                    If showText Then fCaptions.Add(Tuple.Create(it, inner))
                    Continue For
                End If
                Dim controlRect = inner
                If showText Then
                    Dim dist = lci.TextToControlDistance
                    Dim f = If(it.AppearanceItemCaption.Options.UseFont, it.AppearanceItemCaption.Font, Font)
                    Dim measured = TextRenderer.MeasureText(it.Text, f)
                    ' Only Top moves the caption above the control. Every other TextLocation,
                    ' Right and Bottom included, puts it on the left here, while DevExpress places
                    ' it on the chosen side.
                    If it.TextLocation = DevExpress.Utils.Locations.Top Then
                        Dim th = If(it.TextSize.Height > 0, it.TextSize.Height, measured.Height)
                        fCaptions.Add(Tuple.Create(it, New Rectangle(inner.X, inner.Y, inner.Width, th)))
                        controlRect = New Rectangle(inner.X, inner.Y + th + dist, inner.Width, Math.Max(1, inner.Height - th - dist))
                    Else
                        ' TextAlignMode is not read, so each caption is as wide as its own text
                        ' unless TextSize gives a width. DevExpress can align the caption widths
                        ' across the items of a group or of the control.
                        Dim tw = If(it.TextSize.Width > 0, it.TextSize.Width, measured.Width)
                        fCaptions.Add(Tuple.Create(it, New Rectangle(inner.X, inner.Y, tw, inner.Height)))
                        controlRect = New Rectangle(inner.X + tw + dist, inner.Y, Math.Max(1, inner.Width - tw - dist), inner.Height)
                    End If
                End If
                If lci.Control IsNot Nothing Then
                    If lci.Control.Parent Is Nothing Then Controls.Add(lci.Control)
                    lci.Control.Bounds = controlRect
                End If
            Next
        End Sub

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            PlaceItems()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each fr In fFrames
                If TypeOf fr.Item1 Is SimpleSeparator Then
                    Dim r = fr.Item2
                    If r.Width >= r.Height Then
                        e.Graphics.DrawLine(SystemPens.ControlDark, r.Left, r.Top + r.Height \ 2, r.Right, r.Top + r.Height \ 2)
                    Else
                        e.Graphics.DrawLine(SystemPens.ControlDark, r.Left + r.Width \ 2, r.Top, r.Left + r.Width \ 2, r.Bottom)
                    End If
                    Continue For
                End If
                Dim g = CType(fr.Item1, LayoutControlGroup)
                Dim box = fr.Item2
                box.Width -= 1 : box.Height -= 1
                e.Graphics.DrawRectangle(SystemPens.ControlDark, box)
                If g.TextVisible AndAlso g.Text <> "" Then
                    Dim f = If(g.AppearanceGroup.Options.UseFont, g.AppearanceGroup.Font, New Font(Font, FontStyle.Bold))
                    TextRenderer.DrawText(e.Graphics, g.Text, f, New Point(box.X + 6, box.Y + 3), ForeColor)
                End If
            Next
            For Each c In fCaptions
                Dim ap = c.Item1.AppearanceItemCaption
                Dim f = If(ap.Options.UseFont, ap.Font, Font)
                Dim color = If(ap.Options.UseForeColor, ap.ForeColor, ForeColor)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
                If ap.Options.UseTextOptions Then
                    If ap.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                    If ap.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
                End If
                TextRenderer.DrawText(e.Graphics, c.Item1.Text, f, c.Item2, color, flags)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each it In Items
                Dim sp = TryCast(it, SplitterItem)
                If sp IsNot Nothing AndAlso sp.Visible AndAlso sp.AbsoluteBounds.Contains(e.Location) Then sp.RaiseClick()
            Next
        End Sub
    End Class

End Namespace
