Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

        ' Los pagos que relacionan una factura (FACTURAK_PAGOS_DOCTOS.IdDocumento), con su
        ' comprobante de pago si ya se timbró: Id (el pago), UUID (la factura pagada), UUIDPago,
        ' Estatus (Cancelado / Vigente; vacío sin timbrar), Serie, Folio (vacío sin timbrar), Fecha,
        ' ImpPagado.
        Private Const PagosDeFacturasSelect As String =
            "SELECT p.Id, d.IdDocumento AS UUID, COALESCE(c.UUID, '') AS UUIDPago, " &
            "CASE WHEN c.Id IS NULL THEN '' WHEN c.IsCancelled THEN 'Cancelado' ELSE 'Vigente' END AS Estatus, " &
            "COALESCE(c.FolioSeries, '') AS Serie, COALESCE(CAST(c.FolioNumber AS text), '') AS Folio, c.InvoiceDate AS Fecha, d.ImpPagado " &
            "FROM FACTURAK_PAGOS_DOCTOS d JOIN FACTURAK_PAGOS p ON p.Id = d.OperacionId " &
            "LEFT JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId AND c.ComprobanteBookId = p.ComprobanteBookId "

        ''' <summary>
        ''' Los pagos de la factura UUID, el más reciente primero.
        ''' </summary>
        Public Function GetComprobantesByUUID(ByVal UUID As String) As DataTable
            Return PagosDeFacturas("WHERE UPPER(d.IdDocumento) = UPPER(@UUID)", New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
        End Function

        Private Function PagosDeFacturas(ByVal Where As String, ByVal ParamArray Parameters() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString),
                  cmd As New NpgsqlCommand(PagosDeFacturasSelect & Where & " ORDER BY p.Id DESC", cn)
                cmd.Parameters.AddRange(Parameters)
                cn.Open()
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

    End Class

End Namespace
