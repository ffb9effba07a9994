Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Clientes.ValroNor

    ''' <summary>
    ''' Bitácora de comprobantes emitidos (frmBitacoraCFDI).
    ''' </summary>
    Public Class CLS_Bitacora_CFDI_BAL

        ''' <summary>
        ''' Comprobantes expedidos entre las dos fechas, ambos días incluidos; una columna por
        ''' columna de la bitácora. Lo que los comprobantes no guardan (sucursal, lugar de pago,
        ''' vencimiento, quién lo creó) va vacío.
        ''' </summary>
        Public Function GetComprobantesCFDI(ByVal FechaInicial As Date, ByVal FechaFinal As Date) As DataTable
            Return CLS_CatalogData.Query(
                "SELECT NULL AS ""Sucursal"", t.Descripcion AS ""Tipo"", c.FolioSeries AS ""Serie"", c.FolioNumber AS ""Folio"", " &
                "c.OperationId AS ""Doc.No."", c.InvoiceDate AS ""Expedido"", CASE WHEN c.IsCancelled THEN 'Si' ELSE 'No' END AS ""Cancelado"", " &
                "c.Version AS ""CFDI"", c.Total AS ""Total"", NULL AS ""Place_Pago"", c.UUID AS ""Folio UUID (Timbre)"", " &
                "NULL AS ""Vencimiento"", NULL AS ""Creado Por"" " &
                "FROM FACTURAK_COMPROBANTES c LEFT JOIN FACTURAK_SERIES s ON s.Id = c.SerieId " &
                "LEFT JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType " &
                "WHERE c.InvoiceDate >= @Inicial AND c.InvoiceDate < @Final ORDER BY c.InvoiceDate, c.FolioSeries, c.FolioNumber",
                "Inicial", FechaInicial.Date, "Final", FechaFinal.Date.AddDays(1))
        End Function

    End Class

End Namespace
