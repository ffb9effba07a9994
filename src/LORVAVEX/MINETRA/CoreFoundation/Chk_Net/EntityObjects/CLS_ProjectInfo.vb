' Plain data holder for one project: an integer Id, a configuration name, a license serial and
' object id, and three parallel server, database, user and password groups for the eBook, Estuder
' and password databases, with every string starting empty rather than Nothing.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

    ''' <summary>
    ''' Proyecto del sistema: su licencia y las conexiones a sus bases de datos (eBook, Estuder y
    ''' contraseñas).
    ''' </summary>
    Public Class CLS_ProjectInfo

        ''' <summary>
        ''' Id stays 0 until assigned, because Integer has no empty default.
        ''' </summary>
        Public Property Id As Integer
        Public Property ConfigurationName As String = String.Empty
        Public Property LicenseSerial As String = String.Empty
        Public Property LicenseObjectId As String = String.Empty

        Public Property EbookServer As String = String.Empty
        Public Property EbookDatabase As String = String.Empty
        Public Property EbookUser As String = String.Empty
        Public Property EbookPassword As String = String.Empty

        Public Property EstuderServer As String = String.Empty
        Public Property EstuderDatabase As String = String.Empty
        Public Property EstuderUser As String = String.Empty
        Public Property EstuderPassword As String = String.Empty

        Public Property PasswordServer As String = String.Empty
        Public Property PasswordDatabase As String = String.Empty
        Public Property PasswordUser As String = String.Empty
        ''' <summary>
        ''' This is the login password of the password-database group; it is not tied to
        ''' EbookPassword or EstuderPassword.
        ''' </summary>
        Public Property PasswordPassword As String = String.Empty

    End Class

End Namespace
