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

        ''' <summary>
        ''' Comprobantes emitidos al RFC, en la base de datos dada (vacía, la del sistema), de series
        ''' cuyo tipo es de esa operación (Todos: cualquiera). Filtro es una fecha (los emitidos desde
        ''' ella), una condición sobre las columnas del resultado (TipoDeComprobante in ('E')) o el
        ''' concepto que se pone en la columna Concepto.
        ''' </summary>
        Public Function GetComprobantesEmitidos33Table(ByVal Rfc As String, ByVal Database As String, ByVal Operacion As TipoOperacion, ByVal Filtro As String) As DataTable
            Filtro = If(Filtro, String.Empty).Trim()
            Dim desde As DateTime
            Dim esFecha As Boolean = DateTime.TryParse(Filtro, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, desde)
            Dim esCondicion As Boolean = Not esFecha AndAlso System.Text.RegularExpressions.Regex.IsMatch(Filtro, "[=<>]|\s(in|like)\s", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim sql As String =
                "SELECT c.Id AS ComprobanteId, c.ComprobanteBookId, c.ComprobanteBookId AS BookId, c.OperationBookId AS BaseBookId, c.OperationId AS BaseComprobanteId, " &
                "c.OperationId AS IdComprobanteReferencia, c.OperationBookId AS ComprobanteBookIdReferencia, " &
                "c.FolioSeries, c.FolioNumber, c.FolioSeries AS DocumentSerie, c.FolioNumber AS DocumentNumber, c.UUID, c.ReceptorRfc AS RFC, " &
                "c.InvoiceDate AS Fecha, c.SubTotal, c.Iva, c.Total, c.Total AS Impagado, c.Moneda, c.Moneda AS MonedaCodigo, c.OperationType, " &
                "CASE t.TipoCfd WHEN 1 THEN 'I' WHEN 2 THEN 'E' WHEN 3 THEN 'T' WHEN 4 THEN 'P' ELSE '' END AS TipoDeComprobante, " &
                "CASE WHEN c.IsCancelled THEN 'Cancelado' ELSE 'Vigente' END AS Estatus, @Concepto AS Concepto " &
                "FROM FACTURAK_COMPROBANTES c LEFT JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = c.OperationType " &
                "WHERE UPPER(COALESCE(c.ReceptorRfc, '')) = UPPER(@Rfc) AND NOT c.IsCancelled AND (@Operacion = -1 OR t.TipoOperacion = @Operacion)"
            If esFecha Then sql &= " AND c.InvoiceDate >= @Desde"
            sql &= " ORDER BY c.FolioSeries, c.FolioNumber, c.Id"
            Dim dt As New DataTable("Emitidos")
            Using cn As New NpgsqlConnection(ProjectConnectionString(Database))
                cn.Open()
                Using cmd As New NpgsqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("Rfc", If(Rfc, String.Empty).Trim())
                    cmd.Parameters.AddWithValue("Operacion", CInt(Operacion))
                    cmd.Parameters.AddWithValue("Concepto", If(esFecha OrElse esCondicion, String.Empty, Filtro))
                    If esFecha Then cmd.Parameters.AddWithValue("Desde", desde)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            If esCondicion Then
                Dim dv As New DataView(dt) With {.RowFilter = Filtro}
                dt = dv.ToTable("Emitidos")
            End If
            Return dt
        End Function

    End Class

End Namespace
