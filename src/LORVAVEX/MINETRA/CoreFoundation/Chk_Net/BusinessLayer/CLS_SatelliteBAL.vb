Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    ''' <summary>
    ''' Claves de acceso de los satélites registradas en el sistema (tabla CHK_SATELLITES), después de
    ''' que el servicio de licencias las aceptó.
    ''' </summary>
    Public Class CLS_SatelliteBAL

        Public Sub RegisterSatelliteSerialKey(ByVal ProgramCode As String, ByVal SerialKey As String)
            Using cn As New NpgsqlConnection(PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO CHK_SATELLITES (ProgramCode, SerialKey) VALUES (@ProgramCode, @SerialKey) " &
                                               "ON CONFLICT (ProgramCode) DO UPDATE SET SerialKey = EXCLUDED.SerialKey", cn)
                    cmd.Parameters.AddWithValue("ProgramCode", ProgramCode)
                    cmd.Parameters.AddWithValue("SerialKey", SerialKey)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
