Imports BlobStorage

Public Class Form1
    ''' <summary>
    ''' Shares OpenFileDialog1 with the certificate handler, so it resets the extension, filter and
    ''' title each time before showing the dialog.
    ''' </summary>
    Private Sub btnLoadXML_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnLoadXML.ButtonClick
        Try
            OpenFileDialog1.DefaultExt = "*.xml"
            OpenFileDialog1.Filter = "Archivos XML (*.xml)|*.xml"
            OpenFileDialog1.Title = "Seleccione archivo CFDI"
            OpenFileDialog1.ShowDialog()

            Dim strTexto As String = OpenFileDialog1.FileName

            Dim bll As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()


        Catch ex As Exception
            ' Any failure while showing the dialog or creating the business object is reported
            ' with only the exception message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnLoadCertificado_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnLoadCertificado.ButtonClick
        Try
            OpenFileDialog1.DefaultExt = "*.pfx"
            OpenFileDialog1.Filter = "Certificado Firma Fiel (*.pfx)|*.pfx"
            OpenFileDialog1.Title = "Seleccione llave privada de FIEL (Certificado de Firma Fiel*.pfx)"
            OpenFileDialog1.ShowDialog()

            Dim strTexto As String = OpenFileDialog1.FileName
            ' The file read and the certificate lookup run only when the dialog holds a non-empty
            ' path.
            If Not String.IsNullOrEmpty(strTexto) Then
                LORVAVEX.PROCNASA.BusinessLayer.CLS_FileAccess.ReadTextFile(strTexto)
                Dim bll As New CLS_CertificadoBAL()
                ' Looks up the certificate that is active at the current local time.
                bll.GetCertificadoActivo(Now)
            End If

        Catch ex As Exception
            ' Adds the exception text on a new line after a fixed Spanish prefix.
            MessageBox.Show(String.Format("No fue posible cargar el archivo del certificado de CFDI" & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub
End Class
