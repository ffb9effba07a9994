Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Lee los datos de la empresa que opera el sistema (tabla EBOOK_COMPANIA, un renglón).
    ''' </summary>
    Public Class CLS_CompaniaBAL

        Private _connectionString As String

        ''' <summary>
        ''' Base donde está la empresa; sin valor, la del sistema.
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
        ''' Los datos de la empresa; sin empresa registrada, datos vacíos con Id 0.
        ''' </summary>
        Public Function GetCompaniaInfo() As CLS_CompaniaInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, Rfc, RazonSocial, NombreComercial, Email FROM EBOOK_COMPANIA ORDER BY Id LIMIT 1", cn)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return New CLS_CompaniaInfo
                        Return New CLS_CompaniaInfo With {
                            .Id = rd.GetInt32(0),
                            .Rfc = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                            .RazonSocial = If(rd.IsDBNull(2), String.Empty, rd.GetString(2)),
                            .NombreComercial = If(rd.IsDBNull(3), String.Empty, rd.GetString(3)),
                            .Email = If(rd.IsDBNull(4), String.Empty, rd.GetString(4))}
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Número del documento de la empresa; 0 cuando no está registrada.
        ''' </summary>
        Public Function GetDocumentNumber() As Integer
            Return GetCompaniaInfo().Id
        End Function

    End Class

End Namespace
