Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_OperacionBAL

        ''' <summary>
        ''' True cuando la generación se repite después de un error de límites ("Existe más de un
        ''' cliente"); quien genera lo pone antes de reintentar.
        ''' </summary>
        Public m_ErrorLimites As Boolean

        ''' <summary>
        ''' Asocia la operación (Id y serie) al pedido de la prefactura (columna Pedido).
        ''' </summary>
        Public Function UpdatePedidoPreFactura(ByVal OperationId As Integer, ByVal Serie As String, ByVal Pedido As Integer) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("UPDATE {0} SET Pedido = @Pedido WHERE Id = @Id AND FolioSerie = @Serie", OperacionesTable), cn)
                    cmd.Parameters.AddWithValue("Pedido", Pedido)
                    cmd.Parameters.AddWithValue("Id", OperationId)
                    cmd.Parameters.AddWithValue("Serie", If(Serie, String.Empty).Trim())
                    Dim filas As Integer = cmd.ExecuteNonQuery()
                    If filas = 0 Then Throw New Exception(String.Format("No existe la operación {0} de la serie {1}.", OperationId, Serie))
                    Return filas
                End Using
            End Using
        End Function

        ''' <summary>
        ''' El libro (BookId) de la operación Id, o 0 cuando no existe.
        ''' </summary>
        Public Function GetOperacionBookId(ByVal OperationId As Integer) As Integer
            Dim dt As DataTable = Query(String.Format("SELECT BookId FROM {0} WHERE Id = @Id", OperacionesTable), New NpgsqlParameter("Id", OperationId))
            Return If(dt.Rows.Count = 0, 0, CInt(dt.Rows(0)(0)))
        End Function

    End Class

End Namespace
