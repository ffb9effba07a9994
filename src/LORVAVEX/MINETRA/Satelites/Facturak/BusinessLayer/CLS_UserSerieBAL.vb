Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Series asignadas a cada usuario (tabla FACTURAK_USUARIO_SERIE).
    ''' </summary>
    ''' <remarks>
    ''' Filtro es la cláusula WHERE que da quien llama (por ejemplo "WHERE USUARIO = 'ana'") o vacío
    ''' para todas.
    ''' </remarks>
    Public Class CLS_UserSerieBAL

        Public Function GetUserSerie(ByVal Filtro As String) As List(Of CLS_UserSerieInfo)
            Return ToList(Of CLS_UserSerieInfo)(Query(String.Format("SELECT * FROM FACTURAK_USUARIO_SERIE {0} ORDER BY Id", Filtro)))
        End Function

        ''' <summary>
        ''' Las series asignadas que cumplen el filtro, con las columnas de CLS_SerieBAL.GetSeriesTable.
        ''' </summary>
        Public Function GetUserSerieAsDataTable(ByVal Filtro As String) As DataTable
            Return Query(String.Format("SELECT * FROM ({0}) s WHERE s.Serie IN (SELECT Serie FROM FACTURAK_USUARIO_SERIE {1}) ORDER BY s.Serie", CLS_SerieBAL.SeriesTableSelect, Filtro))
        End Function

        ''' <summary>
        ''' Borra las asignaciones que cumplen el filtro; devuelve cuántas borró.
        ''' </summary>
        Public Function DeleteByUser(ByVal Filtro As String) As Integer
            Return Execute(String.Format("DELETE FROM FACTURAK_USUARIO_SERIE {0}", Filtro))
        End Function

        ''' <summary>
        ''' Agrega la asignación y le da su Id; devuelve el Id.
        ''' </summary>
        Public Function Save(ByVal UserSerie As CLS_UserSerieInfo) As Integer
            If UserSerie Is Nothing Then Throw New ArgumentNullException(NameOf(UserSerie))
            UserSerie.Id = CInt(Scalar("INSERT INTO FACTURAK_USUARIO_SERIE (Usuario, Serie) VALUES (@Usuario, @Serie) RETURNING Id",
                                       "Usuario", If(UserSerie.Usuario, String.Empty), "Serie", If(UserSerie.Serie, String.Empty)))
            Return UserSerie.Id
        End Function

    End Class

End Namespace
