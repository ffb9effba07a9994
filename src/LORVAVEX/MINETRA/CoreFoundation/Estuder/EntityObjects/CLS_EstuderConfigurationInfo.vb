Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects

    ''' <summary>
    ''' Configuración del cliente (tabla ESTUDER_CONFIGURATION): el servidor de correo con que se
    ''' envían las notificaciones.
    ''' </summary>
    Public Class CLS_EstuderConfigurationInfo
        Public Property Id As Integer
        Public Property SmtpServer As String = String.Empty
        Public Property SmtpPort As Integer = 25
        ''' <summary>
        ''' Usuario del servidor, que también es la dirección del remitente.
        ''' </summary>
        Public Property SmtpLogin As String = String.Empty
        Public Property SmtpPass As String = String.Empty
        Public Property SmtpSSL As Boolean
    End Class

End Namespace
