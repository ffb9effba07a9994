''' <summary>
''' Dialog that edits two columns of a DataRow supplied by the caller. On load it copies the row's
''' values into two combo editors. On save it checks that the first editor is not empty, writes both
''' values back into the same row, sets DialogResult to OK and closes. Any exception is shown in a
''' message box instead of being passed on.
''' </summary>
Public Class xFEC990010

    Public Property EditingRow As DataRow

    Private Sub xFEC990010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            'cargar datos si es una edición
            If EditingRow IsNot Nothing Then
                PasswordComboBoxEdit.Text = EditingRow("iEFCPWD").ToString
                UpdateComboBoxEdit.Text = EditingRow("cEFCPWD").ToString
            End If
            FormNameBarStaticItem.Caption = MyBase.Name
        Catch er As Exception
            MessageBox.Show(er.Message, "Opciones del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub SaveAndCloseBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveAndCloseBarButtonItem.ItemClick
        Try
            ' If validation throws, the handler shows the message, the row is left unchanged and
            ' the form stays open.
            If ValidateData() Then
                'cargar datos
                EditingRow("iEFCPWD") = PasswordComboBoxEdit.Text
                EditingRow("cEFCPWD") = UpdateComboBoxEdit.Text
                'retornar resultado
                MyBase.DialogResult = DialogResult.OK
                MyBase.Close()
            End If
        Catch er As Exception
            MessageBox.Show(er.Message, "Opciones del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Function ValidateData() As Boolean
        Try
            If String.IsNullOrEmpty(PasswordComboBoxEdit.Text) Then
                ' Focus moves first, so the user lands on the empty editor after dismissing the
                ' message.
                PasswordComboBoxEdit.Focus()
                Throw New Exception("Ingresa el valor para la contraseña")
            End If

            Return True
        Catch ex As Exception
            ' Only the message is kept, because the save handler displays nothing else.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
