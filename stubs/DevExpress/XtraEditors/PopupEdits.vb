' Stand-in for the DevExpress WinForms suite (ComboBoxEdit, LookUpEdit, DateEdit and the other drop-down editors),
' written from the program's callers.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>An editor with a drop-down part: QueryPopUp, Popup and CloseUp around it.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(fProperties, RepositoryItemPopupBase)
            End Get
        End Property

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As EventHandler

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Dim cb As ComboBox = TryCast(fInner, ComboBox)
                If cb IsNot Nothing Then Return cb.DroppedDown
                Return fPopupOpen
            End Get
        End Property

        Private fPopupOpen As Boolean

        ''' <summary>Raises QueryPopUp; unless cancelled, opens the drop-down part.</summary>
        Public Overridable Sub ShowPopup()
            If Not RaiseQueryPopUp() Then Return
            fPopupOpen = True
            OpenPopup()
            RaisePopup()
        End Sub

        Public Overridable Sub ClosePopup()
            If Not IsPopupOpen Then Return
            ClosePopupCore()
            fPopupOpen = False
            RaiseCloseUp(True)
        End Sub

        ''' <summary>
        ''' This stub's CancelPopup does the same as ClosePopup: CloseUp is raised with AcceptValue
        ''' True, so a value chosen in the popup is kept. In DevExpress, CancelPopup closes the
        ''' popup and discards the changes made in it.
        ''' </summary>
        Public Sub CancelPopup()
            ClosePopup()
        End Sub

        Protected Overridable Sub OpenPopup()
            Dim cb As ComboBox = TryCast(fInner, ComboBox)
            If cb IsNot Nothing Then cb.DroppedDown = True
        End Sub

        Protected Overridable Sub ClosePopupCore()
            Dim cb As ComboBox = TryCast(fInner, ComboBox)
            If cb IsNot Nothing Then cb.DroppedDown = False
        End Sub

        Protected Function RaiseQueryPopUp() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, e)
            If Not e.Cancel Then Properties.RaiseQueryPopUp(Me, e)
            Return Not e.Cancel
        End Function

        Protected Sub RaisePopup()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub

        Protected Sub RaiseCloseUp(accept As Boolean)
            Dim e As New CloseUpEventArgs(EditValue, accept)
            RaiseEvent CloseUp(Me, e)
            Properties.RaiseCloseUp(Me, e)
            RaiseEvent Closed(Me, EventArgs.Empty)
            If e.AcceptValue AndAlso Not SameValue(e.Value, EditValue) Then EditValue = e.Value
        End Sub

        ''' <summary>A Combo or DropDown button opens the drop-down part; others raise ButtonClick.</summary>
        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            If e.Button.Kind = ButtonPredefines.Combo OrElse e.Button.Kind = ButtonPredefines.DropDown Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
                Return
            End If
            MyBase.OnButtonClick(e)
        End Sub
    End Class

    ''' <summary>A list editor: a ComboBox inside showing Properties.Items; EditValue is the chosen item (or typed text).</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Private fItemsShown As Object()

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim cb As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDown, .IntegralHeight = False}
            AddHandler cb.SelectedIndexChanged, AddressOf Combo_SelectedIndexChanged
            AddHandler cb.TextChanged, AddressOf Combo_TextChanged
            AddHandler cb.DropDown, AddressOf Combo_DropDown
            AddHandler cb.DropDownClosed, AddressOf Combo_DropDownClosed
            Return cb
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(fProperties, RepositoryItemComboBox)
            End Get
        End Property

        Protected ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(fInner, ComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.Items(value)
                End If
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i As Integer = SelectedIndex
                Return If(i < 0, Nothing, Properties.Items(i))
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return Combo.SelectedText
            End Get
            Set(value As String)
                Combo.SelectedText = value
            End Set
        End Property

        Private Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return -1
            For i As Integer = 0 To Properties.Items.Count - 1
                If Object.Equals(Properties.Items(i), value) Then Return i
            Next
            For i As Integer = 0 To Properties.Items.Count - 1
                If String.Equals(Convert.ToString(Properties.Items(i)), Convert.ToString(value), StringComparison.Ordinal) Then Return i
            Next
            Return -1
        End Function

        Private Sub Combo_SelectedIndexChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            If Properties.ReadOnly Then
                UpdateDisplay()
                Return
            End If
            Dim i As Integer = Combo.SelectedIndex
            If i >= 0 AndAlso i < Properties.Items.Count Then SetEditValue(Properties.Items(i), False)
        End Sub

        Private Sub Combo_TextChanged(sender As Object, e As EventArgs)
            If fUpdating OrElse Combo.DropDownStyle = ComboBoxStyle.DropDownList Then Return
            If Combo.SelectedIndex >= 0 AndAlso Combo.Text = Convert.ToString(Combo.SelectedItem) Then Return
            SetEditValue(Combo.Text, False)
        End Sub

        Private Sub Combo_DropDown(sender As Object, e As EventArgs)
            If Not RaiseQueryPopUp() Then
                BeginInvokeClose()
                Return
            End If
            RaisePopup()
        End Sub

        Private Sub BeginInvokeClose()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() Combo.DroppedDown = False))
        End Sub

        Private Sub Combo_DropDownClosed(sender As Object, e As EventArgs)
            RaiseCloseUp(True)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                SyncItems()
                Dim i As Integer = IndexOfValue(EditValue)
                If i >= 0 Then
                    Combo.SelectedIndex = i
                Else
                    Combo.SelectedIndex = -1
                    If Combo.DropDownStyle <> ComboBoxStyle.DropDownList Then Combo.Text = Properties.GetDisplayText(EditValue)
                End If
            Finally
                fUpdating = False
            End Try
        End Sub

        Private Sub SyncItems()
            Dim now As Object() = Properties.Items.ToArray()
            If fItemsShown IsNot Nothing AndAlso now.SequenceEqual(fItemsShown) Then Return
            fItemsShown = now
            Combo.BeginUpdate()
            Combo.Items.Clear()
            For Each it As Object In now
                Combo.Items.Add(If(it, ""))
            Next
            Combo.EndUpdate()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                Dim style As ComboBoxStyle = If(Properties.TextEditStyle = TextEditStyles.Standard AndAlso Not Properties.ReadOnly,
                                               ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                If Combo.DropDownStyle <> style Then Combo.DropDownStyle = style
                Combo.MaxDropDownItems = Math.Max(1, Math.Min(100, Properties.DropDownRows))
                Combo.Sorted = Properties.Sorted
            Finally
                fUpdating = False
            End Try
            UpdateDisplay()
        End Sub

    End Class

    ''' <summary>The common part of the lookup editors: a DataSource, its DisplayMember and ValueMember.</summary>
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Private fRows As IList
        Private fShownTexts As String()

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim cb As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .IntegralHeight = False}
            AddHandler cb.SelectedIndexChanged, AddressOf Combo_SelectedIndexChanged
            AddHandler cb.DropDown, AddressOf Combo_DropDown
            AddHandler cb.DropDownClosed, AddressOf Combo_DropDownClosed
            Return cb
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(fProperties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(fInner, ComboBox)
            End Get
        End Property

        ''' <summary>
        ''' Nothing in this stub raises ProcessNewValue, because the inner list only lets the user
        ''' pick existing rows and cannot take typed text. DevExpress raises ProcessNewValue when
        ''' the user enters text that matches no row of the lookup.
        ''' </summary>
        Public Event ProcessNewValue As EventHandler

        ''' <summary>The index of the chosen row of the DataSource (-1 for none).</summary>
        Public Property ItemIndex As Integer
            Get
                Return Properties.FindIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value < 0, Nothing, Properties.GetKeyValue(value))
            End Set
        End Property

        ''' <summary>The chosen DataSource row (a DataRowView for tables).</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        ''' <summary>A field of the chosen row.</summary>
        Public Function GetColumnValue(fieldName As String) As Object
            Return RepositoryItemLookUpEditBase.GetFieldValue(GetSelectedDataRow(), fieldName)
        End Function

        Private Sub Combo_SelectedIndexChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            If Properties.ReadOnly Then
                UpdateDisplay()
                Return
            End If
            Dim i As Integer = Combo.SelectedIndex
            If i >= 0 Then SetEditValue(Properties.GetKeyValue(i), False)
        End Sub

        Private Sub Combo_DropDown(sender As Object, e As EventArgs)
            fUpdating = True
            Try
                SyncRows()
            Finally
                fUpdating = False
            End Try
            If Not RaiseQueryPopUp() Then
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() Combo.DroppedDown = False))
                Return
            End If
            RaisePopup()
        End Sub

        Private Sub Combo_DropDownClosed(sender As Object, e As EventArgs)
            RaiseCloseUp(True)
        End Sub

        ''' <summary>Shows the display member of each DataSource row in the list.</summary>
        Private Sub SyncRows()
            Dim rows As IList = Properties.GetRows()
            Dim texts(rows.Count - 1) As String
            For i As Integer = 0 To rows.Count - 1
                Dim v As Object = RepositoryItemLookUpEditBase.GetFieldValue(rows(i), Properties.DisplayMember)
                texts(i) = If(v Is Nothing OrElse IsDBNull(v), "", Properties.DisplayFormat.GetDisplayText(v))
            Next
            If rows Is fRows AndAlso fShownTexts IsNot Nothing AndAlso texts.SequenceEqual(fShownTexts) Then Return
            fRows = rows
            fShownTexts = texts
            Combo.BeginUpdate()
            Combo.Items.Clear()
            Combo.Items.AddRange(texts)
            Combo.EndUpdate()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                SyncRows()
                Dim i As Integer = Properties.FindIndexByValue(EditValue)
                If i < Combo.Items.Count Then Combo.SelectedIndex = i
            Finally
                fUpdating = False
            End Try
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(EditValue)
            End Get
            Set(value As String)
                ' The text names a row by its display member.
                Dim rows As IList = Properties.GetRows()
                For i As Integer = 0 To rows.Count - 1
                    If String.Equals(Convert.ToString(RepositoryItemLookUpEditBase.GetFieldValue(rows(i), Properties.DisplayMember)), value, StringComparison.OrdinalIgnoreCase) Then
                        EditValue = Properties.GetKeyValue(i)
                        Return
                    End If
                Next
                EditValue = Nothing
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            UpdateDisplay()
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A lookup editor: a ComboBox listing the DataSource rows by DisplayMember; EditValue is the ValueMember.</summary>
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(fProperties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>A date editor: a DateTimePicker inside; EditValue is a Date or Nothing (shown blank).</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim dtp As New DateTimePicker() With {.Format = DateTimePickerFormat.Short}
            AddHandler dtp.ValueChanged, AddressOf Picker_ValueChanged
            AddHandler dtp.DropDown, AddressOf Picker_DropDown
            AddHandler dtp.CloseUp, AddressOf Picker_CloseUp
            Return dtp
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(fProperties, RepositoryItemDateEdit)
            End Get
        End Property

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return DirectCast(fInner, DateTimePicker)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Dim v As Object = EditValue
                If TypeOf v Is Date Then Return CDate(v)
                If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsDate(v) Then Return CDate(v)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If TypeOf value Is String Then
                    Dim d As Date
                    If Date.TryParse(CStr(value), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then value = d Else value = Nothing
                End If
                MyBase.EditValue = value
            End Set
        End Property

        ''' <summary>The .NET pattern the date is shown with (mask or display format; one-letter formats as the culture gives them).</summary>
        Private Function GetPattern() As String
            Dim f As String = Properties.Mask.EditMask
            If String.IsNullOrEmpty(f) Then f = Properties.DisplayFormat.FormatString
            If String.IsNullOrEmpty(f) Then Return Nothing
            If f.Length = 1 Then
                Try
                    Return CultureInfo.CurrentCulture.DateTimeFormat.GetAllDateTimePatterns(f(0))(0)
                Catch ex As FormatException
                    Return Nothing
                End Try
            End If
            Return f
        End Function

        Private Function ShowsTime() As Boolean
            Dim p As String = GetPattern()
            Return p IsNot Nothing AndAlso (p.Contains("H") OrElse p.Contains("h") OrElse p.Contains("m"))
        End Function

        Private Sub Picker_ValueChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            Dim v As Date = Picker.Value
            SetEditValue(If(ShowsTime(), v, v.Date), False)
            UpdateDisplay()
        End Sub

        Private Sub Picker_DropDown(sender As Object, e As EventArgs)
            ' This stub ignores the result of QueryPopUp here, so setting Cancel in a handler does
            ' not stop the calendar from opening, and Popup is raised anyway. In DevExpress, a
            ' cancelled QueryPopUp keeps the popup from opening.
            RaiseQueryPopUp()
            RaisePopup()
        End Sub

        Private Sub Picker_CloseUp(sender As Object, e As EventArgs)
            RaiseCloseUp(True)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                Dim v As Object = EditValue
                Dim pattern As String = GetPattern()
                If v Is Nothing OrElse IsDBNull(v) OrElse Not IsDate(v) Then
                    Picker.Format = DateTimePickerFormat.Custom
                    Picker.CustomFormat = " "
                Else
                    Dim d As Date = CDate(v)
                    If d < Picker.MinDate Then d = Picker.MinDate
                    If d > Picker.MaxDate Then d = Picker.MaxDate
                    Picker.Value = d
                    If pattern Is Nothing Then
                        Picker.Format = DateTimePickerFormat.Short
                    Else
                        Picker.Format = DateTimePickerFormat.Custom
                        Picker.CustomFormat = pattern
                    End If
                End If
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If fInner Is Nothing Then Return
            Picker.Enabled = Enabled AndAlso Not Properties.ReadOnly
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A panel shown as the drop-down part of a PopupContainerEdit.</summary>
    Public Class PopupContainerControl
        Inherits PanelControl
        Public Property OwnerEdit As PopupContainerEdit
    End Class

    ''' <summary>An editor whose drop-down part is a PopupContainerControl.</summary>
    Public Class PopupContainerEdit
        Inherits PopupBaseEdit

        Private fDropDown As ToolStripDropDown

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupContainerEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return DirectCast(fProperties, RepositoryItemPopupContainerEdit)
            End Get
        End Property

        Protected Overrides Sub OpenPopup()
            Dim pc As PopupContainerControl = Properties.PopupControl
            If pc Is Nothing Then Return
            pc.OwnerEdit = Me
            fDropDown = New ToolStripDropDown() With {.AutoSize = True, .Padding = Padding.Empty}
            fDropDown.Items.Add(New ToolStripControlHost(pc) With {.AutoSize = False, .Size = pc.Size, .Margin = Padding.Empty})
            AddHandler fDropDown.Closed, Sub(s, e) RaiseCloseUp(True)
            pc.Visible = True
            fDropDown.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub ClosePopupCore()
            If fDropDown IsNot Nothing Then fDropDown.Close()
        End Sub
    End Class

    ''' <summary>A drop-down of check boxes; EditValue is the checked values joined by SeparatorChar.</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Private fDropDown As ToolStripDropDown
        Private fList As CheckedListBox

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(fProperties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        ''' <summary>Checks the items whose values EditValue names.</summary>
        Public Shadows Sub RefreshEditValue()
            Dim names As New HashSet(Of String)(Convert.ToString(If(IsDBNull(EditValue), "", EditValue)).Split(Properties.SeparatorChar).Select(Function(s) s.Trim()))
            For Each it As CheckedListBoxItem In Properties.Items
                it.CheckState = If(names.Contains(Convert.ToString(it.Value)), CheckState.Checked, CheckState.Unchecked)
            Next
        End Sub

        Public Sub CheckAll()
            For Each it As CheckedListBoxItem In Properties.Items
                it.CheckState = CheckState.Checked
            Next
            TakeChecked()
        End Sub

        Public Overloads Sub SetEditValue(value As Object)
            EditValue = value
            RefreshEditValue()
        End Sub

        Private Sub TakeChecked()
            Dim sep As String = Properties.SeparatorChar & " "
            EditValue = String.Join(sep, Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)))
        End Sub

        Protected Overrides Sub OpenPopup()
            RefreshEditValue()
            fList = New CheckedListBox() With {.CheckOnClick = True, .Width = Math.Max(Width, 150), .Height = 160}
            For Each it As CheckedListBoxItem In Properties.Items
                fList.Items.Add(it, it.CheckState = CheckState.Checked)
            Next
            fDropDown = New ToolStripDropDown() With {.Padding = Padding.Empty}
            fDropDown.Items.Add(New ToolStripControlHost(fList) With {.AutoSize = False, .Size = fList.Size, .Margin = Padding.Empty})
            AddHandler fDropDown.Closed, AddressOf DropDown_Closed
            fDropDown.Show(Me, New Point(0, Height))
        End Sub

        Private Sub DropDown_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs)
            For i As Integer = 0 To fList.Items.Count - 1
                DirectCast(fList.Items(i), CheckedListBoxItem).CheckState = fList.GetItemCheckState(i)
            Next
            TakeChecked()
            RaiseCloseUp(True)
        End Sub

        Protected Overrides Sub ClosePopupCore()
            If fDropDown IsNot Nothing Then fDropDown.Close()
        End Sub
    End Class

End Namespace
