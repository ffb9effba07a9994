' Records each received file pair in FACTURAK_FILEINFO on its own connection, built from the
' system connection string of the global configuration. The generated key is handed back through
' the same CLS_FileInfo object.
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Registro de los pares de archivos recibidos (tabla FACTURAK_FILEINFO).
    ''' </summary>
    Public Class CLS_FileInfoBAL

        ''' <summary>
        ''' Guarda el registro y le asigna su Id.
        ''' </summary>
        Public Sub Save(ByVal Info As CLS_FileInfo)
            Using cn As New NpgsqlConnection(PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                cn.Open()
                ' Save always inserts, even when Info.Id is already set; RETURNING Id lets one
                ' round trip both insert the row and read its generated key.
                Using cmd As New NpgsqlCommand("INSERT INTO FACTURAK_FILEINFO (FileName, FileEncabezado, FileDetalle, IsProcessed, OperationID, ComprobanteID, Fecha) " &
                                               "VALUES (@FileName, @FileEncabezado, @FileDetalle, @IsProcessed, @OperationID, @ComprobanteID, @Fecha) RETURNING Id", cn)
                    cmd.Parameters.AddWithValue("FileName", Info.FileName)
                    cmd.Parameters.AddWithValue("FileEncabezado", Info.FileEncabezado)
                    cmd.Parameters.AddWithValue("FileDetalle", Info.FileDetalle)
                    cmd.Parameters.AddWithValue("IsProcessed", Info.IsProcessed)
                    cmd.Parameters.AddWithValue("OperationID", Info.OperationID)
                    cmd.Parameters.AddWithValue("ComprobanteID", Info.ComprobanteID)
                    cmd.Parameters.AddWithValue("Fecha", Info.Fecha)
                    ' ExecuteScalar yields the RETURNING value, so the caller's object gets its
                    ' key without a second query.
                    Info.Id = CInt(cmd.ExecuteScalar())
                End Using
            End Using
        End Sub

    End Class

End Namespace
