Imports System.Text.RegularExpressions
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

        ''' <summary>
        ''' Los pagos timbrados que relacionan esos documentos: un renglón por documento pagado, con
        ''' su UUID (el de la factura, para relacionarlo con ella) y el UUID, serie, folio y fecha del
        ''' recibo de pago (EMI_UUID: el de la factura, como lo relaciona xFEC540112). Los UUIDs llegan
        ''' en la lista que arman las pantallas ('uuid' entre comillas, o separados por comas) y se
        ''' consultan como parámetro.
        ''' </summary>
        Public Function GetComprobantesByUUIDs(ByVal UUIDs As String, ByVal Direction As CLS_ComprobanteInfo.eCFDDirection) As DataTable
            Dim Lista As New List(Of String)
            Dim Entre As MatchCollection = Regex.Matches(If(UUIDs, String.Empty), "'((?:[^']|'')*)'")
            If Entre.Count > 0 Then
                For Each m As Match In Entre
                    Lista.Add(m.Groups(1).Value.Replace("''", "'").Trim())
                Next
            Else
                Lista.AddRange(If(UUIDs, String.Empty).Split(","c).Select(Function(u) u.Trim()).Where(Function(u) u <> String.Empty))
            End If
            Dim Tabla As New DataTable()
            If Lista.Count = 0 Then Return Tabla
            Using cn As New NpgsqlConnection(New CLS_ComprobanteBAL().ConnectionString),
                  da As New NpgsqlDataAdapter("SELECT d.IdDocumento AS UUID, d.IdDocumento AS EMI_UUID, c.UUID AS UUIDPago, c.FolioSeries AS SeriePago, c.FolioNumber AS FolioPago, p.FechaPago, " &
                                              "d.NumParcialidad, d.ImpSaldoAnt, d.ImpPagado, d.ImpSaldoInsoluto, c.IsCancelled " &
                                              "FROM FACTURAK_PAGOS_DOCTOS d JOIN FACTURAK_PAGOS p ON p.Id = d.OperacionId " &
                                              "JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId AND c.ComprobanteBookId = p.ComprobanteBookId " &
                                              "WHERE upper(d.IdDocumento) = ANY(@UUIDs) ORDER BY d.IdDocumento, p.FechaPago", cn)
                da.SelectCommand.Parameters.AddWithValue("UUIDs", Lista.Select(Function(u) u.ToUpperInvariant()).ToArray())
                da.Fill(Tabla)
            End Using
            Return Tabla
        End Function

    End Class

End Namespace
