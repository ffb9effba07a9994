''' <summary>
''' Shows an existing text beside an editable new text and reports the user's choice through the
''' Acept and Cancel events. getNewtext returns the edit, or Nothing when it is empty, which is the
''' same test ConfigurationIsValid applies.
''' </summary>
Public Class CTRL_FacFija

    Public Event Acept(ByRef sender As Object, e As System.EventArgs)
    Public Event Cancel(ByRef sender As Object, e As System.EventArgs)

    Public Sub SetOldText(OldText As Object)
        ' An empty or null value keeps the previous old text rather than clearing it.
        If Not String.IsNullOrEmpty(OldText) Then
            MemoOldText.Text = OldText
        End If

    End Sub

    Public Function getNewtext() As String
        If Not String.IsNullOrEmpty(MemoNewText.Text) Then
            Return MemoNewText.Text
        Else
            Return Nothing
        End If
    End Function


    Public Function ConfigurationIsValid()
        If Not String.IsNullOrEmpty(MemoNewText.Text) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub BtnViewOldText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewOldText.Click
        RaiseEvent Acept(sender, e)
    End Sub

    Private Sub BtnViewNewText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewNewText.Click
        ' Both boxes are cleared before Cancel is raised, so a handler calling getNewtext then
        ' gets Nothing.
        MemoOldText.Text = String.Empty
        MemoNewText.Text = String.Empty
        RaiseEvent Cancel(sender, e)
    End Sub


End Class
