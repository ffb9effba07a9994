' Looks up one project variable in EBOOK_PROJECTVARIABLES by project, section and variable name,
' ignoring case, and returns it as a CLS_ProjectVariableInfo. It uses ConnectionString, which
' falls back to the connection string of a new CLS_Book.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Lee las variables de proyecto (tabla EBOOK_PROJECTVARIABLES).
    ''' </summary>
    Public Class CLS_ProjectVariableBAL

        Private _connectionString As String

        ''' <summary>
        ''' Base donde están las variables; sin valor, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                ' A new CLS_Book is created on every read while no value is set, so the fallback
                ' is never cached here.
                If String.IsNullOrEmpty(_connectionString) Then Return New CLS_Book().ConnectionString
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' La variable del proyecto, la sección y el nombre dados (sin distinguir mayúsculas), o
        ''' Nothing cuando no existe.
        ''' </summary>
        Public Function GetProjectVariable(ByVal ProjectName As String, ByVal SectionName As String, ByVal VariableName As String) As CLS_ProjectVariableInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' lower() on both sides makes the match case-insensitive. ORDER BY Id LIMIT 1
                ' picks the lowest-Id row when several rows differ only in case.
                Using cmd As New NpgsqlCommand("SELECT Id, ProjectName, SectionName, VariableName, NumeroValue FROM EBOOK_PROJECTVARIABLES " &
                                               "WHERE lower(ProjectName) = lower(@ProjectName) AND lower(SectionName) = lower(@SectionName) AND lower(VariableName) = lower(@VariableName) ORDER BY Id LIMIT 1", cn)
                    ' Nothing arguments become '', which matches only rows stored with empty text.
                    cmd.Parameters.AddWithValue("ProjectName", If(ProjectName, String.Empty))
                    cmd.Parameters.AddWithValue("SectionName", If(SectionName, String.Empty))
                    cmd.Parameters.AddWithValue("VariableName", If(VariableName, String.Empty))
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        ' Returns Nothing when there is no row; returning inside the Using blocks
                        ' still disposes the reader, command and connection.
                        If Not rd.Read() Then Return Nothing
                        ' A NULL NumeroValue becomes 0D, so a caller cannot tell a NULL from a
                        ' stored zero.
                        Return New CLS_ProjectVariableInfo With {
                            .Id = rd.GetInt32(0), .ProjectName = rd.GetString(1), .SectionName = rd.GetString(2), .VariableName = rd.GetString(3),
                            .NumeroValue = If(rd.IsDBNull(4), 0D, rd.GetDecimal(4))}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
