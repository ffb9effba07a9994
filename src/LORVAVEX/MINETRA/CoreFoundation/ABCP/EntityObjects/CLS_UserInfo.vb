Namespace Global.LORVAVEX.MINETRA.CoreFoundation.ABCP.EntityObjects

    ''' <summary>
    ''' Usuario del sistema (tabla ABCP_USUARIOS); Level 1 es administrador.
    ''' </summary>
    Public Class CLS_UserInfo
        Public Property Id As Integer
        Public Property Login As String = String.Empty
        Public Property Nombre As String = String.Empty
        Public Property Iniciales As String = String.Empty
        Public Property Level As Integer
    End Class

End Namespace
