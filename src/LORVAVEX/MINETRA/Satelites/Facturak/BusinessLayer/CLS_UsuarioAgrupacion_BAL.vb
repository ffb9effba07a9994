Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Buzones (agrupaciones de la carpeta de entrada) asignados a cada usuario (tabla
    ''' FACTURAK_USUARIO_AGRUPACION).
    ''' </summary>
    Public Class CLS_UsuarioAgrupacion_BAL

        Public Function getEntityObject() As List(Of CLS_UsuarioAgrupacion_Info)
            Return ToList(Of CLS_UsuarioAgrupacion_Info)(Query("SELECT * FROM FACTURAK_USUARIO_AGRUPACION ORDER BY Id"))
        End Function

        ''' <summary>
        ''' Da de alta la asignación; devuelve su Id.
        ''' </summary>
        Public Function Save(ByVal Info As CLS_UsuarioAgrupacion_Info) As Integer
            Info.Id = CInt(Scalar("INSERT INTO FACTURAK_USUARIO_AGRUPACION (IdUsuario, IdAgrupacion, NombreAgrupacion) VALUES (@IdUsuario, @IdAgrupacion, @NombreAgrupacion) RETURNING Id",
                                  "IdUsuario", If(Info.IdUsuario, String.Empty), "IdAgrupacion", Info.IdAgrupacion, "NombreAgrupacion", If(Info.NombreAgrupacion, String.Empty)))
            Return Info.Id
        End Function

        ''' <summary>
        ''' Borra las asignaciones del usuario de Info; devuelve cuántas.
        ''' </summary>
        Public Function Delete(ByVal Info As CLS_UsuarioAgrupacion_Info) As Integer
            Return Execute("DELETE FROM FACTURAK_USUARIO_AGRUPACION WHERE IdUsuario = @IdUsuario", "IdUsuario", If(Info.IdUsuario, String.Empty))
        End Function

    End Class

End Namespace
