' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls: editor buttons, items, event arguments, styles),
' written from the program's callers.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraEditors.Controls

#Region "Enums"
    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ok = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        Delete = 11
        Search = 12
        Clear = 13
        Separator = 14
        Combo = 15
        SpinUp = 16
        SpinDown = 17
        SpinRight = 18
        SpinLeft = 19
        Ellipsis = 20
        DropDown = 21
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum CheckStyles
        Standard = 0
        Radio = 1
        UserDefined = 2
        Style1 = 3
        Style2 = 4
        Style3 = 5
        Style4 = 6
        Style5 = 7
        Style6 = 8
        Style7 = 9
        Style8 = 10
        Style9 = 11
        Style10 = 12
        Style11 = 13
        Style12 = 14
        Style13 = 15
        Style14 = 16
        Style15 = 17
        Style16 = 18
    End Enum

    Public Enum StyleIndeterminate
        Unchecked = 0
        Grayed = 1
        Inactive = 2
    End Enum

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
    End Enum

    Public Enum ResizeMode
        [Default] = 0
        FrameResize = 1
        LiveResize = 2
    End Enum

    Public Enum BestFitMode
        None = 0
        BestFit = 1
        BestFitResizePopup = 2
    End Enum

    Public Enum SearchMode
        None = 0
        OnlyInPopup = 1
        AutoComplete = 2
        AutoFilter = 3
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default] = 0
        Buffered = 1
    End Enum

    Public Enum PopupFilterMode
        [Default] = 0
        StartsWith = 1
        Contains = 2
    End Enum
#End Region

#Region "Editor buttons"
    ''' <summary>A button shown beside an editor's text (ButtonEdit and its kin).</summary>
    Public Class EditorButton
        Friend Collection As EditorButtonCollection

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String)
            Me.New(kind)
            Me.Caption = caption
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut,
                       appearance As AppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip,
                       enableImageTransparency As Boolean)
            Me.New(kind, caption)
            Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            Me.ImageLocation = imageLocation : Me.Image = image : Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance.Assign(appearance)
            Me.ToolTip = toolTip : Me.Tag = tag : Me.SuperTip = superTip
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageLocation As ImageLocation
        Public Property Image As Image
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property IsDefaultButton As Boolean
        Public ReadOnly Property Appearance As New SerializableAppearanceObject()

        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        ''' <summary>The text the button underneath shows.</summary>
        Public Function GetDisplayCaption() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            ' Predefined kinds show as plain characters on the inner button, whereas DevExpress
            ' paints a glyph image for each predefined kind; kinds not listed here, such as Glyph
            ' or Undo, get an empty caption unless Caption is set.
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Ok : Return "OK"
                Case ButtonPredefines.Right : Return ">"
                Case ButtonPredefines.Left : Return "<"
                Case ButtonPredefines.Up : Return "^"
                Case Else : Return ""
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits Collections.ObjectModel.Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        ''' <summary>The button an editor starts with; the designer's AddRange puts its own buttons in its place.</summary>
        Friend DefaultButton As EditorButton

        Public Sub AddRange(buttons As EditorButton())
            If buttons Is Nothing Then Return
            If Count = 1 AndAlso Me(0) Is DefaultButton Then Clear()
            DefaultButton = Nothing
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            If item IsNot Nothing Then item.Collection = Me
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            If item IsNot Nothing Then item.Collection = Me
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
#End Region

#Region "Event arguments"
    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    ''' <summary>An editor's value being checked before it is taken (a grid's ValidatingEditor).</summary>
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

    Public Delegate Sub ItemCheckEventHandler(sender As Object, e As ItemCheckEventArgs)

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, accept As Boolean)
            Me.Value = value
            Me.AcceptValue = accept
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
    End Class

    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)
#End Region

#Region "Items"
    ''' <summary>The items of a ComboBoxEdit.</summary>
    Public Class ComboBoxItemCollection
        Inherits Collections.ObjectModel.Collection(Of Object)

        Public Event CollectionChanged As EventHandler
        Private fUpdating As Integer

        Public Sub AddRange(items As Object())
            If items Is Nothing Then Return
            BeginUpdate()
            For Each it As Object In items
                Add(it)
            Next
            EndUpdate()
        End Sub

        Public Sub AddRange(items As ICollection)
            If items Is Nothing Then Return
            BeginUpdate()
            For Each it As Object In items
                Add(it)
            Next
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            fUpdating += 1
        End Sub

        Public Sub EndUpdate()
            fUpdating = Math.Max(0, fUpdating - 1)
            If fUpdating = 0 Then Changed()
        End Sub

        Private Sub Changed()
            If fUpdating = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item) : Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item) : Changed()
        End Sub
    End Class

    ''' <summary>A column shown in a LookUpEdit's list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.New(fieldName, fieldName)
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, width As Integer)
            Me.New(fieldName, fieldName)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption, width)
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible : Me.Alignment = alignment
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
            Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            If columns Is Nothing Then Return
            For Each c As LookUpColumnInfo In columns
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>A choice of a RadioGroup: its value and caption.</summary>
    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class RadioGroupItemCollection
        Inherits Collections.ObjectModel.Collection(Of RadioGroupItem)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            If items Is Nothing Then Return
            For Each it As RadioGroupItem In items
                Add(it)
            Next
        End Sub
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i As Integer = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) OrElse (Me(i).Value IsNot Nothing AndAlso value IsNot Nothing AndAlso
                    Convert.ToString(Me(i).Value) = Convert.ToString(value)) Then Return i
            Next
            Return -1
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An item of a CheckedListBoxControl or CheckedComboBoxEdit: value, caption, check state.</summary>
    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value
            CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.New(value, description)
            Me.CheckState = checkState
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState, enabled As Boolean)
            Me.New(value, description, checkState)
            Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), Convert.ToString(Value), Description)
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits Collections.ObjectModel.Collection(Of CheckedListBoxItem)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As CheckedListBoxItem())
            If items Is Nothing Then Return
            For Each it As CheckedListBoxItem In items
                Add(it)
            Next
        End Sub
        Public Overloads Function Add(value As Object) As CheckedListBoxItem
            Dim it As CheckedListBoxItem = TryCast(value, CheckedListBoxItem)
            If it Is Nothing Then it = New CheckedListBoxItem(value)
            MyBase.Add(it)
            Return it
        End Function
        Public Overloads Function Add(value As Object, description As String) As CheckedListBoxItem
            Dim it As New CheckedListBoxItem(value, description)
            MyBase.Add(it)
            Return it
        End Function
        Public Overloads Function Add(value As Object, isChecked As Boolean) As CheckedListBoxItem
            Dim it As New CheckedListBoxItem(value, isChecked)
            MyBase.Add(it)
            Return it
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
#End Region

End Namespace
