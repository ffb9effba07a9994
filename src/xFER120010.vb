' Emails an XML file as an attachment to the addresses typed into the form's text box. On load the
' form takes its title from the company name and fills the text box from Email. Clicking
' btnCancelar sends the file named by FileName, using the form title as the subject, then reports
' the outcome and closes the form. SMTP settings are read from the client configuration at send
' time, so FileName and Email must be set before the form is shown.
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.FACTURAS.BusinessLayer

Imports LORVAVEX.PROCNASA.BusinessLayer.CLS_Email
Imports System.IO
Imports System.Drawing.Printing


Public Class xFER120010
    Inherits WinForms.eBookGeneralRibbonForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''''****Datos Formulario
    Property FileName As String
    ''' <summary>
    ''' Initial recipient text; multiple addresses are separated by semicolons.
    ''' </summary>
    Property Email As String = String.Empty

    Private Sub CargaFormulario(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Text = fx3ridFA.gParamsCont.thRazonSocial
            FormNameBarStaticItem.Caption = Me.Name
            TextBox1.Text = Email

        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try

    End Sub
    Private Sub btnCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelar.ItemClick
        ' bEnableEvents blocks re-entry while a send runs; the Finally block turns it back on.
        If bEnableEvents = True Then
            bEnableEvents = False

            Try

                If EviarCorreo(FileName, Me.Text) Then


                    MessageBox.Show("La solicitud de descarga del archivo xml fue enviada", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("La solicitud de descarga no pudo ser enviada, verifique sus datos de correo", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


                ' The form closes and is disposed whether or not the send succeeded.
                Me.Close()
                Me.Dispose()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Function EviarCorreo(nvPathXml As String, nvAsunto As String, Optional nvMensaje As String = "") As Boolean

        Try
            If Not String.IsNullOrEmpty(nvPathXml) AndAlso File.Exists(nvPathXml) Then

                Dim arrAttach As String() = New String() {nvPathXml}
                Dim objMailConfig As CLS_EstuderConfigurationInfo = New CLS_ClientConfiguration().GetConfig()
                ' A port of zero or less is treated as missing configuration.
                If objMailConfig IsNot Nothing AndAlso objMailConfig.SmtpPort > 0 Then
                    Dim destinatarios As String = TextBox1.Text

                    ' With an empty recipient box the function ends without a Return and yields
                    ' False, so the caller shows the failure message.
                    If Not String.IsNullOrEmpty(destinatarios) Then

                        Dim arrEmails As String() = destinatarios.Split(";")
                        Dim blnRes As String = False

                        Try
                            With objMailConfig
                                ' SmtpLogin is used both as the login and as the sender address.
                                SendEmailMessage(.SmtpServer, .SmtpPort, .SmtpLogin, .SmtpPass, .SmtpLogin, .ClientName, arrEmails, nvAsunto, nvMensaje, False, True, arrAttach, objMailConfig.SmtpSSL)
                            End With
                            blnRes = True
                        Catch ex As Exception
                            blnRes = False
                        End Try
                        Return blnRes
                    End If
                Else
                    Throw New Exception("Error de configuración. Verifique los parámetros SMTP de el servidor de correo.")
                End If
            Else
                Throw New Exception("No se encontró el Documento XML")
            End If

        Catch ex As Exception

            ' Errors thrown above are shown here, and the function then returns False.
            MessageBox.Show("Enviando por correo: " & ex.Message)

        End Try
    End Function

End Class
