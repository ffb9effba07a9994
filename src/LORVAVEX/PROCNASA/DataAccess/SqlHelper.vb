Imports Npgsql

Namespace Global.LORVAVEX.PROCNASA.DataAccess

    ''' <summary>
    ''' Acceso a datos del sistema: ejecuta instrucciones y procedimientos sobre PostgreSQL (Npgsql).
    ''' </summary>
    ''' <remarks>
    ''' Cada llamada abre su propia conexión con la cadena recibida y la cierra al terminar.
    ''' Un tiempo de espera de 0 no tiene límite.
    ''' </remarks>
    Public Class SqlHelper

        Private Const DefaultTimeout As Integer = 30

        Protected Sub New()
        End Sub

#Region "Conexión"

        ''' <summary>
        ''' Cadena de conexión a la base de datos del servidor dado.
        ''' </summary>
        Public Shared Function BuildSQLConnectionString(ByVal Server As String, ByVal UserName As String, ByVal Password As String, ByVal Database As String) As String
            Dim csb As New NpgsqlConnectionStringBuilder()
            csb.Host = Server
            csb.Username = UserName
            csb.Password = Password
            csb.Database = Database
            Return csb.ConnectionString
        End Function

        ''' <summary>
        ''' Abre y cierra una conexión; lanza la excepción del proveedor cuando no se puede conectar.
        ''' </summary>
        Public Shared Sub VerifyDatabaseConnection(ByVal ConnectionString As String)
            If String.IsNullOrEmpty(ConnectionString) Then
                Throw New ArgumentException("La cadena de conexión está vacía.")
            End If
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
            End Using
        End Sub

        Public Shared Sub VerifyDatabaseConnection(ByVal Server As String, ByVal UserName As String, ByVal Password As String, ByVal Database As String)
            VerifyDatabaseConnection(BuildSQLConnectionString(Server, UserName, Password, Database))
        End Sub

#End Region

#Region "Ejecución"

        Public Shared Function ExecuteNonQuery(ByVal SQL As String, ByVal ConnectionString As String, Optional ByVal Timeout As Integer = DefaultTimeout) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.CommandTimeout = Timeout
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Primera columna del primer renglón: Nothing sin renglones, DBNull.Value cuando es nula.
        ''' </summary>
        Public Shared Function ExecuteScalar(ByVal SQL As String, ByVal ConnectionString As String, Optional ByVal Timeout As Integer = DefaultTimeout) As Object
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.CommandTimeout = Timeout
                    Return cmd.ExecuteScalar()
                End Using
            End Using
        End Function

        Public Shared Function ExecuteDatatable(ByVal SQL As String, ByVal ConnectionString As String) As DataTable
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.CommandTimeout = DefaultTimeout
                    Return Fill(cmd)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Resultado de un procedimiento (función) con sus parámetros de entrada (nombre, valor).
        ''' </summary>
        Public Shared Function ExecuteDatatable(ByVal ProcedureName As String, ByVal Parameters As Hashtable, ByVal ConnectionString As String) As DataTable
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(ProcedureName, cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.CommandTimeout = DefaultTimeout
                    AddParameters(cmd, Parameters, ParameterDirection.Input)
                    Return Fill(cmd)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Ejecuta un procedimiento (función): InParams da los valores de entrada y OutParams recibe,
        ''' con las mismas claves, los valores de salida.
        ''' </summary>
        Public Shared Sub ExecuteStoredProcedure(ByVal ProcedureName As String, ByVal InParams As Hashtable, ByVal OutParams As Hashtable, ByVal ConnectionString As String, ByVal Timeout As Integer)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(ProcedureName, cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.CommandTimeout = Timeout
                    AddParameters(cmd, InParams, ParameterDirection.Input)
                    AddParameters(cmd, OutParams, ParameterDirection.Output)
                    cmd.ExecuteNonQuery()
                    If OutParams IsNot Nothing Then
                        For Each p As NpgsqlParameter In cmd.Parameters
                            If p.Direction = ParameterDirection.Output Then OutParams(p.ParameterName) = p.Value
                        Next
                    End If
                End Using
            End Using
        End Sub

        Private Shared Sub AddParameters(ByVal cmd As NpgsqlCommand, ByVal Parameters As Hashtable, ByVal Direction As ParameterDirection)
            If Parameters Is Nothing Then Return
            For Each entry As DictionaryEntry In Parameters
                Dim p As New NpgsqlParameter(CStr(entry.Key), If(entry.Value, DBNull.Value))
                p.Direction = Direction
                cmd.Parameters.Add(p)
            Next
        End Sub

        Private Shared Function Fill(ByVal cmd As NpgsqlCommand) As DataTable
            Dim dt As New DataTable()
            Using da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

#End Region

    End Class

End Namespace
