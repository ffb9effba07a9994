' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors editors), written from the program's callers.
' Each editor is a Windows Forms control with a plain control inside (TextBox, ComboBox, DateTimePicker, ...);
' EditValue, Text and Properties (a RepositoryItem) stay in step, and the editor raises the events its handlers wait for.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
        BottomLeft = 8
        BottomRight = 9
    End Enum

    Public Enum ImageAlignToText
        None = 0
        LeftTop = 1
        LeftCenter = 2
        LeftBottom = 3
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
    End Enum

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    ''' <summary>The common base of the editors: EditValue, Properties and the inner Windows Forms control.</summary>
    <DefaultEvent("EditValueChanged")>
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize

        Protected fProperties As RepositoryItem
        Protected fInner As Control
        Protected fUpdating As Boolean
        Private fEditValue As Object
        Private fOldEditValue As Object
        Private ReadOnly fToolTip As New ToolTip()
        Private fToolTipText As String = ""
        Private fSuperTip As SuperToolTip

        Public Sub New()
            fProperties = CreateRepositoryItem()
            fProperties.SetOwner(Me)
            fInner = CreateInnerControl()
            If fInner IsNot Nothing Then
                fInner.Dock = DockStyle.Fill
                Controls.Add(fInner)
                AddHandler fInner.KeyDown, AddressOf Inner_KeyDown
                AddHandler fInner.KeyPress, AddressOf Inner_KeyPress
                AddHandler fInner.KeyUp, AddressOf Inner_KeyUp
                AddHandler fInner.Click, AddressOf Inner_Click
                AddHandler fInner.DoubleClick, AddressOf Inner_DoubleClick
                AddHandler fInner.MouseDown, AddressOf Inner_MouseDown
                AddHandler fInner.MouseUp, AddressOf Inner_MouseUp
                AddHandler fInner.MouseMove, AddressOf Inner_MouseMove
                AddHandler fInner.MouseDoubleClick, AddressOf Inner_MouseDoubleClick
                AddHandler fInner.GotFocus, AddressOf Inner_GotFocus
                AddHandler fInner.LostFocus, AddressOf Inner_LostFocus
                AddHandler fInner.Leave, AddressOf Inner_Leave
            End If
            SetStyle(ControlStyles.Selectable, True)
            Size = DefaultSize
            ApplyProperties()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyProperties()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Protected Overridable Function CreateInnerControl() As Control
            Return Nothing
        End Function

#Region "Properties"
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return fProperties
            End Get
        End Property

        ''' <summary>The same as Properties.ReadOnly.</summary>
        <Browsable(False)>
        Public Property [ReadOnly] As Boolean
            Get
                Return fProperties.ReadOnly
            End Get
            Set(value As Boolean)
                fProperties.ReadOnly = value
            End Set
        End Property

        ''' <summary>The control underneath (TextBox, ComboBox, ...).</summary>
        <Browsable(False)>
        Public ReadOnly Property InnerControl As Control
            Get
                Return fInner
            End Get
        End Property

        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        Public ReadOnly Property OldEditValue As Object
            Get
                Return fOldEditValue
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If fInner IsNot Nothing Then Return fInner.Text
                Return fProperties.GetDisplayText(fEditValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Overridable ReadOnly Property DisplayText As String
            Get
                Return fProperties.GetDisplayText(fEditValue)
            End Get
        End Property

        Public ReadOnly Property EditorTypeName As String
            Get
                Return fProperties.EditorTypeName
            End Get
        End Property

        Public Property IsModified As Boolean
        ''' <summary>
        ''' ErrorText is only stored and no error icon appears, whereas in DevExpress a non-empty
        ''' ErrorText shows an error icon beside the editor.
        ''' </summary>
        Public Property ErrorText As String = ""
        Public Property ErrorIcon As Image
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property BorderStyle As BorderStyles
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property InplaceType As Integer
        Public Property MenuManager As Object

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return fProperties.LookAndFeel
            End Get
        End Property

        Public Property ToolTip As String
            Get
                Return fToolTipText
            End Get
            Set(value As String)
                fToolTipText = If(value, "")
                ApplyToolTip()
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return fSuperTip
            End Get
            Set(value As SuperToolTip)
                fSuperTip = value
                ApplyToolTip()
            End Set
        End Property

        Public ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return fProperties.IsLoading
            End Get
        End Property

        ''' <summary>Default alignment of the text (Properties.Appearance.TextOptions).</summary>
        Protected Function GetHorizontalAlignment() As HorizontalAlignment
            Select Case fProperties.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function
#End Region

