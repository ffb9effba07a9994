Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Reportes de los comprobantes emitidos: uso de folios.
    ''' </summary>
    Partial Public Class CLS_ComprobanteBAL

        ''' <summary>
        ''' Los comprobantes emitidos hasta la fecha de corte (inclusive), uno por renglón: su Año,
        ''' Serie, Folio, Fecha, Nombre del receptor, Total y RangoFolios, la autorización de folios de
        ''' la serie en que cae el folio (primero-último).
        ''' </summary>
        Public Function GetComprobantesHastaLaFecha(ByVal FechaCorte As DateTime) As DataTable
            Return QueryOn(ConnectionString,
                "SELECT CAST(EXTRACT(YEAR FROM c.InvoiceDate) AS integer) AS ""Año"", c.FolioSeries AS Serie, c.FolioNumber AS Folio, c.InvoiceDate AS Fecha, " &
                "c.ReceptorName AS Nombre, c.Total, (SELECT f.FirstFolio || '-' || f.LastFolio FROM FACTURAK_FOLIOS f WHERE f.SerieId = c.SerieId AND " &
                "c.FolioNumber BETWEEN f.FirstFolio AND f.LastFolio ORDER BY f.Id LIMIT 1) AS RangoFolios FROM FACTURAK_COMPROBANTES c " &
                "WHERE c.InvoiceDate < @Corte ORDER BY c.InvoiceDate, c.FolioSeries, c.FolioNumber", "Corte", FechaCorte.Date.AddDays(1))
        End Function

    End Class

End Namespace
