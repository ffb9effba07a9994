Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer

    Partial Public Class CLS_SQL

        ''' <summary>
        ''' Si la base de datos de la conexión tiene la tabla.
        ''' </summary>
        Public Shared Function TableExists(ByVal TableName As String, ByVal ConnectionString As String) As Boolean
            Using cn As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand("SELECT to_regclass(@name) IS NOT NULL", cn)
                cmd.Parameters.AddWithValue("name", TableName)
                cn.Open()
                Return CBool(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>
        ''' Crea la base de datos en el servidor, a nombre del usuario con que se conecta.
        ''' </summary>
        Public Shared Sub CreateDatabase(ByVal Server As String, ByVal UserName As String, ByVal Password As String, ByVal Database As String)
            Using cn As New NpgsqlConnection(PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(Server, UserName, Password, "postgres")),
                  cmd As New NpgsqlCommand(String.Format("CREATE DATABASE ""{0}""", Database.Replace("""", """""")), cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
