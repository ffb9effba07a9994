' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars bar items), written from the program's callers.
' Each bar item is shown as one Windows Forms tool strip item per link (on a bar, a ribbon group or a
' status bar); clicking a link raises ItemClick with the item.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
    End Enum

    Public Enum BarStaticItemSize
        None = 0
        Content = 1
        Spring = 2
    End Enum

    Public Enum BarButtonStyle
        [Default] = 0
        DropDown = 1
        Check = 2
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
        Width = 4
        KeyTip = 8
        [Default] = 16
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Private ReadOnly fItem As BarItem
        ''' <summary>
        ''' The link argument is dropped and the class has no Link property, unlike DevExpress,
        ''' whose ItemClickEventArgs also exposes the clicked link as well as the item.
        ''' </summary>
        Public Sub New(item As BarItem, link As BarItemLink)
            fItem = item
        End Sub
        Public ReadOnly Property Item As BarItem
            Get
                Return fItem
            End Get
        End Property
    End Class

    ''' <summary>One place where an item is shown: the item and the tool strip item that shows it.</summary>
    Public Class BarItemLink
        Friend ReadOnly ToolItem As ToolStripItem
        Private ReadOnly fItem As BarItem
        Friend Sub New(item As BarItem, toolItem As ToolStripItem)
            fItem = item
            Me.ToolItem = toolItem
        End Sub
        Public ReadOnly Property Item As BarItem
            Get
                Return fItem
            End Get
        End Property
        Public ReadOnly Property Caption As String
            Get
                Return fItem.Caption
            End Get
        End Property
        Public Property BeginGroup As Boolean
    End Class

    ''' <summary>A shortcut key of an item.</summary>
    Public Class BarShortcut
        Private ReadOnly fKey As Keys
        Public Sub New(key As Keys)
            fKey = key
        End Sub
        Public ReadOnly Property Key As Keys
            Get
                Return fKey
            End Get
        End Property
    End Class

    ''' <summary>An item category of a bar manager.</summary>
    Public Class BarManagerCategory
        Public Sub New()
        End Sub
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub
        Public Property Name As String
        Public Property Guid As Guid
    End Class

    ''' <summary>How an item is linked into a bar (or a sub menu) by the Designer.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' In this stub the userDefine argument is ignored and no UserDefine value is kept, unlike
        ''' DevExpress, whose LinkPersistInfo stores which link settings the Designer overrode.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' In this stub userDefine, caption and mostRecentlyUsed are ignored, so a link never gets
        ''' its own caption and always shows the item's caption, unlike DevExpress, where
        ''' LinkPersistInfo keeps a per-link caption and these flags.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer)
            Me.Item = item
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
        End Sub
        ''' <summary>
        ''' In this stub keyTip is also dropped, unlike DevExpress, where the link info keeps its
        ''' key tip.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, keyTip As String, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, caption, beginGroup, mostRecentlyUsed, visible, width)
            Me.PaintStyle = paintStyle
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle
    End Class

    ''' <summary>Images of an item.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BarItemImageOptions
        Friend Owner As BarItem
        Private fImage, fLargeImage As Image
        Private fImageIndex As Integer = -1
        Private fLargeImageIndex As Integer = -1
        Public Property Image As Image
            Get
                Return fImage
            End Get
            Set(value As Image)
                fImage = value : Changed()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return fLargeImage
            End Get
            Set(value As Image)
                fLargeImage = value : Changed()
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return fImageIndex
            End Get
            Set(value As Integer)
                fImageIndex = value : Changed()
            End Set
        End Property
        Public Property LargeImageIndex As Integer
            Get
                Return fLargeImageIndex
            End Get
            Set(value As Integer)
                fLargeImageIndex = value : Changed()
            End Set
        End Property
        ''' <summary>
        ''' In this stub ImageIndexDisabled and DisabledLargeImageIndex are only stored and GetImage
        ''' never reads them, so a disabled item keeps its normal image, unlike DevExpress, which
        ''' draws a disabled item with the image these indexes name.
        ''' </summary>
        Public Property ImageIndexDisabled As Integer = -1
        Public Property DisabledLargeImageIndex As Integer = -1
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.UpdateLinks()
        End Sub
    End Class

    ''' <summary>Appearances of an item by state.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject()
    End Class

    ''' <summary>Base of all bar and ribbon items.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public MustInherit Class BarItem
        Inherits Component

        Private ReadOnly fLinks As New List(Of BarItemLink)
        Private fCaption As String = ""
        Private fEnabled As Boolean = True
        Private fVisibility As BarItemVisibility = BarItemVisibility.Always
        Private fHint As String
        Private fDescription As String
        Private fSuperTip As DevExpress.Utils.SuperToolTip
        Private ReadOnly fImageOptions As New BarItemImageOptions()
        Private fPaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
        Private fWidth As Integer

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            fImageOptions.Owner = Me
            AddHandler ItemAppearance.Normal.Changed, Sub(s, e) UpdateLinks()
        End Sub

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property CategoryGuid As Guid
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property ItemAppearance As New BarItemAppearances()

        ''' <summary>The bar manager or ribbon the item belongs to; images are taken from it.</summary>
        Public Property Manager As Object

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = If(value, "")
                UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value
                UpdateLinks()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return fVisibility
            End Get
            Set(value As BarItemVisibility)
                fVisibility = value
                UpdateLinks()
            End Set
        End Property

        ''' <summary>Visibility as a Boolean: True is Always, False is Never.</summary>
        Public Property Visible As Boolean
            Get
                Return fVisibility <> BarItemVisibility.Never
            End Get
            Set(value As Boolean)
                Visibility = If(value, BarItemVisibility.Always, BarItemVisibility.Never)
            End Set
        End Property

        Public Property Hint As String
            Get
                Return fHint
            End Get
            Set(value As String)
                fHint = value
                UpdateLinks()
            End Set
        End Property

        Public Property Description As String
            Get
                Return fDescription
            End Get
            Set(value As String)
                fDescription = value
                UpdateLinks()
            End Set
        End Property

        Public Property SuperTip As DevExpress.Utils.SuperToolTip
            Get
                Return fSuperTip
            End Get
            Set(value As DevExpress.Utils.SuperToolTip)
                fSuperTip = value
                UpdateLinks()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return fPaintStyle
            End Get
            Set(value As BarItemPaintStyle)
                fPaintStyle = value
                UpdateLinks()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return fWidth
            End Get
            Set(value As Integer)
                fWidth = value
                UpdateLinks()
            End Set
        End Property

        Public ReadOnly Property ImageOptions As BarItemImageOptions
            Get
                Return fImageOptions
            End Get
        End Property

        Public Property ImageIndex As Integer
            Get
                Return fImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                fImageOptions.ImageIndex = value
            End Set
        End Property

        Public Property LargeImageIndex As Integer
            Get
                Return fImageOptions.LargeImageIndex
            End Get
            Set(value As Integer)
                fImageOptions.LargeImageIndex = value
            End Set
        End Property

        Public Property ImageIndexDisabled As Integer
            Get
                Return fImageOptions.ImageIndexDisabled
            End Get
            Set(value As Integer)
                fImageOptions.ImageIndexDisabled = value
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return fImageOptions.Image
            End Get
            Set(value As Image)
                fImageOptions.Image = value
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return fImageOptions.LargeImage
            End Get
            Set(value As Image)
                fImageOptions.LargeImage = value
            End Set
        End Property

        Public ReadOnly Property Links As List(Of BarItemLink)
            Get
                Return fLinks
            End Get
        End Property

        ''' <summary>Raises ItemClick as a click on the item's first link would.</summary>
        Public Sub PerformClick()
            OnClick(If(fLinks.Count > 0, fLinks(0), Nothing))
        End Sub

        Protected Friend Overridable Sub OnClick(link As BarItemLink)
            If Not fEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        ''' <summary>The tool strip item that shows this kind of item.</summary>
        Protected Overridable Function CreateToolItem() As ToolStripItem
            Return New ToolStripButton()
        End Function

        ''' <summary>Makes a new link of the item (large: image above the caption, as in a ribbon group).</summary>
        Friend Function CreateLink(large As Boolean, Optional info As LinkPersistInfo = Nothing) As BarItemLink
            Dim t As ToolStripItem = CreateToolItem()
            Dim link As New BarItemLink(Me, t)
            If info IsNot Nothing Then link.BeginGroup = info.BeginGroup
            t.Tag = If(large, "large", Nothing)
            AddHandler t.Click, Sub(s, e) OnClick(link)
            fLinks.Add(link)
            UpdateLink(link)
            Return link
        End Function

        Friend Sub UpdateLinks()
            For Each l In fLinks
                UpdateLink(l)
            Next
        End Sub

        Protected Overridable Sub UpdateLink(link As BarItemLink)
            Dim t As ToolStripItem = link.ToolItem
            Dim large As Boolean = TypeOf t.Tag Is String
            t.Name = Name
            t.Text = fCaption
            t.Enabled = fEnabled
            t.Available = fVisibility = BarItemVisibility.Always OrElse fVisibility = BarItemVisibility.OnlyInRuntime
            t.ToolTipText = TipText()
            If fAlignmentRight() Then t.Alignment = ToolStripItemAlignment.Right
            Dim img As Image = GetImage(large)
            t.Image = img
            If img IsNot Nothing AndAlso large Then
                t.TextImageRelation = TextImageRelation.ImageAboveText
                t.ImageScaling = ToolStripItemImageScaling.None
            End If
            If img IsNot Nothing AndAlso fPaintStyle = BarItemPaintStyle.Standard AndAlso Not large AndAlso fCaption <> "" AndAlso TypeOf Me Is BarButtonItem Then
                t.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            If ItemAppearance.Normal.Options.UseFont Then t.Font = ItemAppearance.Normal.Font
            If ItemAppearance.Normal.Options.UseForeColor Then t.ForeColor = ItemAppearance.Normal.ForeColor
        End Sub

        Private Function fAlignmentRight() As Boolean
            Return Alignment = BarItemLinkAlignment.Right
        End Function

        Private Function TipText() As String
            If Not String.IsNullOrEmpty(fHint) Then Return fHint
            If fSuperTip IsNot Nothing Then
                Try
                    Dim parts As New List(Of String)
                    For Each it As Object In fSuperTip.Items
                        Dim s As String = Nothing
                        Try
                            s = CStr(it.Text)
                        Catch
                        End Try
                        If Not String.IsNullOrEmpty(s) Then parts.Add(s)
                    Next
                    If parts.Count > 0 Then Return String.Join(Environment.NewLine, parts)
                Catch
                End Try
            End If
            If Not String.IsNullOrEmpty(fDescription) Then Return fDescription
            Return fCaption
        End Function

        ''' <summary>The item's own image, or the one its index names in the manager's image list.</summary>
        Private Function GetImage(large As Boolean) As Image
            If large AndAlso fImageOptions.LargeImage IsNot Nothing Then Return fImageOptions.LargeImage
            If fImageOptions.Image IsNot Nothing Then Return fImageOptions.Image
            If Manager Is Nothing Then Return Nothing
            Try
                If large AndAlso fImageOptions.LargeImageIndex >= 0 Then
                    Dim img = ImageFrom(Manager.LargeImages, fImageOptions.LargeImageIndex)
                    If img IsNot Nothing Then Return img
                End If
                If fImageOptions.ImageIndex >= 0 Then Return ImageFrom(Manager.Images, fImageOptions.ImageIndex)
                If Not large AndAlso fImageOptions.LargeImageIndex >= 0 Then Return ImageFrom(Manager.LargeImages, fImageOptions.LargeImageIndex)
            Catch
            End Try
            Return Nothing
        End Function

        Friend Shared Function ImageFrom(list As Object, index As Integer) As Image
            If list Is Nothing OrElse index < 0 Then Return Nothing
            Try
                Dim il = TryCast(list, ImageList)
                If il IsNot Nothing Then Return If(index < il.Images.Count, il.Images(index), Nothing)
                Dim images As Object = list.Images
                If index < CInt(images.Count) Then Return TryCast(images(index), Image)
            Catch
            End Try
            Return Nothing
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each l In fLinks
                    l.ToolItem.Dispose()
                Next
                fLinks.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        ''' <summary>
        ''' In this stub ButtonStyle is only stored: a Check button does not toggle on click and a
        ''' DropDown button opens no menu, unlike DevExpress, where a Check-style BarButtonItem
        ''' flips its Down state when clicked.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Protected Overrides Sub UpdateLink(link As BarItemLink)
            link.ToolItem.Tag = "large"
            MyBase.UpdateLink(link)
        End Sub
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private fChecked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value
                UpdateLinks()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property
        Protected Friend Overrides Sub OnClick(link As BarItemLink)
            If Enabled Then Checked = Not Checked
            MyBase.OnClick(link)
        End Sub
        Protected Overrides Sub UpdateLink(link As BarItemLink)
            MyBase.UpdateLink(link)
            Dim b = TryCast(link.ToolItem, ToolStripButton)
            If b IsNot Nothing Then b.Checked = fChecked
        End Sub
    End Class

    ''' <summary>A caption (status text) on a bar.</summary>
    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Public Property Size As Size
        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripStatusLabel()
        End Function
        Protected Overrides Sub UpdateLink(link As BarItemLink)
            MyBase.UpdateLink(link)
            Dim l = TryCast(link.ToolItem, ToolStripStatusLabel)
            If l Is Nothing Then Return
            l.Spring = AutoSize = BarStaticItemSize.Spring
            l.TextAlign = If(TextAlignment = StringAlignment.Far, ContentAlignment.MiddleRight, If(TextAlignment = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            If AutoSize = BarStaticItemSize.None AndAlso Width > 0 Then
                l.AutoSize = False
                l.Width = Width
            End If
        End Sub
    End Class

    ''' <summary>A menu of links on a bar.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public Sub New()
            LinksPersistInfo.Added = Sub(info)
                                         For Each l In Links
                                             AddSubLink(TryCast(l.ToolItem, ToolStripDropDownButton), info)
                                         Next
                                     End Sub
        End Sub
        Public ReadOnly Property LinksPersistInfo As New BarCollection(Of LinkPersistInfo)
        Protected Overrides Function CreateToolItem() As ToolStripItem
            Dim d As New ToolStripDropDownButton()
            For Each info In LinksPersistInfo
                AddSubLink(d, info)
            Next
            Return d
        End Function
        Private Sub AddSubLink(d As ToolStripDropDownButton, info As LinkPersistInfo)
            If d Is Nothing OrElse info Is Nothing OrElse info.Item Is Nothing OrElse info.Item Is Me Then Return
            If info.Item.Manager Is Nothing Then info.Item.Manager = Manager
            If info.BeginGroup AndAlso d.DropDownItems.Count > 0 Then d.DropDownItems.Add(New ToolStripSeparator())
            d.DropDownItems.Add(info.Item.CreateLink(False, info).ToolItem)
        End Sub
    End Class

    ''' <summary>A list of the MDI children of the form; each entry activates its child.</summary>
    Public Class BarMdiChildrenListItem
        Inherits BarItem
        Protected Overrides Function CreateToolItem() As ToolStripItem
            Dim d As New ToolStripDropDownButton()
            AddHandler d.DropDownOpening, Sub(s, e)
                                             d.DropDownItems.Clear()
                                             Dim f As Form = TryCast(TryCast(Manager, BarManager)?.Form, Form)
                                             If f Is Nothing Then f = TryCast(d.Owner?.FindForm(), Form)
                                             If f Is Nothing Then Return
                                             For Each c As Form In f.MdiChildren
                                                 Dim child As Form = c
                                                 d.DropDownItems.Add(child.Text, Nothing, Sub(s2, e2) child.Activate())
                                             Next
                                         End Sub
            Return d
        End Function
    End Class

    ''' <summary>An item that shows a repository item's editor on a bar and keeps the edited value.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private fEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Private fEditValue As Object
        Private fSyncing As Boolean

        Public Event EditValueChanged As EventHandler

        Public Property EditWidth As Integer
        Public Property EditHeight As Integer
        Public Property CausesValidation As Boolean

        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return fEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                fEdit = value
                For Each l In Links
                    Dim h = TryCast(l.ToolItem, ToolStripControlHost)
                    If h IsNot Nothing Then h.Control.Tag = Nothing
                Next
                UpdateLinks()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                If Object.Equals(fEditValue, value) Then Return
                fEditValue = value
                PushValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Dim host As New ToolStripControlHost(New Panel())
            host.AutoSize = False
            Return host
        End Function

        Protected Overrides Sub UpdateLink(link As BarItemLink)
            Dim host = TryCast(link.ToolItem, ToolStripControlHost)
            host.Name = Name
            host.Enabled = Enabled
            host.Available = Visibility = BarItemVisibility.Always OrElse Visibility = BarItemVisibility.OnlyInRuntime
            host.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            Dim panel = TryCast(host.Control, Panel)
            If panel Is Nothing Then Return
            ' The panel holds a caption label and the editor of the repository item.
            If panel.Tag Is Nothing Then
                panel.Controls.Clear()
                Dim editor As Control = CreateEditor()
                panel.Tag = editor
                If editor IsNot Nothing Then
                    editor.Dock = DockStyle.Fill
                    panel.Controls.Add(editor)
                    HookEditor(editor)
                End If
                Dim lbl As New Label With {.AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}
                panel.Controls.Add(lbl)
            End If
            For Each c As Control In panel.Controls
                If TypeOf c Is Label Then
                    c.Text = Caption
                    c.Visible = Caption <> "" AndAlso (PaintStyle <> BarItemPaintStyle.Standard OrElse TypeOf Manager Is DevExpress.XtraBars.Ribbon.RibbonControl)
                End If
            Next
            Dim labelWidth As Integer = 0
            For Each c As Control In panel.Controls
                If TypeOf c Is Label AndAlso c.Visible Then labelWidth = c.PreferredSize.Width
            Next
            Dim w As Integer = If(EditWidth > 0, EditWidth, If(Width > 0, Width, 100))
            host.Size = New Size(labelWidth + w, Math.Max(22, EditHeight))
            panel.Size = host.Size
            panel.MinimumSize = host.Size
            PushValue()
        End Sub

        ''' <summary>The editor the repository item makes (a text box where it makes none).</summary>
        Private Function CreateEditor() As Control
            Dim editor As Control = Nothing
            If fEdit IsNot Nothing Then
                Try
                    editor = CType(CObj(fEdit).CreateEditor(), Control)
                Catch
                    editor = Nothing
                End Try
            End If
            If editor Is Nothing Then editor = New TextBox()
            Return editor
        End Function

        Private Sub HookEditor(editor As Control)
            Dim handler As EventHandler = Sub(s, e)
                                              If fSyncing Then Return
                                              Dim v As Object
                                              Try
                                                  v = CObj(editor).EditValue
                                              Catch
                                                  v = editor.Text
                                              End Try
                                              If Object.Equals(fEditValue, v) Then Return
                                              fEditValue = v
                                              fSyncing = True
                                              Try
                                                  PushValue()
                                              Finally
                                                  fSyncing = False
                                              End Try
                                              RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                          End Sub
            Dim ev = TypeDescriptor.GetEvents(editor).Find("EditValueChanged", False)
            If ev IsNot Nothing Then
                ev.AddEventHandler(editor, handler)
            Else
                AddHandler editor.TextChanged, handler
            End If
        End Sub

        Private Sub PushValue()
            Dim was = fSyncing
            fSyncing = True
            Try
                For Each l In Links
                    Dim host = TryCast(l.ToolItem, ToolStripControlHost)
                    Dim editor = TryCast(host?.Control?.Tag, Control)
                    If editor Is Nothing Then Continue For
                    Try
                        CObj(editor).EditValue = fEditValue
                    Catch
                        editor.Text = If(fEditValue Is Nothing, "", fEditValue.ToString())
                    End Try
                Next
            Finally
                fSyncing = was
            End Try
        End Sub
    End Class

End Namespace
