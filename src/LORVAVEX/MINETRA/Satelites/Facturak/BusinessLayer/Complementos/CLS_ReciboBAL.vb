Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Recibos de pago (complementos de pago) en el archivo (Guardata): cada uno ligado a la factura
    ''' que paga (tabla GPAGOS).
    ''' </summary>
    Public Class CLS_ReciboBAL

        ''' <summary>
        ''' Liga el recibo de pago guardado en el archivo (IdgMaestra) con la factura UUID_Padre.
        ''' </summary>
        Public Sub Save3_3Pagos(ByVal UUID_Padre As String, ByVal IdgMaestra As Integer, ByVal ConnectionString As String, ByVal Cancelado As Boolean)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO GPAGOS (UUID_Padre, IdgMaestra, Cancelado) VALUES (@UUID_Padre, @IdgMaestra, @Cancelado)", cn)
                    cmd.Parameters.AddWithValue("UUID_Padre", If(UUID_Padre, String.Empty))
                    cmd.Parameters.AddWithValue("IdgMaestra", IdgMaestra)
                    cmd.Parameters.AddWithValue("Cancelado", Cancelado)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

    ''' <summary>
    ''' Complementos de pago del archivo (Guardata).
    ''' </summary>
    Public Class CLS_ComplementosPagosBAL

        ''' <summary>
        ''' True cuando el recibo de pago con el UUID dado ya está en el archivo como pago.
        ''' </summary>
        Public Function GetCompPagoByOperationID(ByVal UUID As String, ByVal ConnectionString As String) As Boolean
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT COUNT(*) FROM GPAGOS p JOIN GMAESTRA m ON m.ID = p.IdgMaestra WHERE UPPER(m.UUID) = UPPER(@UUID)", cn)
                    cmd.Parameters.AddWithValue("UUID", If(UUID, String.Empty).Trim())
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        End Function

    End Class

End Namespace
