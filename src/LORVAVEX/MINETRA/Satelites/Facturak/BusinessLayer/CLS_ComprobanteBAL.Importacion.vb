' Resets one imported comprobante's cancellation status by updating its FACTURAK_COMPROBANTES row
' on a connection of its own.
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ComprobanteBAL

        ''' <summary>
        ''' Deja el comprobante importado en su estado inicial: sin solicitud de cancelación.
        ''' </summary>
        Public Sub SetEstatusIni(ByVal Id As Integer)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_COMPROBANTES SET EstatusCancelacion = @Estatus WHERE Id = @Id", cn)
                    ' Stored as the enum's integer, as Save stores enum properties.
                    cmd.Parameters.AddWithValue("Estatus", CInt(CLS_ComprobanteInfo.eEstatusCancelacion.Ninguno))
                    cmd.Parameters.AddWithValue("Id", Id)
                    ' An unknown Id updates nothing and raises no error, unlike Save.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
