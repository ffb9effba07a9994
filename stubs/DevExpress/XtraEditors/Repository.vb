' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), written from the program's callers.
' A RepositoryItem carries the settings of an editor (its Properties) or of a grid column's editor (ColumnEdit);
' when a setting the editor shows changes, the owning editor is told to apply it.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace Global.DevExpress.XtraEditors.Repository

    Public Enum ExportMode
        [Default] = 0
        Value = 1
        DisplayText = 2
    End Enum

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private fReadOnly As Boolean
        Private fOwner As BaseEdit

        Public Sub New()
            AddHandler Appearance.Changed, AddressOf AppearanceChanged
        End Sub

        ''' <summary>The editor whose Properties these are (Nothing for a grid column's item).</summary>
        Public ReadOnly Property OwnerEdit As BaseEdit
            Get
                Return fOwner
            End Get
        End Property

        Friend Sub SetOwner(owner As BaseEdit)
            fOwner = owner
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property Tag As Object
        Public Property NullText As String = ""
        Public Property ExportMode As ExportMode
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property EditValueChangedDelay As Integer
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMouseWheel As Boolean = True
        Public Property AccessibleName As String
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()

        Public Property [ReadOnly] As Boolean
            Get
                Return fReadOnly
            End Get
            Set(value As Boolean)
                fReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Validating As CancelEventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Public Event Click As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Leave As EventHandler

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Friend Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub
        Friend Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Friend Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Friend Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub

        ''' <summary>The type name of the editor these settings are for.</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "BaseEdit"
            End Get
        End Property

        ''' <summary>The text shown for a value: DisplayFormat, then the CustomDisplayText handlers.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Dim text As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then
                text = ""
            Else
                text = DisplayFormat.GetDisplayText(editValue)
            End If
            Dim e As New CustomDisplayTextEventArgs(editValue, text)
            RaiseEvent CustomDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Public Function GetDisplayText(format As FormatInfo, editValue As Object) As String
            If format Is Nothing Then Return GetDisplayText(editValue)
            Return format.GetDisplayText(editValue)
        End Function

        ''' <summary>A new editor (a grid's in-place editor or a bar's edit item) that uses a copy of these settings.</summary>
        Public Overridable Function CreateEditor() As BaseEdit
            ' The stub always returns a plain TextEdit with none of this item's settings copied.
            ' Subclasses that don't override CreateEditor inherit their parent's editor: the
            ' hyperlink item gets a ButtonEdit, the MRU and font items get a ComboBoxEdit, and the
            ' radio group gets this TextEdit. DevExpress instead creates the editor registered
            ' under EditorTypeName.
            Return New TextEdit()
        End Function

        ''' <summary>
        ''' Only ReadOnly, NullText, AutoHeight, AllowFocused, Tag, Appearance, DisplayFormat and
        ''' EditFormat are copied here. Name, BorderStyle, LookAndFeel, the other appearances and
        ''' the remaining settings keep their own values. DevExpress's Assign copies the source
        ''' item's full settings.
        ''' </summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing Then Return
            fReadOnly = item.ReadOnly
            NullText = item.NullText : AutoHeight = item.AutoHeight : AllowFocused = item.AllowFocused : Tag = item.Tag
            Appearance.Assign(item.Appearance)
            DisplayFormat.Assign(item.DisplayFormat) : EditFormat.Assign(item.EditFormat)
        End Sub

        ''' <summary>
        ''' This stub's BeginUpdate has an empty body and holds nothing back. Each setting changed
        ''' before EndUpdate still reaches the owning editor at once, and EndUpdate then notifies it
        ''' once more. In DevExpress, BeginUpdate defers change notifications until the matching
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            OnPropertiesChanged()
        End Sub

        Private fInitCount As Integer

        ''' <summary>True between BeginInit and EndInit (the Designer's InitializeComponent): the editor raises no value events.</summary>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return fInitCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            fInitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            fInitCount = Math.Max(0, fInitCount - 1)
            OnPropertiesChanged()
        End Sub

        ''' <summary>Tells the owning editor that a setting it shows has changed.</summary>
        Protected Sub OnPropertiesChanged()
            If fOwner IsNot Nothing Then fOwner.OnPropertiesChanged()
        End Sub

        Private Sub AppearanceChanged(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private fMaxLength As Integer
        Private fPasswordChar As Char = ChrW(0)
        Private fCharacterCasing As CharacterCasing = CharacterCasing.Normal
        Private fUseSystemPasswordChar As Boolean

        Public ReadOnly Property Mask As New MaskProperties()
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property HideSelection As Boolean = True

        Public Property MaxLength As Integer
            Get
                Return fMaxLength
            End Get
            Set(value As Integer)
                fMaxLength = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return fPasswordChar
            End Get
            Set(value As Char)
                fPasswordChar = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return fUseSystemPasswordChar
            End Get
            Set(value As Boolean)
                fUseSystemPasswordChar = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return fCharacterCasing
            End Get
            Set(value As CharacterCasing)
                fCharacterCasing = value : OnPropertiesChanged()
            End Set
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        ''' <summary>DisplayFormat, or the mask's format where UseMaskAsDisplayFormat is set.</summary>
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If Mask.UseMaskAsDisplayFormat OrElse DisplayFormat.FormatType = FormatType.None Then
                Dim masked As String = Mask.FormatValue(editValue)
                If masked IsNot Nothing Then Return masked
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New TextEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemTextEdit = TryCast(item, RepositoryItemTextEdit)
            If src Is Nothing Then Return
            fMaxLength = src.MaxLength : fPasswordChar = src.PasswordChar : fCharacterCasing = src.CharacterCasing
            Mask.EditMask = src.Mask.EditMask : Mask.MaskType = src.Mask.MaskType
            Mask.UseMaskAsDisplayFormat = src.Mask.UseMaskAsDisplayFormat
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property LinesCount As Integer
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New MemoEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private fTextEditStyle As TextEditStyles = TextEditStyles.Standard
        Private WithEvents fButtons As New EditorButtonCollection()

        Public Sub New()
            SetDefaultButton(New EditorButton())
        End Sub

        Friend Sub SetDefaultButton(button As EditorButton)
            fButtons.Clear()
            fButtons.Add(button)
            fButtons.DefaultButton = button
        End Sub

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return fButtons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return fTextEditStyle
            End Get
            Set(value As TextEditStyles)
                fTextEditStyle = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property ButtonsStyle As BorderStyles

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Friend Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub

        Private Sub fButtons_CollectionChanged(sender As Object, e As EventArgs) Handles fButtons.CollectionChanged
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ButtonEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemButtonEdit = TryCast(item, RepositoryItemButtonEdit)
            If src Is Nothing Then Return
            fTextEditStyle = src.TextEditStyle
            fButtons.Clear()
            For Each b As EditorButton In src.Buttons
                fButtons.Add(New EditorButton(b.Kind, b.Caption) With {.Visible = b.Visible, .Enabled = b.Enabled, .Tag = b.Tag, .Image = b.Image, .IsLeft = b.IsLeft})
            Next
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String = ""
        Public Property LinkColor As Color
        Public Property SingleClick As Boolean
        Public Property StartKey As Keys
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "HyperLinkEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            SetDefaultButton(New EditorButton(ButtonPredefines.Combo))
        End Sub
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property PopupResizeMode As ResizeMode
        Public Property ShowDropDown As Integer
        Public Property PopupFormSize As Size
        Public Property PopupFormMinSize As Size
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As EventHandler
        Friend Sub RaiseQueryPopUp(sender As Object, e As CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub
        Friend Sub RaisePopup(sender As Object, e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub
        Friend Sub RaiseCloseUp(sender As Object, e As CloseUpEventArgs)
            RaiseEvent CloseUp(sender, e)
            RaiseEvent Closed(sender, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemPopupBaseAutoSearchEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBaseAutoSearchEdit

        Private WithEvents fItems As New ComboBoxItemCollection()

        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return fItems
            End Get
        End Property

        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean
        Public Property CycleOnDblClick As Boolean = True
        Public Property AutoComplete As Boolean = True
        Public Property ImmediatePopup As Boolean
        Public Property CaseSensitiveSearch As Boolean
        Public Property HighlightedItemStyle As Integer

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
            RaiseEvent SelectedValueChanged(sender, e)
        End Sub

        Private Sub fItems_CollectionChanged(sender As Object, e As EventArgs) Handles fItems.CollectionChanged
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ComboBoxEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemComboBox = TryCast(item, RepositoryItemComboBox)
            If src Is Nothing Then Return
            fItems.BeginUpdate()
            fItems.Clear()
            For Each it As Object In src.Items
                fItems.Add(it)
            Next
            fItems.EndUpdate()
        End Sub
    End Class

    Public Class RepositoryItemMRUEdit
        Inherits RepositoryItemComboBox
        Public Property MaxItemCount As Integer = 10
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MRUEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            For Each f As FontFamily In FontFamily.Families
                Items.Add(f.Name)
            Next
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "FontEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Private fMin, fMax As Decimal
        Private fIncrement As Decimal = 1D
        Private fIsFloat As Boolean = True

        Public Sub New()
            SetDefaultButton(New EditorButton(ButtonPredefines.SpinUp))
        End Sub

        Public Property MinValue As Decimal
            Get
                Return fMin
            End Get
            Set(value As Decimal)
                fMin = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return fMax
            End Get
            Set(value As Decimal)
                fMax = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property Increment As Decimal
            Get
                Return fIncrement
            End Get
            Set(value As Decimal)
                fIncrement = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property IsFloatValue As Boolean
            Get
                Return fIsFloat
            End Get
            Set(value As Boolean)
                fIsFloat = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property SpinStyle As Integer

        ''' <summary>Decimal places shown: those of a numeric mask (n2, f4, c2...), else two for float values.</summary>
        Public Function GetDecimalPlaces() As Integer
            Dim m = System.Text.RegularExpressions.Regex.Match(If(Mask.EditMask, ""), "^[nNfFcCpP](\d+)$")
            If m.Success Then Return Math.Min(10, CInt(m.Groups(1).Value))
            Dim dot As Integer = If(Mask.EditMask, "").IndexOf("."c)
            If dot >= 0 Then Return Math.Min(10, Mask.EditMask.Length - dot - 1)
            Return If(fIsFloat, 2, 0)
        End Function

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SpinEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New SpinEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemSpinEdit = TryCast(item, RepositoryItemSpinEdit)
            If src Is Nothing Then Return
            fMin = src.MinValue : fMax = src.MaxValue : fIncrement = src.Increment : fIsFloat = src.IsFloatValue
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemButtonEdit()
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit()
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MinValue
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaEditTime As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As Integer
        Public Property ShowToday As Boolean = True
        Public Property ShowClear As Boolean = True
        Public Property ShowWeekNumbers As Boolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New DateEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowIcon As Boolean = True
        Public Property ScrollBars As ScrollBars = ScrollBars.Both
        Public Property WordWrap As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoExEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemPopupBase
        Public Property PopupControl As PopupContainerControl
        Public Property ShowPopupCloseButton As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PopupContainerEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private fDataSource As Object
        Private fDisplayMember As String = ""
        Private fValueMember As String = ""

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return fDisplayMember
            End Get
            Set(value As String)
                fDisplayMember = If(value, "") : OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return fValueMember
            End Get
            Set(value As String)
                fValueMember = If(value, "") : OnPropertiesChanged()
            End Set
        End Property

        Public Property ProcessNewValueOnEnter As Boolean
        Public Property TextEditStyleOnPopup As Integer

        ''' <summary>The rows of the DataSource (a DataTable, DataView, DataSet's first table, BindingSource or list).</summary>
        Public Function GetRows() As IList
            Dim ds As Object = fDataSource
            Dim bs As BindingSource = TryCast(ds, BindingSource)
            If bs IsNot Nothing Then Return bs.List
            If TypeOf ds Is DataSet Then
                Dim set1 As DataSet = DirectCast(ds, DataSet)
                If set1.Tables.Count = 0 Then Return New ArrayList()
                ds = set1.Tables(0)
            End If
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            If TypeOf ds Is IList Then Return DirectCast(ds, IList)
            If TypeOf ds Is IEnumerable Then
                Dim list As New ArrayList()
                For Each o As Object In DirectCast(ds, IEnumerable)
                    list.Add(o)
                Next
                Return list
            End If
            Return New ArrayList()
        End Function

        ''' <summary>The value of a field of a DataSource row (DataRowView, DataRow or an object's property).</summary>
        Public Shared Function GetFieldValue(row As Object, fieldName As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(fieldName) Then Return row
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                Return If(drv.Row.Table.Columns.Contains(fieldName), drv(fieldName), Nothing)
            End If
            Dim dr As DataRow = TryCast(row, DataRow)
            If dr IsNot Nothing Then Return If(dr.Table.Columns.Contains(fieldName), dr(fieldName), Nothing)
            Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return If(prop Is Nothing, Nothing, prop.GetValue(row))
        End Function

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim i As Integer = FindIndexByValue(keyValue)
            Return If(i < 0, Nothing, GetRows()(i))
        End Function

        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows As IList = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return GetFieldValue(rows(rowIndex), fieldName)
        End Function

        Public Function GetKeyValue(rowIndex As Integer) As Object
            Return GetDataSourceValue(fValueMember, rowIndex)
        End Function

        Public Function GetIndexByKeyValue(keyValue As Object) As Integer
            Return FindIndexByValue(keyValue)
        End Function

        Friend Function FindIndexByValue(keyValue As Object) As Integer
            If keyValue Is Nothing OrElse IsDBNull(keyValue) Then Return -1
            Dim rows As IList = GetRows()
            For i As Integer = 0 To rows.Count - 1
                Dim v As Object = GetFieldValue(rows(i), fValueMember)
                If ValuesEqual(v, keyValue) Then Return i
            Next
            Return -1
        End Function

        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a).Trim(), Convert.ToString(b).Trim(), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The display member of the row whose value member is the value; NullText when there is none.</summary>
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim i As Integer = FindIndexByValue(editValue)
            If i < 0 Then
                If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
                Return MyBase.GetDisplayText(editValue)
            End If
            Return MyBase.GetDisplayText(GetDataSourceValue(fDisplayMember, i))
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemLookUpEditBase = TryCast(item, RepositoryItemLookUpEditBase)
            If src Is Nothing Then Return
            fDataSource = src.DataSource : fDisplayMember = src.DisplayMember : fValueMember = src.ValueMember
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property BestFitMode As BestFitMode
        Public Property SearchMode As SearchMode = SearchMode.AutoComplete
        Public Property AutoSearchColumnIndex As Integer
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property PopupWidth As Integer
        Public Property HeaderClickMode As Integer
        Public Property CaseSensitiveSearch As Boolean
        Public Property SortColumnIndex As Integer
        Public Property AllowDropDownWhenReadOnly As DefaultBoolean = DefaultBoolean.Default

        ''' <summary>Sizes the columns of the list to their contents (the ComboBox underneath sizes itself).</summary>
        Public Sub BestFit()
            OnPropertiesChanged()
        End Sub

        ''' <summary>Makes a column per field of the DataSource.</summary>
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim rows As IList = GetRows()
            Dim props As PropertyDescriptorCollection = If(TypeOf rows Is ITypedList, DirectCast(rows, ITypedList).GetItemProperties(Nothing), Nothing)
            If props Is Nothing AndAlso rows.Count > 0 Then props = TypeDescriptor.GetProperties(rows(0))
            If props Is Nothing Then Return
            For Each p As PropertyDescriptor In props
                Columns.Add(New LookUpColumnInfo(p.Name, p.DisplayName))
            Next
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New LookUpEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private fCaption As String = "Check"
        Private fAllowGrayed As Boolean

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property AllowGrayed As Boolean
            Get
                Return fAllowGrayed
            End Get
            Set(value As Boolean)
                fAllowGrayed = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property CheckStyle As CheckStyles
        Public Property NullStyle As StyleIndeterminate
        Public Property GlyphAlignment As HorzAlignment
        Public Property PictureChecked As Image
        Public Property PictureUnchecked As Image
        Public Property PictureGrayed As Image
        Public Property RadioGroupIndex As Integer = -1
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property FullFocusRect As Boolean
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property DisplayValueGrayed As String = ""
        Public Property ImageIndexChecked As Integer = -1
        Public Property ImageIndexUnchecked As Integer = -1
        Public Property ImageIndexGrayed As Integer = -1
        Public Property Images As Object
        Public ReadOnly Property ImageOptions As New DevExpress.XtraEditors.ImageOptions()

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Friend Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
            RaiseEvent CheckStateChanged(sender, e)
        End Sub

        ''' <summary>The check state a value stands for.</summary>
        Public Function GetCheckState(value As Object) As CheckState
            If value Is Nothing OrElse IsDBNull(value) Then Return If(fAllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
            If ValuesEqual(value, ValueChecked) Then Return CheckState.Checked
            If ValuesEqual(value, ValueUnchecked) Then Return CheckState.Unchecked
            If fAllowGrayed AndAlso ValuesEqual(value, ValueGrayed) Then Return CheckState.Indeterminate
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Return CheckState.Unchecked
        End Function

        ''' <summary>The value a check state stands for.</summary>
        Public Function GetValueByState(state As CheckState) As Object
            Select Case state
                Case CheckState.Checked : Return ValueChecked
                Case CheckState.Indeterminate : Return ValueGrayed
                Case Else : Return ValueUnchecked
            End Select
        End Function

        Private Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If a.Equals(b) Then Return True
            Try
                If TypeOf b Is Boolean AndAlso Not TypeOf a Is Boolean Then Return CBool(a) = CBool(b)
            Catch ex As InvalidCastException
                Return False
            End Try
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>DisplayValueChecked, DisplayValueUnchecked or DisplayValueGrayed for the value's state.</summary>
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Select Case GetCheckState(editValue)
                Case CheckState.Checked : Return If(String.IsNullOrEmpty(DisplayValueChecked), "Checked", DisplayValueChecked)
                Case CheckState.Indeterminate : Return DisplayValueGrayed
                Case Else : Return If(String.IsNullOrEmpty(DisplayValueUnchecked), "Unchecked", DisplayValueUnchecked)
            End Select
        End Function

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New CheckEdit()
            ed.Properties.Assign(Me)
            Return ed
        End Function

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src As RepositoryItemCheckEdit = TryCast(item, RepositoryItemCheckEdit)
            If src Is Nothing Then Return
            fCaption = src.Caption : fAllowGrayed = src.AllowGrayed
            ValueChecked = src.ValueChecked : ValueUnchecked = src.ValueUnchecked : ValueGrayed = src.ValueGrayed
            CheckStyle = src.CheckStyle : NullStyle = src.NullStyle
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private WithEvents fItems As New RadioGroupItemCollection()
        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return fItems
            End Get
        End Property
        Public Property Columns As Integer
        Public Property GlyphAlignment As HorzAlignment
        Private Sub fItems_CollectionChanged(sender As Object, e As EventArgs) Handles fItems.CollectionChanged
            OnPropertiesChanged()
        End Sub
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim i As Integer = fItems.GetItemIndexByValue(editValue)
            Return If(i < 0, "", fItems(i).Description)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RadioGroup"
            End Get
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property StartColor As Color
        Public Property EndColor As Color
        Public Property ProgressViewStyle As Integer
        Public Property ProgressKind As Integer
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            If PercentView AndAlso IsNumeric(editValue) Then Return CDec(editValue).ToString("0") & "%"
            Return MyBase.GetDisplayText(editValue)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ProgressBarControl"
            End Get
        End Property
    End Class

    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem
        Public Property DocumentFormat As Integer
        Public Property MaxHeight As Integer
        Public Property CustomHeight As Integer
        Public Property EncodingWebName As String
        Public Property OptionsBehavior As Object
        Public Property ShowCaretInReadOnly As Boolean
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim s As String = Convert.ToString(If(IsDBNull(editValue), Nothing, editValue))
            If s IsNot Nothing AndAlso s.StartsWith("{\rtf", StringComparison.Ordinal) Then
                Using rtb As New RichTextBox()
                    rtb.Rtf = s
                    Return rtb.Text
                End Using
            End If
            Return If(s, "")
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RichTextEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Private WithEvents fItems As New CheckedListBoxItemCollection()
        Public ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return fItems
            End Get
        End Property
        Public Property SeparatorChar As Char = ","c
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property SelectAllItemVisible As Boolean = True
        Public Property SelectAllItemCaption As String
        Public Property ShowButtons As Boolean = True
        Public Property IncrementalSearch As Boolean
        Private Sub fItems_CollectionChanged(sender As Object, e As EventArgs) Handles fItems.CollectionChanged
            OnPropertiesChanged()
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckedComboBoxEdit"
            End Get
        End Property
    End Class

    ''' <summary>Repository items a control keeps for its columns or items (a grid's or bar manager's RepositoryItems).</summary>
    Public Class RepositoryItemCollection
        Inherits Collections.ObjectModel.Collection(Of RepositoryItem)

        ''' <summary>Adds a new item for an editor named by its type name ("CheckEdit", "TextEdit", ...).</summary>
        Public Overloads Function Add(editorName As String) As RepositoryItem
            ' Only "CheckEdit" is recognised; every other name, including "SpinEdit" or
            ' "DateEdit", yields a RepositoryItemTextEdit. DevExpress creates the repository item
            ' registered for whatever editor name is given.
            Dim item As RepositoryItem
            If editorName = "CheckEdit" Then
                item = New RepositoryItemCheckEdit()
            Else
                item = New RepositoryItemTextEdit()
            End If
            Add(item)
            Return item
        End Function
        Public Sub AddRange(items As RepositoryItem())
            If items Is Nothing Then Return
            For Each it As RepositoryItem In items
                If Not Contains(it) Then Add(it)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As RepositoryItem
            Get
                Return Me.FirstOrDefault(Function(r) r.Name = name)
            End Get
        End Property
    End Class

End Namespace
