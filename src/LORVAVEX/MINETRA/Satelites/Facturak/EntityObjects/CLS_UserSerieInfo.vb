Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Serie en la que un usuario puede facturar.
    ''' </summary>
    Public Class CLS_UserSerieInfo

        ''' <summary>
        ''' Inicio del filtro de las series de un usuario; quien lo usa le agrega el usuario y la
        ''' comilla de cierre.
        ''' </summary>
        Public Const ELIMINACION_SESSION_GC_TOKEN_USER_SESSION As String = "WHERE USUARIO = '"

        Public Property Id As Integer
        Public Property Usuario As String = String.Empty
        Public Property Serie As String = String.Empty

    End Class

End Namespace
