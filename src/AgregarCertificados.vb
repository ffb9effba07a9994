Imports DevExpress.XtraEditors.Controls

Public Class AgregarCertificados
    ''' <summary>
    ''' Lets the user pick a .cer file and shows its full path in the button editor. Cancelling
    ''' leaves the current text unchanged.
    ''' </summary>
    Private Sub ButtonEditCert_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEditCert.ButtonClick
        Try
            ' Both pickers share this dialog, so the previous file name and filter are reset
            ' before each use.
            OpenFileDialog1.FileName = String.Empty
            OpenFileDialog1.Filter = "Certificado(*.cer)|*.cer"
            ' Points the dialog at the Certs folder beside the executable, but only while no
            ' initial directory has been set yet.
            If String.IsNullOrEmpty(OpenFileDialog1.InitialDirectory) Then OpenFileDialog1.InitialDirectory = IO.Path.Combine(Application.StartupPath, "Certs")
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                ButtonEditCert.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            ' Shows the error text, or an empty string when the message is Nothing.
            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the certificate picker, but filters for .pfx private key files.
    ''' </summary>
    Private Sub ButtonEditPFX_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEditPFX.ButtonClick
        Try
            OpenFileDialog1.FileName = String.Empty
            OpenFileDialog1.Filter = "Llave privada(*.pfx)|*.pfx"
            If String.IsNullOrEmpty(OpenFileDialog1.InitialDirectory) Then OpenFileDialog1.InitialDirectory = IO.Path.Combine(Application.StartupPath, "Certs")
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                ButtonEditPFX.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub

    Private Sub CheckEditMostrarPass_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditMostrarPass.CheckedChanged
        ' When the box is checked, the key text is masked with asterisks.
        TextEditPassKey.Properties.PasswordChar = CChar(IIf(CheckEditMostrarPass.Checked, "*", String.Empty))
    End Sub
End Class
