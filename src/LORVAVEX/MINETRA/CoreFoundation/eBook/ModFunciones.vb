Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook

    ''' <summary>
    ''' Funciones generales de los libros.
    ''' </summary>
    Public Module ModFunciones

        ''' <summary>
        ''' Verdadero cuando la tabla existe en la base del sistema (sin distinguir mayúsculas).
        ''' </summary>
        Public Function chkifTableExists(ByVal TableName As String) As Boolean
            If String.IsNullOrEmpty(TableName) Then Return False
            Using cn As New NpgsqlConnection(New BusinessLayer.CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT count(*) FROM information_schema.tables WHERE lower(table_name) = lower(@TableName)", cn)
                    cmd.Parameters.AddWithValue("TableName", TableName)
                    Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        End Function

    End Module

End Namespace
