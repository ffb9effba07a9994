Imports LORVAVEX.MINETRA.CoreFoundation.ABCP.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.ABCP.BusinessLayer

    ''' <summary>
    ''' Usuarios del sistema (tabla ABCP_USUARIOS).
    ''' </summary>
    Public Class CLS_User

        ''' <summary>
        ''' Los usuarios para elegir uno: Id, Login, Nombre, Iniciales y Level, por Login.
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return Query("SELECT Id AS ""Id"", Login AS ""Login"", Nombre AS ""Nombre"", Iniciales AS ""Iniciales"", Level AS ""Level"" FROM ABCP_USUARIOS ORDER BY Login")
        End Function

        ''' <summary>
        ''' El usuario con ese Login, o Nothing.
        ''' </summary>
        Public Function GetUserByLogin(ByVal Login As String) As CLS_UserInfo
            Return FirstOrNothing(Of CLS_UserInfo)(Query("SELECT * FROM ABCP_USUARIOS WHERE Login = @Login", "Login", If(Login, String.Empty)))
        End Function

        ''' <summary>
        ''' El usuario con esas iniciales, o Nothing.
        ''' </summary>
        Public Function GetUser(ByVal Iniciales As String) As CLS_UserInfo
            Return FirstOrNothing(Of CLS_UserInfo)(Query("SELECT * FROM ABCP_USUARIOS WHERE Iniciales = @Iniciales", "Iniciales", If(Iniciales, String.Empty)))
        End Function

    End Class

End Namespace
