' Windows form that imports a security certificate: the user picks a .cer file and a .key file
' through one shared file dialog, types a password, and presses process. The process handler packs
' those three values into a CLS_CertificadoInfo, has CLS_CertificadoBAL read the private file,
' then checks the returned serial number against the company RFC at the current time. The record
' is saved when validation passes or the user agrees to continue. Exceptions in each handler are
' caught and shown in a message box.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class xFEC230110

    Public Sub New()

        InitializeComponent()
    End Sub

#Region "Events"

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Puts the form's own Name into the status bar caption.
        FormNameBarStaticItem.Caption = Name

    End Sub

    Private Sub CerFileButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) _
    Handles CerFileButtonEdit.ButtonClick
        Try

            ' FileName is cleared so the dialog does not open on the last selection, because the
            ' key picker reuses this same CerFile dialog.
            CerFile.FileName = String.Empty
            CerFile.Filter = "Archivos CERTIFICADO (*.cer)|*.cer"

            If Me.CerFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.CerFileButtonEdit.Text = Me.CerFile.FileName
            End If

        Catch Ex As Exception

            MessageBox.Show(Ex.Message & String.Empty)

        End Try
    End Sub

    Private Sub KeyFileButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) _
    Handles KeyFileButtonEdit.ButtonClick

        Try

            ' The certificate dialog object serves both pickers, so only the filter differs here.
            CerFile.FileName = String.Empty
            CerFile.Filter = "Archivos KEY (*.key)|*.key"

            If Me.CerFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.KeyFileButtonEdit.Text = Me.CerFile.FileName
            End If

        Catch Ex As Exception

            MessageBox.Show(Ex.Message & String.Empty)
        End Try
    End Sub

    Private Sub ShowPasswordCheckEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ShowPasswordCheckEdit.CheckedChanged

        ' Checked selects "*" as the mask character, and unchecked assigns an empty string.
        Me.PasswordTextEdit.Properties.PasswordChar = IIf(Me.ShowPasswordCheckEdit.Checked, "*", String.Empty)

    End Sub

    Private Sub ProcessButtonSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ProcessButtonSimple.Click

        Try

            Cursor = Cursors.WaitCursor
            Dim cls_certificado_bal As New CLS_CertificadoBAL
            Dim cls_certificado_info As New CLS_CertificadoInfo

            cls_certificado_info.KeyFile = Me.KeyFileButtonEdit.Text
            cls_certificado_info.CetificateFile = Me.CerFileButtonEdit.Text
            cls_certificado_info.Password = Me.PasswordTextEdit.Text

            ' A Nothing result skips everything below, so nothing is saved and no message appears.
            cls_certificado_info = cls_certificado_bal.ProcessCertificatePrivateFile(cls_certificado_info)

            If cls_certificado_info IsNot Nothing Then

                Dim cls_compania_info As CLS_CompaniaInfo = (New CLS_CompaniaBAL()).GetCompaniaInfo()

                Dim msj_error As String = String.Empty
                Try

                    ' An empty result means the certificate is accepted; a non-empty one becomes a
                    ' warning the user may override.
                    msj_error = cls_certificado_bal.CertificateIsValidForSAT(cls_compania_info.Rfc, cls_certificado_info.SerialNumber, DateAndTime.Now)

                Catch validationEx As Exception

                    ' Any exception during validation turns into this fixed warning instead of
                    ' ending the handler, so the user can still choose to save.
                    msj_error = "El certificado de seguridad no puede ser validado para el RFC indicado. El numero de certificado no corresponde a la cedula de identidad fiscal o existe un conflicto con el uso del certificado de seguridad tipo Sello Digital"

                End Try

                ' OrElse short-circuits: with an empty message no question is asked, otherwise
                ' saving happens only on Yes.
                If String.IsNullOrEmpty(msj_error) OrElse MessageBox.Show(String.Format("{0} ¿Desea Continuar?", msj_error), "Validacion de certificado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' A count above zero counts as success; zero or less leaves the form open with
                    ' no message.
                    If cls_certificado_bal.Save(cls_certificado_info) > 0 Then
                        MessageBox.Show("El certificado de seguridad fue almacenado correctamente en la base de datos de la Estación.",
                                        "Importar Certificado de seguridad",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Dispose(True)
                    End If
                End If
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message & String.Empty)

        Finally

            ' Restores the cursor even when processing throws.
            Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub CloseButtonSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CloseButtonSimple.Click
        Me.Dispose(True)
    End Sub

#End Region

End Class
