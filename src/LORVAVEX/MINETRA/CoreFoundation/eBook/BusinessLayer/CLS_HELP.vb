Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Lee las ayudas de búsqueda guardadas (tabla EBOOK_HELPS).
    ''' </summary>
    Public Class CLS_HELP

        Private _connectionString As String

        ''' <summary>
        ''' Base donde están las ayudas; sin valor, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) Then Return New CLS_Book().ConnectionString
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' Las ayudas con la descripción del ejemplo (sin distinguir mayúsculas); una descripción
        ''' vacía las da todas.
        ''' </summary>
        Public Function FindBy(ByVal Example As CLS_TabEstInfo) As List(Of CLS_TabEstInfo)
            Dim result As New List(Of CLS_TabEstInfo)
            Dim description As String = If(Example Is Nothing, String.Empty, If(Example.Description, String.Empty).Trim())
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, Description, TableName, Field1, Field2, Field3, Field4, Field5, Field6, Header1, Header2, Header3, Header4, Header5, Header6 FROM EBOOK_HELPS" &
                                               If(description.Length = 0, String.Empty, " WHERE lower(Description) = lower(@Description)") & " ORDER BY Id", cn)
                    cmd.Parameters.AddWithValue("Description", description)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            Dim text As Func(Of Integer, String) = Function(i) If(rd.IsDBNull(i), String.Empty, rd.GetString(i))
                            result.Add(New CLS_TabEstInfo With {
                                .Id = rd.GetInt32(0), .Description = text(1), .TableName = text(2),
                                .Field1 = text(3), .Field2 = text(4), .Field3 = text(5), .Field4 = text(6), .Field5 = text(7), .Field6 = text(8),
                                .Header1 = text(9), .Header2 = text(10), .Header3 = text(11), .Header4 = text(12), .Header5 = text(13), .Header6 = text(14)})
                        End While
                    End Using
                End Using
            End Using
            Return result
        End Function

        ''' <summary>
        ''' Los renglones de la tabla de la ayuda (con el alias Title). Criterio es una condición
        ''' sobre ella, que puede empezar con AND; un nombre de columna solo no filtra.
        ''' </summary>
        Public Function GetHelpTable(ByVal Info As CLS_TabEstInfo, ByVal Criterio As String) As DataTable
            If Info Is Nothing OrElse String.IsNullOrEmpty(Info.TableName) Then Throw New ArgumentException("No se ha definido la ayuda de búsqueda.")
            Dim condition As String = If(Criterio, String.Empty).Trim()
            If IsColumnName(condition) Then condition = String.Empty
            If condition.StartsWith("AND ", StringComparison.OrdinalIgnoreCase) Then condition = condition.Substring(4).Trim()
            Dim sql As String = String.Format("SELECT * FROM {0} Title{1}", Info.TableName, If(condition.Length = 0, String.Empty, " WHERE " & condition))
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(sql, ConnectionString)
        End Function

        ''' <summary>
        ''' Verdadero cuando el texto es sólo un nombre de columna.
        ''' </summary>
        Public Shared Function IsColumnName(ByVal Text As String) As Boolean
            Return Not String.IsNullOrEmpty(Text) AndAlso Text.All(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c)
        End Function

        ''' <summary>
        ''' La ayuda con esa descripción, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetHelp(ByVal Description As String) As CLS_TabEstInfo
            If String.IsNullOrEmpty(Description) Then Return Nothing
            Return FindBy(New CLS_TabEstInfo With {.Description = Description}).FirstOrDefault()
        End Function

    End Class

End Namespace
