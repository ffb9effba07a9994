Imports System.Net.Mail

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Utilerías de correo electrónico.
    ''' </summary>
    Public NotInheritable Class CLS_Email

        Private Sub New()
        End Sub

        ''' <summary>
        ''' True cuando el texto es una sola dirección de correo válida.
        ''' </summary>
        Public Shared Function IsValidEmailAddress(ByVal Address As String) As Boolean
            If String.IsNullOrWhiteSpace(Address) Then Return False
            Try
                Return New MailAddress(Address).Address = Address.Trim()
            Catch ex As FormatException
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Envía un correo por el servidor SMTP dado, con los archivos adjuntos que haya.
        ''' </summary>
        ''' <param name="From">Dirección del remitente.</param>
        ''' <param name="FromName">Nombre que se muestra del remitente.</param>
        ''' <param name="HighPriority">Envía el correo con prioridad alta.</param>
        ''' <param name="IsBodyHtml">El cuerpo es HTML.</param>
        Public Shared Sub SendEmailMessage(ByVal SmtpServer As String, ByVal SmtpPort As Integer, ByVal SmtpLogin As String, ByVal SmtpPass As String,
                                           ByVal From As String, ByVal FromName As String, ByVal Recipients As IEnumerable(Of String),
                                           ByVal Subject As String, ByVal Body As String, ByVal HighPriority As Boolean, ByVal IsBodyHtml As Boolean,
                                           Optional ByVal Attachments As IEnumerable(Of String) = Nothing, Optional ByVal EnableSsl As Boolean = False)
            Using message As New MailMessage()
                message.From = New MailAddress(From, FromName)
                For Each address As String In Recipients
                    If Not String.IsNullOrWhiteSpace(address) Then message.To.Add(address.Trim())
                Next
                message.Subject = Subject
                message.Body = Body
                message.IsBodyHtml = IsBodyHtml
                If HighPriority Then message.Priority = MailPriority.High
                If Attachments IsNot Nothing Then
                    For Each file As String In Attachments
                        message.Attachments.Add(New Attachment(file))
                    Next
                End If
                Using client As New SmtpClient(SmtpServer, SmtpPort)
                    client.EnableSsl = EnableSsl
                    If Not String.IsNullOrEmpty(SmtpLogin) Then client.Credentials = New System.Net.NetworkCredential(SmtpLogin, SmtpPass)
                    client.Send(message)
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Como la anterior, con los destinatarios en un texto separados por ";" o ",".
        ''' </summary>
        Public Shared Sub SendEmailMessage(ByVal SmtpServer As String, ByVal SmtpPort As Integer, ByVal SmtpLogin As String, ByVal SmtpPass As String,
                                           ByVal From As String, ByVal FromName As String, ByVal Recipients As String,
                                           ByVal Subject As String, ByVal Body As String, ByVal HighPriority As Boolean, ByVal IsBodyHtml As Boolean,
                                           Optional ByVal Attachments As IEnumerable(Of String) = Nothing, Optional ByVal EnableSsl As Boolean = False)
            SendEmailMessage(SmtpServer, SmtpPort, SmtpLogin, SmtpPass, From, FromName, If(Recipients, String.Empty).Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).ToList(),
                             Subject, Body, HighPriority, IsBodyHtml, Attachments, EnableSsl)
        End Sub

    End Class

End Namespace
