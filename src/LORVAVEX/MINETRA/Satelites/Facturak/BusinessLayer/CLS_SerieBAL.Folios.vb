Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_SerieBAL

        ''' <summary>
        ''' La serie con ese nombre cuyos folios alcanzan el folio dado (desde FirstFolio hasta
        ''' LastFolio; sin LastFolio, sin límite), o Nothing.
        ''' </summary>
        Public Function GetSeriesBySerieFolio(ByVal Serie As String, ByVal Folio As Integer) As CLS_SerieInfo
            Return LoadSeries(Query(SelectSeries & " WHERE Serie = @Serie AND @Folio >= FirstFolio AND (LastFolio <= 0 OR @Folio <= LastFolio)",
                                    "Serie", If(Serie, String.Empty).Trim(), "Folio", CLng(Folio))).FirstOrDefault()
        End Function

    End Class

End Namespace