#Region "Events"
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Modified As EventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        ''' <summary>
        ''' InvalidValue is declared but never raised in this stub, not even when DoValidate fails,
        ''' whereas DevExpress raises it when validation of the editor's value fails.
        ''' </summary>
        Public Event InvalidValue As EventHandler

        Private Sub Inner_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled Then fProperties.RaiseKeyDown(Me, e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub
        Private Sub Inner_KeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
            If Not e.Handled Then fProperties.RaiseKeyPress(Me, e)
        End Sub
        Private Sub Inner_KeyUp(sender As Object, e As KeyEventArgs)
            OnKeyUp(e)
        End Sub
        Private Sub Inner_Click(sender As Object, e As EventArgs)
            OnClick(e)
            fProperties.RaiseClick(Me, e)
        End Sub
        Private Sub Inner_DoubleClick(sender As Object, e As EventArgs)
            OnDoubleClick(e)
        End Sub
        Private Sub Inner_MouseDown(sender As Object, e As MouseEventArgs)
            OnMouseDown(e)
        End Sub
        Private Sub Inner_MouseUp(sender As Object, e As MouseEventArgs)
            OnMouseUp(e)
        End Sub
        Private Sub Inner_MouseMove(sender As Object, e As MouseEventArgs)
            OnMouseMove(e)
        End Sub
        Private Sub Inner_MouseDoubleClick(sender As Object, e As MouseEventArgs)
            OnMouseDoubleClick(e)
        End Sub
        Private Sub Inner_GotFocus(sender As Object, e As EventArgs)
            MyBase.OnGotFocus(e)
        End Sub
        Private Sub Inner_LostFocus(sender As Object, e As EventArgs)
            MyBase.OnLostFocus(e)
        End Sub
        Private Sub Inner_Leave(sender As Object, e As EventArgs)
            fProperties.RaiseLeave(Me, e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If fInner IsNot Nothing AndAlso fInner.CanFocus Then
                fInner.Focus()
            Else
                MyBase.OnGotFocus(e)
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            ' Shows the value in its display format again once editing ends.
            If Not fUpdating Then UpdateDisplay()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyProperties()
        End Sub
#End Region

#Region "Value"
        ''' <summary>Takes a new value: EditValueChanging (may cancel), then EditValueChanged; shows it when updateDisplay.</summary>
        Protected Sub SetEditValue(value As Object, updateDisplay As Boolean)
            If SameValue(fEditValue, value) Then
                If updateDisplay Then Me.UpdateDisplay()
                Return
            End If
            If IsLoading Then
                ' The Designer's initial value: taken without events.
                fOldEditValue = fEditValue
                fEditValue = value
                If updateDisplay Then Me.UpdateDisplay()
                Return
            End If
            Dim e As New ChangingEventArgs(fEditValue, value)
            RaiseEvent EditValueChanging(Me, e)
            If Not e.Cancel Then fProperties.RaiseEditValueChanging(Me, e)
            If e.Cancel Then
                Me.UpdateDisplay()
                Return
            End If
            fOldEditValue = fEditValue
            fEditValue = e.NewValue
            If updateDisplay Then Me.UpdateDisplay()
            IsModified = True
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            fProperties.RaiseEditValueChanged(Me, EventArgs.Empty)
            RaiseEvent Modified(Me, EventArgs.Empty)
            MyBase.OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            Return a.GetType() Is b.GetType() AndAlso a.Equals(b)
        End Function

        ''' <summary>Shows EditValue in the inner control.</summary>
        Protected Overridable Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                Dim t As String = fProperties.GetDisplayText(fEditValue)
                Dim e As New CustomDisplayTextEventArgs(fEditValue, t)
                RaiseEvent CustomDisplayText(Me, e)
                fInner.Text = e.DisplayText
            Finally
                fUpdating = False
            End Try
        End Sub

        ''' <summary>Called when a setting in Properties changes.</summary>
        Friend Sub OnPropertiesChanged()
            ApplyProperties()
        End Sub

        ''' <summary>Puts the settings of Properties onto the inner control.</summary>
        Protected Overridable Sub ApplyProperties()
            If fInner Is Nothing Then Return
            fProperties.Appearance.ApplyTo(fInner)
            If Not Enabled Then fProperties.AppearanceDisabled.ApplyTo(fInner)
        End Sub

        Public Overridable Function DoValidate() As Boolean
            Dim e As New CancelEventArgs()
            fProperties.RaiseValidating(Me, e)
            If Not e.Cancel Then OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function

        Public Sub Reset()
            EditValue = Nothing
        End Sub

        ''' <summary>
        ''' The body is empty, so nothing gets selected, whereas in DevExpress SelectAll selects the
        ''' editor's whole content.
        ''' </summary>
        Public Overridable Sub SelectAll()
        End Sub

        ''' <summary>
        ''' The argument is ignored and no key reaches the editor, whereas in DevExpress SendKey
        ''' passes the key on to the editor.
        ''' </summary>
        Public Sub SendKey(e As Object)
        End Sub

        Public Sub RefreshEditValue()
            UpdateDisplay()
        End Sub

        Public Sub CancelUpdateEditValue()
        End Sub

        Public Sub LayoutChanged()
            ApplyProperties()
        End Sub
#End Region

        Private Sub ApplyToolTip()
            ' A non-empty SuperTip wins over ToolTip and is shown as the plain text from its
            ' ToString() in a Windows Forms ToolTip on both the editor and its inner control,
            ' whereas DevExpress draws super tips as formatted tips through its own tooltip
            ' controller.
            Dim t As String = fToolTipText
            If fSuperTip IsNot Nothing AndAlso Not fSuperTip.IsEmpty Then t = fSuperTip.ToString()
            fToolTip.SetToolTip(Me, t)
            If fInner IsNot Nothing Then fToolTip.SetToolTip(fInner, t)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then fToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
