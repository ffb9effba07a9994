' Lets the user pick a date and time that must fall within the last 72 hours and not after the
' current moment. The OK button validates the pick and closes with DialogResult.OK; the cancel
' button closes with DialogResult.Cancel. Callers then read SelectedDate, which applies the same
' one-minute shift as the validation.
Imports DevExpress.XtraEditors

Public Class xFEC520010
    Private Sub xFEC520010_Load(sender As Object, e As EventArgs) Handles Me.Load
        DateEdit1.EditValue = DateTime.Now
    End Sub
    Public ReadOnly Property SelectedDate As Date
        Get
            ' A pick on an earlier day is moved forward one minute, matching the shift the OK
            ' handler validates.
            If DateEdit1.DateTime.Date < Now.Date Then
                Return DateEdit1.DateTime.AddMinutes(1)
            Else
                Return DateEdit1.DateTime
            End If
        End Get
    End Property
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Dim selectedDateTime As DateTime = DateEdit1.DateTime
        If DateEdit1.DateTime.Date < Now.Date Then
            selectedDateTime = DateEdit1.DateTime.AddMinutes(1)
        End If
        ' Example: at 10:00, today 10:05 fails, while yesterday 09:59 becomes 10:00 and passes.
        If selectedDateTime > Now Then
            MessageBox.Show("La fecha/hora seleccionada debe ser ANTES (o diferente) de la hora actual")
            ' On failure the editor resets to now and the dialog stays open.
            DateEdit1.DateTime = Now
            Return
        End If
        ' Lower bound: the pick must be no more than 72 hours before now.
        If selectedDateTime < Now.AddHours(-72) Then
            MessageBox.Show($"La fecha/hora seleccionada debe ser DESPUES de la hora '{Now.AddHours(-72).ToShortDateString}' (que es el limite de tiempo que tiene el SAT para solicitar un folio)")
            DateEdit1.DateTime = Now
            Return
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
