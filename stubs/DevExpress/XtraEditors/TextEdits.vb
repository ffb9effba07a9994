' Stand-in for the DevExpress WinForms suite (TextEdit, ButtonEdit, MemoEdit, SpinEdit), written from the program's callers.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>A one-line text editor: a TextBox inside.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim tb As New TextBox()
            AddHandler tb.TextChanged, AddressOf Inner_TextChanged
            Return tb
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(fProperties, RepositoryItemTextEdit)
            End Get
        End Property

        ''' <summary>The TextBox inside (Nothing where the editor holds another control).</summary>
        Public ReadOnly Property MaskBox As TextBoxBase
            Get
                Return TryCast(fInner, TextBoxBase)
            End Get
        End Property

        Protected Overridable Sub Inner_TextChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            SetEditValue(ParseText(fInner.Text), False)
        End Sub

        ''' <summary>The value typed text stands for: a number under a numeric mask, a date under a date mask, else the text.</summary>
        Protected Overridable Function ParseText(text As String) As Object
            ' Only the mask type is read here, and it only changes how the text is parsed into
            ' EditValue; nothing checks or formats what is typed against Properties.Mask.EditMask,
            ' unlike DevExpress, where a mask limits what the user can enter.
            Select Case Properties.Mask.MaskType
                Case MaskType.Numeric
                    If String.IsNullOrWhiteSpace(text) Then Return Nothing
                    Dim d As Decimal
                    If Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                    Return text
                Case MaskType.DateTime, MaskType.DateTimeAdvancingCaret
                    If String.IsNullOrWhiteSpace(text) Then Return Nothing
                    Dim dt As Date
                    If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
                    Return text
            End Select
            Return text
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim tb As TextBox = TryCast(fInner, TextBox)
            If tb Is Nothing Then Return
            tb.ReadOnly = Properties.ReadOnly
            ' A MaxLength of zero becomes the TextBox default of 32767 characters here, unlike
            ' DevExpress, where zero means the length is not limited.
            tb.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            tb.UseSystemPasswordChar = Properties.UseSystemPasswordChar
            tb.PasswordChar = Properties.PasswordChar
            tb.CharacterCasing = Properties.CharacterCasing
            tb.TextAlign = GetHorizontalAlignment()
            If Not ContainsFocus Then UpdateDisplay()
        End Sub

        Public Overrides Sub SelectAll()
            Dim tb As TextBoxBase = MaskBox
            If tb IsNot Nothing Then tb.SelectAll()
        End Sub

        Public Sub DeselectAll()
            Dim tb As TextBoxBase = MaskBox
            If tb IsNot Nothing Then tb.DeselectAll()
        End Sub

        Public Sub Copy()
            Dim tb As TextBoxBase = MaskBox
            If tb IsNot Nothing Then tb.Copy()
        End Sub

        Public Sub Paste()
            Dim tb As TextBoxBase = MaskBox
            If tb IsNot Nothing Then tb.Paste()
        End Sub

        Public Sub ScrollToCaret()
            Dim tb As TextBoxBase = MaskBox
            If tb IsNot Nothing Then tb.ScrollToCaret()
        End Sub

        Public Property SelectionStart As Integer
            Get
                Dim tb As TextBoxBase = MaskBox
                Return If(tb Is Nothing, 0, tb.SelectionStart)
            End Get
            Set(value As Integer)
                Dim tb As TextBoxBase = MaskBox
                If tb IsNot Nothing Then tb.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Dim tb As TextBoxBase = MaskBox
                Return If(tb Is Nothing, 0, tb.SelectionLength)
            End Get
            Set(value As Integer)
                Dim tb As TextBoxBase = MaskBox
                If tb IsNot Nothing Then tb.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Dim tb As TextBoxBase = MaskBox
                Return If(tb Is Nothing, "", tb.SelectedText)
            End Get
            Set(value As String)
                Dim tb As TextBoxBase = MaskBox
                If tb IsNot Nothing Then tb.SelectedText = value
            End Set
        End Property
    End Class

    ''' <summary>A multi-line text editor: a multi-line TextBox inside.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim tb As TextBox = DirectCast(MyBase.CreateInnerControl(), TextBox)
            tb.Multiline = True
            tb.AcceptsReturn = True
            tb.ScrollBars = ScrollBars.Vertical
            Return tb
        End Function

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 96)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(fProperties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public Property Lines As String()
            Get
                Return DirectCast(fInner, TextBox).Lines
            End Get
            Set(value As String())
                Text = String.Join(Environment.NewLine, If(value, New String() {}))
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim tb As TextBox = DirectCast(fInner, TextBox)
            tb.ScrollBars = Properties.ScrollBars
            tb.WordWrap = Properties.WordWrap
            tb.AcceptsReturn = Properties.AcceptsReturn
            tb.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class

    ''' <summary>A text editor with buttons beside it that raise ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private fButtonPanel As FlowLayoutPanel
        Private fLeftPanel As FlowLayoutPanel
        Private fShownButtons As List(Of EditorButton)

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(fProperties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        ''' <summary>Whether a button of Properties.Buttons gets a button of its own (a drop-down list shows its own arrow).</summary>
        Protected Overridable Function ShowsButton(b As EditorButton) As Boolean
            If Not b.Visible Then Return False
            If TypeOf fInner Is ComboBox OrElse TypeOf fInner Is DateTimePicker OrElse TypeOf fInner Is NumericUpDown Then
                Select Case b.Kind
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.SpinUp, ButtonPredefines.SpinDown,
                         ButtonPredefines.SpinLeft, ButtonPredefines.SpinRight
                        Return False
                End Select
            End If
            Return True
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim tb As TextBox = TryCast(fInner, TextBox)
            If tb IsNot Nothing Then
                tb.ReadOnly = Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
                tb.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            End If
            Dim wanted As List(Of EditorButton) = Properties.Buttons.Where(Function(b) ShowsButton(b)).ToList()
            If fShownButtons IsNot Nothing AndAlso wanted.SequenceEqual(fShownButtons) Then
                For Each c As Control In AllButtonControls()
                    c.Enabled = DirectCast(c.Tag, EditorButton).Enabled AndAlso Enabled
                Next
                Return
            End If
            fShownButtons = wanted
            If fButtonPanel Is Nothing Then
                fButtonPanel = New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                fLeftPanel = New FlowLayoutPanel() With {.Dock = DockStyle.Left, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                Controls.Add(fButtonPanel)
                Controls.Add(fLeftPanel)
                fInner.BringToFront()
            End If
            fButtonPanel.Controls.Clear()
            fLeftPanel.Controls.Clear()
            For Each b As EditorButton In wanted
                Dim btn As New EditorButtonControl() With {.Tag = b, .Caption = b.GetDisplayCaption(), .Image = b.Image, .Margin = Padding.Empty,
                                              .Height = Math.Max(18, Height), .Width = If(b.Width > 0, b.Width, If(b.Image IsNot Nothing, 24, Math.Max(20, 10 + TextRenderer.MeasureText(b.GetDisplayCaption(), Font).Width))), .Padding = Padding.Empty,
                                              .Enabled = b.Enabled AndAlso Enabled, .TabStop = False}
                AddHandler btn.Click, AddressOf Button_Click
                If b.IsLeft Then fLeftPanel.Controls.Add(btn) Else fButtonPanel.Controls.Add(btn)
            Next
        End Sub

        Private Function AllButtonControls() As IEnumerable(Of Control)
            If fButtonPanel Is Nothing Then Return New Control() {}
            Return fButtonPanel.Controls.Cast(Of Control)().Concat(fLeftPanel.Controls.Cast(Of Control)()).ToList()
        End Function

        Private Sub Button_Click(sender As Object, e As EventArgs)
            PerformClick(DirectCast(DirectCast(sender, Control).Tag, EditorButton))
        End Sub

        ''' <summary>Raises ButtonPressed and ButtonClick for a button, as a click on it does.</summary>
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
            OnButtonClick(e)
        End Sub

        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            For Each b As EditorButton In Properties.Buttons
                If b.Shortcut IsNot Nothing AndAlso b.Shortcut.IsExist AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b)
                    e.Handled = True
                    Return
                End If
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            For Each c As Control In AllButtonControls()
                c.Height = Math.Max(18, Height)
            Next
        End Sub
    End Class

    ''' <summary>The button drawn for an EditorButton; it paints its caption itself, since a short button may not show its Text.</summary>
    Friend Class EditorButtonControl
        Inherits Button
        Public Property Caption As String = ""
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Image Is Nothing AndAlso Not String.IsNullOrEmpty(Caption) Then
                TextRenderer.DrawText(e.Graphics, Caption, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub
    End Class

    ''' <summary>A calculator edit: a text box holding a number.</summary>
    Public Class CalcEdit
        Inherits TextEdit
    End Class

    ''' <summary>A numeric editor: a NumericUpDown inside; EditValue and Value are Decimal.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim nud As New NumericUpDown() With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue}
            AddHandler nud.ValueChanged, AddressOf Spin_ValueChanged
            ' Typed digits count at once, as in the suite's editor (the NumericUpDown takes them only when it validates).
            AddHandler nud.TextChanged, AddressOf Inner_TextChanged
            Return nud
        End Function

        Public Sub New()
            MyBase.New()
            fUpdating = True
            Try
                EditValue = 0D
            Finally
                fUpdating = False
            End Try
            UpdateDisplay()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(fProperties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Dim v As Object = EditValue
                If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return 0D
                Return CDec(v)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso IsNumeric(value) Then value = CDec(value)
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            Dim d As Decimal
            If Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        Private Sub Spin_ValueChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            SetEditValue(DirectCast(fInner, NumericUpDown).Value, False)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim nud As NumericUpDown = TryCast(fInner, NumericUpDown)
            If nud Is Nothing Then Return
            fUpdating = True
            Try
                Dim v As Decimal = Value
                nud.Value = Math.Max(nud.Minimum, Math.Min(nud.Maximum, v))
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim nud As NumericUpDown = TryCast(fInner, NumericUpDown)
            If nud Is Nothing Then Return
            fUpdating = True
            Try
                Dim p As RepositoryItemSpinEdit = Properties
                If p.MinValue = 0D AndAlso p.MaxValue = 0D Then
                    nud.Minimum = Decimal.MinValue : nud.Maximum = Decimal.MaxValue
                Else
                    nud.Minimum = Math.Min(p.MinValue, p.MaxValue) : nud.Maximum = Math.Max(p.MinValue, p.MaxValue)
                End If
                nud.Increment = If(p.Increment > 0D, p.Increment, 1D)
                nud.DecimalPlaces = p.GetDecimalPlaces()
                nud.ThousandsSeparator = If(p.Mask.EditMask, "").StartsWith("n", StringComparison.OrdinalIgnoreCase) OrElse If(p.Mask.EditMask, "").Contains(",")
                nud.ReadOnly = p.ReadOnly
                nud.Increment = If(p.ReadOnly, 0D, nud.Increment)
                nud.TextAlign = GetHorizontalAlignment()
            Finally
                fUpdating = False
            End Try
            UpdateDisplay()
        End Sub
    End Class

End Namespace
