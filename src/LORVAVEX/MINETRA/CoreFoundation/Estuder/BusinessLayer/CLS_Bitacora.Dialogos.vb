' Adds one row to ESTUDER_BITACORA for each call, opening and closing its own connection to the
' system database, so no state carries over between calls.
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer

    Partial Public Class CLS_Bitacora

        ''' <summary>
        ''' Deja en la bitácora del sistema (tabla ESTUDER_BITACORA) una entrada del usuario dado.
        ''' </summary>
        Public Sub PushBitacora(ByVal UserId As Integer, ByVal Tipo As CLS_BitacoraInfo.eType, ByVal Mensaje As String)
            Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                  cmd As New NpgsqlCommand("INSERT INTO ESTUDER_BITACORA (UserId, Tipo, Mensaje) VALUES (@UserId, @Tipo, @Mensaje)", cn)
                cmd.Parameters.AddWithValue("UserId", UserId)
                ' The enum is stored as its integer value (INFORMACION 0, ActualizacionDatos 1,
                ' SISTEMA 2), so renumbering it changes what stored rows mean.
                cmd.Parameters.AddWithValue("Tipo", CInt(Tipo))
                ' A Nothing message is written as an empty string, never NULL.
                cmd.Parameters.AddWithValue("Mensaje", If(Mensaje, String.Empty))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
