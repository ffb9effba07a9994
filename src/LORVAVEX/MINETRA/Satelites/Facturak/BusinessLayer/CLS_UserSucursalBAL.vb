Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Sucursales asignadas a cada usuario (tabla FACTURAK_USUARIO_SUCURSAL).
    ''' </summary>
    ''' <remarks>
    ''' Filtro es la cláusula WHERE que da quien llama (por ejemplo "WHERE USUARIO = 'ana'") o vacío
    ''' para todas.
    ''' </remarks>
    Public Class CLS_UserSucursalBAL

        Public Function GetUserSucursal(ByVal Filtro As String) As List(Of CLS_UserSucursalInfo)
            Return ToList(Of CLS_UserSucursalInfo)(Query(String.Format("SELECT * FROM FACTURAK_USUARIO_SUCURSAL {0} ORDER BY Id", Filtro)))
        End Function

        ''' <summary>
        ''' Borra las asignaciones que cumplen el filtro; devuelve cuántas borró.
        ''' </summary>
        Public Function DeleteByUser(ByVal Filtro As String) As Integer
            Return Execute(String.Format("DELETE FROM FACTURAK_USUARIO_SUCURSAL {0}", Filtro))
        End Function

        ''' <summary>
        ''' Agrega la asignación y le da su Id; devuelve el Id.
        ''' </summary>
        Public Function Save(ByVal UserSucursal As CLS_UserSucursalInfo) As Integer
            If UserSucursal Is Nothing Then Throw New ArgumentNullException(NameOf(UserSucursal))
            UserSucursal.Id = CInt(Scalar("INSERT INTO FACTURAK_USUARIO_SUCURSAL (Usuario, Sucursal) VALUES (@Usuario, @Sucursal) RETURNING Id",
                                          "Usuario", If(UserSucursal.Usuario, String.Empty), "Sucursal", If(UserSucursal.Sucursal, String.Empty)))
            Return UserSucursal.Id
        End Function

    End Class

End Namespace
