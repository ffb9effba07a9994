Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Datos de impresión de un comprobante y los pagos que se aplicaron a una factura.
    ''' </summary>
    Partial Public Class CLS_ComprobanteBAL

        ''' <summary>
        ''' Datos con que se imprime el comprobante (GetReportDataSource), con la serie que lo emitió.
        ''' </summary>
        Public Function GetComprobanteDataSource(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As DataSet
            Dim SerieInfo As CLS_SerieInfo = If(ComprobanteInfo Is Nothing, Nothing, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries))
            Return GetReportDataSource(ComprobanteInfo, SerieInfo)
        End Function

        ''' <summary>
        ''' Pagos aplicados a la factura (por su UUID y el RFC de su receptor): tabla
        ''' ComprobantesDocumentosRelacionados, un renglón por documento relacionado de cada
        ''' complemento de pago, con su parcialidad, el importe pagado y el saldo anterior.
        ''' </summary>
        Public Function GetComprobantesDocumentRelation(ByVal ReceptorRfc As String, ByVal UUID As String, ByVal FolioNumber As Integer, ByVal FolioSeries As String) As DataSet
            Dim ds As New DataSet()
            Dim dt As New DataTable("ComprobantesDocumentosRelacionados")
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(
                    "SELECT c.FolioSeries AS ""Serie"", c.FolioNumber AS ""Folio"", c.UUID AS ""UUID"", c.FolioNumber AS ""Folio Pago"", " &
                    "d.NumParcialidad AS ""PartialityNumber"", d.MetodoDePagoDR AS ""MetodoPago"", p.FormaDePagoP AS ""FormaPago"", " &
                    "COALESCE(NULLIF(d.ImpPagado, '')::numeric, 0) AS ""PaidAmount"", COALESCE(NULLIF(d.ImpSaldoAnt, '')::numeric, 0) AS ""PreviousBalance"", " &
                    "COALESCE(NULLIF(d.ImpPagado, '')::numeric, 0) AS ""Pago Total"", COALESCE(NULLIF(d.ImpSaldoAnt, '')::numeric, 0) AS ""Saldo Anterior"" " &
                    "FROM FACTURAK_PAGOS_DOCTOS d JOIN FACTURAK_PAGOS p ON p.Id = d.OperacionId " &
                    "JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId " &
                    "WHERE UPPER(d.UUID) = UPPER(@UUID) AND UPPER(COALESCE(c.ReceptorRfc, '')) = UPPER(@Rfc) ORDER BY c.InvoiceDate, c.Id", cn)
                    cmd.Parameters.AddWithValue("UUID", If(UUID, String.Empty).Trim())
                    cmd.Parameters.AddWithValue("Rfc", If(ReceptorRfc, String.Empty).Trim())
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            ds.Tables.Add(dt)
            Return ds
        End Function

    End Class

End Namespace
