Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ComprobanteBAL

        ''' <summary>
        ''' El reporte de las facturas recibidas según el método de búsqueda de su pantalla: 0 por
        ''' fecha, 1 por emisor.
        ''' </summary>
        Public Function GetReporteFacRec(ByVal MetodoBusqueda As Integer) As DataTable
            Return QueryOn(ConnectionString, "SELECT Id, EmisorRFC, FolioSeries, FolioNumber, InvoiceDate, UUID, Total FROM FACTURAK_COMPROBANTES ORDER BY " &
                           If(MetodoBusqueda = 1, "EmisorRFC, InvoiceDate", "InvoiceDate, EmisorRFC"))
        End Function

    End Class

End Namespace
