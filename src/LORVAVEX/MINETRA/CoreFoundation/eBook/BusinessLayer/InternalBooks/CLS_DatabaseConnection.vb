' Reads and writes per-program, per-section database connection records in
' EBOOK_DATABASECONNECTIONS. FindBy builds a query that filters only on the non-empty fields of an
' example record. GetEntityObject keeps the lowest-Id match, and GetConnectionString turns a
' record into a connection string through SqlHelper. Save inserts or updates depending on Id.
' Every method opens its own connection from ConnectionString, which falls back to the global
' system connection string when it is unset.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Lee y guarda las conexiones a bases de datos de cada programa y sección
    ''' (tabla EBOOK_DATABASECONNECTIONS de la base del sistema).
    ''' </summary>
    Public Class CLS_DatabaseConnection

        Private Const TableName As String = "EBOOK_DATABASECONNECTIONS"
        ''' <summary>
        ''' The column order here is the ordinal order FindBy reads, from 0 to 7. The column is
        ''' DatabaseName, while the property is Database.
        ''' </summary>
        Private Const Columns As String = "Id, ProgramName, ProgramSectionName, Server, DatabaseName, UserName, Password, DatabaseType"

        ''' <summary>
        ''' When left empty, the getter supplies the system connection string instead.
        ''' </summary>
        Private _connectionString As String

        ''' <summary>
        ''' Base donde se guardan las conexiones; sin valor, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                ' The fallback applies only when no value is set and the global configuration
                ' exists. If CONFIG is Nothing, the empty value is returned as it is.
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                ' Setting an empty value restores the fallback.
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' La conexión guardada para el programa y la sección, o Nothing cuando no hay.
        ''' </summary>
        Public Function GetEntityObject(ByVal ProgramName As String, ByVal ProgramSectionName As String) As CLS_DatabaseConnectionInfo
            ' Empty values drop their filter. For example, GetEntityObject("P", "") returns the
            ' first connection of program P in any section.
            Dim found As List(Of CLS_DatabaseConnectionInfo) = FindBy(New CLS_DatabaseConnectionInfo With {.ProgramName = ProgramName, .ProgramSectionName = ProgramSectionName})
            If found.Count = 0 Then Return Nothing
            ' The lowest Id wins because FindBy orders by Id.
            Return found(0)
        End Function

        ''' <summary>
        ''' Las conexiones con el programa y la sección del ejemplo (los vacíos no filtran), en el
        ''' orden en que se guardaron.
        ''' </summary>
        Public Function FindBy(ByVal Example As CLS_DatabaseConnectionInfo) As List(Of CLS_DatabaseConnectionInfo)
            Dim result As New List(Of CLS_DatabaseConnectionInfo)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    ' Filter clauses are joined with AND. Each clause's parameter is added at the
                    ' same time, so every placeholder has a value.
                    Dim where As New List(Of String)
                    If Example IsNot Nothing AndAlso Not String.IsNullOrEmpty(Example.ProgramName) Then
                        where.Add("ProgramName = @ProgramName")
                        cmd.Parameters.AddWithValue("ProgramName", Example.ProgramName)
                    End If
                    If Example IsNot Nothing AndAlso Not String.IsNullOrEmpty(Example.ProgramSectionName) Then
                        where.Add("ProgramSectionName = @ProgramSectionName")
                        cmd.Parameters.AddWithValue("ProgramSectionName", Example.ProgramSectionName)
                    End If
                    ' With both fields set, the query is "... WHERE ProgramName = @ProgramName AND
                    ' ProgramSectionName = @ProgramSectionName ORDER BY Id". With Example Nothing
                    ' or both fields empty, there is no WHERE and every row is returned. The =
                    ' comparison is case-sensitive, unlike the lower() lookups elsewhere.
                    cmd.CommandText = String.Format("SELECT {0} FROM {1}{2} ORDER BY Id", Columns, TableName,
                                                    If(where.Count = 0, String.Empty, " WHERE " & String.Join(" AND ", where)))
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            ' NULL text columns become '' and a NULL type becomes 0 cast to
                            ' eDatabaseType. Id is read without a null check.
                            result.Add(New CLS_DatabaseConnectionInfo With {
                                .Id = rd.GetInt32(0),
                                .ProgramName = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                                .ProgramSectionName = If(rd.IsDBNull(2), String.Empty, rd.GetString(2)),
                                .Server = If(rd.IsDBNull(3), String.Empty, rd.GetString(3)),
                                .Database = If(rd.IsDBNull(4), String.Empty, rd.GetString(4)),
                                .UserName = If(rd.IsDBNull(5), String.Empty, rd.GetString(5)),
                                .Password = If(rd.IsDBNull(6), String.Empty, rd.GetString(6)),
                                .DatabaseType = CType(If(rd.IsDBNull(7), 0, rd.GetInt32(7)), CLS_DatabaseConnectionInfo.eDatabaseType)})
                        End While
                    End Using
                End Using
            End Using
            Return result
        End Function

        ''' <summary>
        ''' Cadena de conexión a la base de datos descrita; vacía cuando no hay conexión.
        ''' </summary>
        Public Function GetConnectionString(ByVal Info As CLS_DatabaseConnectionInfo) As String
            ' Returns '' rather than Nothing, so callers can test for an empty string.
            If Info Is Nothing Then Return String.Empty
            ' DatabaseType is not passed; the helper gets only the server, user, password and
            ' database.
            Return SqlHelper.BuildSQLConnectionString(Info.Server, Info.UserName, Info.Password, Info.Database)
        End Function

        ''' <summary>
        ''' Guarda la conexión: la inserta cuando su Id es 0 o menos (y le asigna el nuevo Id) o
        ''' actualiza su renglón.
        ''' </summary>
        Public Sub Save(ByVal Info As CLS_DatabaseConnectionInfo)
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    ' The seven shared parameters are bound before the statement is chosen, so
                    ' UPDATE and INSERT use the same values. Id is added only for UPDATE.
                    cmd.Parameters.AddWithValue("ProgramName", Info.ProgramName)
                    cmd.Parameters.AddWithValue("ProgramSectionName", Info.ProgramSectionName)
                    cmd.Parameters.AddWithValue("Server", Info.Server)
                    cmd.Parameters.AddWithValue("DatabaseName", Info.Database)
                    cmd.Parameters.AddWithValue("UserName", Info.UserName)
                    cmd.Parameters.AddWithValue("Password", Info.Password)
                    cmd.Parameters.AddWithValue("DatabaseType", CInt(Info.DatabaseType))
                    ' An Id above 0 means an existing row. An UPDATE whose Id is no longer in the
                    ' table affects no rows and raises nothing.
                    If Info.Id > 0 Then
                        cmd.CommandText = "UPDATE " & TableName & " SET ProgramName = @ProgramName, ProgramSectionName = @ProgramSectionName, Server = @Server, DatabaseName = @DatabaseName, UserName = @UserName, Password = @Password, DatabaseType = @DatabaseType WHERE Id = @Id"
                        cmd.Parameters.AddWithValue("Id", Info.Id)
                        cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "INSERT INTO " & TableName & " (ProgramName, ProgramSectionName, Server, DatabaseName, UserName, Password, DatabaseType) VALUES (@ProgramName, @ProgramSectionName, @Server, @DatabaseName, @UserName, @Password, @DatabaseType) RETURNING Id"
                        ' RETURNING Id gives the generated key, which is written back into Info. A
                        ' second Save of the same object then updates the row instead of inserting
                        ' a duplicate.
                        Info.Id = Convert.ToInt32(cmd.ExecuteScalar())
                    End If
                End Using
            End Using
        End Sub

    End Class

End Namespace
