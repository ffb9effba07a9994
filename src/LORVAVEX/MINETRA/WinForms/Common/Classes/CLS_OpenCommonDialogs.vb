Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    ''' <summary>
    ''' Diálogos comunes que piden un valor al usuario.
    ''' </summary>
    Public Class CLS_OpenCommonDialogs

        ''' <summary>
        ''' Pide una fecha; devuelve su texto con el formato dado, o cadena vacía si el usuario
        ''' cancela.
        ''' </summary>
        Public Shared Function PerformDateParameterDialog(ByVal Caption As String, ByVal Format As String) As String
            Dim picker As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = Format, .Value = Date.Today}
            If ShowParameterDialog(Caption, Caption, picker) Then Return picker.Value.ToString(Format)
            Return String.Empty
        End Function

        ''' <summary>
        ''' Pide un texto de a lo más MaxLength caracteres, que empieza con DefaultValue; devuelve
        ''' el texto, o cadena vacía si el usuario cancela.
        ''' </summary>
        Public Shared Function PerformTextParameterDialog(ByVal Caption As String, ByVal Prompt As String, ByVal MaxLength As Integer, ByVal DefaultValue As String) As String
            Dim box As New TextBox With {.MaxLength = MaxLength, .Text = If(DefaultValue, String.Empty)}
            If ShowParameterDialog(Caption, Prompt, box) Then Return box.Text
            Return String.Empty
        End Function

        Private Shared Function ShowParameterDialog(ByVal Caption As String, ByVal Prompt As String, ByVal Editor As Control) As Boolean
            Using dlg As New Form With {.Text = Caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                                        .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(320, 100)}
                Dim label As New Label With {.Text = Prompt, .Location = New Point(10, 10), .AutoSize = True}
                Editor.Location = New Point(10, 32)
                Editor.Width = 300
                Dim ok As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(154, 66)}
                Dim cancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(235, 66)}
                dlg.Controls.AddRange(New Control() {label, Editor, ok, cancel})
                dlg.AcceptButton = ok
                dlg.CancelButton = cancel
                Return dlg.ShowDialog() = DialogResult.OK
            End Using
        End Function

    End Class

End Namespace
