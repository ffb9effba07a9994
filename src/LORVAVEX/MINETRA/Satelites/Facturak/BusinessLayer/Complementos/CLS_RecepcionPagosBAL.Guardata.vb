Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

        Private Const PagoCfdiSelect As String =
            "SELECT d.IdDocumento AS UUID_Padre, c.UUID, c.CFDXML FROM FACTURAK_PAGOS_DOCTOS d " &
            "JOIN FACTURAK_PAGOS p ON p.Id = d.OperacionId LEFT JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId "

        ''' <summary>
        ''' El recibo del pago OperacionId: UUID_Padre (la factura que paga), UUID y CFDXML (su
        ''' comprobante timbrado); Nothing cuando el pago no tiene documentos.
        ''' </summary>
        Public Function GetXMLByOperacionID(ByVal OperacionId As Integer) As DataRow
            Return PagoCfdi(PagoCfdiSelect & "WHERE d.OperacionId = @Id ORDER BY d.Id LIMIT 1", New NpgsqlParameter("Id", OperacionId))
        End Function

        ''' <summary>
        ''' Como GetXMLByOperacionID, del pago Num_Doc cuyo comprobante tiene el UUID dado.
        ''' </summary>
        Public Function GetCFDXMLByPagos(ByVal Num_Doc As String, ByVal UUID As String) As DataRow
            Dim id As Integer
            Integer.TryParse(Num_Doc, id)
            Return PagoCfdi(PagoCfdiSelect & "WHERE p.Id = @Id AND UPPER(c.UUID) = UPPER(@UUID) ORDER BY d.Id LIMIT 1",
                            New NpgsqlParameter("Id", id), New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
        End Function

        Private Function PagoCfdi(ByVal SQL As String, ByVal ParamArray Parameters() As NpgsqlParameter) As DataRow
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.Parameters.AddRange(Parameters)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

    End Class

End Namespace
