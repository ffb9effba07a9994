Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Prepagos por emitir (xFEC1140010): un prepago es una operación del libro de su serie con pagos
    ''' aún no generados cuyo OperacionId es el de la operación.
    ''' </summary>
    Partial Public Class CLS_RecepcionPagosBAL

#Region "Prepagos"

        ''' <summary>
        ''' Las operaciones con pagos sin generar: Folio (Id de la operación), Serie y los importes que
        ''' muestra la lista de prepagos.
        ''' </summary>
        Public Function GetPrepagosXEmitir() As DataTable
            Dim sql As String = String.Format("SELECT o.Id AS ""Folio"", o.FolioSerie AS ""Serie"", o.Paridad AS ""TipoCambio"", o.TipoComprobanteId AS ""cxpTipoComprobante"", " &
                                              "o.ReceptorRazonSocial AS ""cxcNombreCliente"", o.GranTotal AS ""PrepagoImporte"", o.GranTotal - SUM(CAST(NULLIF(p.Monto, '') AS numeric)) AS ""SaldoPrePago"", " &
                                              "CASE WHEN o.GranTotal = 0 THEN 0 ELSE ROUND(SUM(CAST(NULLIF(p.Monto, '') AS numeric)) * 100 / o.GranTotal, 2) END AS ""Porcentaje"", o.Moneda AS ""Moneda"", " &
                                              "SUM(CAST(NULLIF(p.Monto, '') AS numeric)) AS ""CantidadTotal"", o.Observaciones1 AS ""Observaciones"" " &
                                              "FROM {0} p JOIN FACTURAK_OPERACIONES o ON o.Id = p.OperacionId WHERE NOT p.IsGenerated " &
                                              "GROUP BY o.Id, o.FolioSerie, o.Paridad, o.TipoComprobanteId, o.ReceptorRazonSocial, o.GranTotal, o.Moneda, o.Observaciones1 ORDER BY o.Id", PagosTable)
            Dim dt As New DataTable()
            Using da As New NpgsqlDataAdapter(sql, ConnectionString)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Los pagos sin generar, con sus documentos, de la operación OperacionId del libro BookId.
        ''' </summary>
        Public Function GetComplementoByPrepago(ByVal BookId As Integer, ByVal OperacionId As Integer) As List(Of CLS_Pago)
            Dim Pagos As List(Of CLS_Pago) = Query(Of CLS_Pago)(String.Format("SELECT p.* FROM {0} p JOIN FACTURAK_OPERACIONES o ON o.Id = p.OperacionId WHERE NOT p.IsGenerated AND o.Id = @Id AND o.BookId = @BookId ORDER BY p.Id", PagosTable),
                                                                New NpgsqlParameter("Id", OperacionId), New NpgsqlParameter("BookId", BookId))
            For Each Pago As CLS_Pago In Pagos
                Pago.Documentos = Query(Of CLS_DoctoRelacionado)(String.Format("SELECT * FROM {0} WHERE OperacionId = @Id ORDER BY Id", DoctosTable), New NpgsqlParameter("Id", Pago.Id))
            Next
            Return Pagos
        End Function

        ''' <summary>
        ''' Borra los pagos sin generar (y sus documentos) de la operación OperacionId. Van por la
        ''' operación sola: quien borra un prepago borra antes su operación del libro BookId.
        ''' </summary>
        Public Function DeletePagosPagoPrepago(ByVal BookId As Integer, ByVal OperacionId As Integer) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("DELETE FROM {0} WHERE OperacionId IN (SELECT Id FROM {1} WHERE OperacionId = @Id AND NOT IsGenerated)", DoctosTable, PagosTable), cn)
                    cmd.Parameters.AddWithValue("Id", OperacionId)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = String.Format("DELETE FROM {0} WHERE OperacionId = @Id AND NOT IsGenerated", PagosTable)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Liga el pago al comprobante de pago timbrado y a su operación.
        ''' </summary>
        Public Sub UpdatePagoGen(ByVal Pago As CLS_Pago, ByVal ComprobanteId As Integer, ByVal ComprobanteBookId As Integer, ByVal OperacionId As Integer)
            UpdatePagoGen(Pago.Id, ComprobanteId, ComprobanteBookId, OperacionId)
        End Sub

        ''' <summary>
        ''' La póliza del pago sin la tabla de facturas.
        ''' </summary>
        Public Function GenerarPolizaPago(ByVal Pago As CLS_Pago, ByVal Cancelacion As Boolean, ByVal ClienteId As Integer) As String
            Return GenerarPolizaPago(Pago, Cancelacion, ClienteId, Nothing)
        End Function

        ''' <summary>
        ''' Envía el pago timbrado IDP a Email con el asunto y mensaje de la configuración.
        ''' </summary>
        Public Function EnvioCorreoPago(ByVal IDP As Integer, ByVal Email As String, ByVal Imprimir As Boolean) As Integer
            Return EnvioCorreoPago(IDP, Email, Imprimir, False, True, String.Empty, String.Empty)
        End Function

#End Region

    End Class

End Namespace
