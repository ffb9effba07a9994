Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Control de los folios de las series (tabla FACTURAK_FOLIOS).
    ''' </summary>
    Partial Public Class CLS_FoliosControlBAL

        ''' <summary>
        ''' El saldo de folios: los autorizados en todas las series (FoliosComprados), los timbrados
        ''' (FolioConsumidos) y los comprobantes timbrados con su Folio, Estatus y EmpresaRFC.
        ''' </summary>
        Public Function GetEntityObject() As CLS_FoliosControlInfo
            Return New CLS_FoliosControlInfo With {
                .FoliosComprados = CLng(Scalar("SELECT COALESCE(SUM(LastFolio - FirstFolio + 1), 0) FROM FACTURAK_FOLIOS WHERE LastFolio >= FirstFolio")),
                .Folios = Query("SELECT FolioSeries || FolioNumber AS Folio, CASE WHEN IsCancelled THEN 'Cancelado' ELSE 'Vigente' END AS Estatus, EmisorRFC AS EmpresaRFC " &
                                "FROM FACTURAK_COMPROBANTES WHERE COALESCE(UUID, '') <> '' ORDER BY Id")}
        End Function

    End Class

End Namespace
