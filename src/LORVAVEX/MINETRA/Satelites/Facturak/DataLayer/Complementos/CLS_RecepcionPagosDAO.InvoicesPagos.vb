' Reads the stamped XML of the voucher tied to a payment with one parameterized query, using a new
' connection each call through the ConnectionString defined in the other part of this class.
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Complementos

    Partial Public Class CLS_RecepcionPagosDAO

        ''' <summary>
        ''' El XML timbrado (columna CFDIXML) del comprobante del pago ID; Nothing cuando el pago no existe.
        ''' </summary>
        Public Function GetXMLByOperationID(ByVal ID As Integer) As DataRow
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' The LEFT JOIN keeps the payment row even when it has no linked voucher, so such
                ' a payment yields a row whose CFDIXML is DBNull, not Nothing.
                Using cmd As New NpgsqlCommand("SELECT c.CFDXML AS CFDIXML FROM FACTURAK_PAGOS p LEFT JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId WHERE p.Id = @Id", cn)
                    cmd.Parameters.AddWithValue("Id", ID)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

    End Class

End Namespace
