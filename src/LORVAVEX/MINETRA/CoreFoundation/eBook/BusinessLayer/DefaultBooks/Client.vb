Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Lee los clientes del libro de clientes de la contabilidad (tabla EBOOK_CLIENTES).
    ''' </summary>
    Public Class Client

        Private _connectionString As String

        ''' <summary>
        ''' Base donde están los clientes; sin valor, la del sistema.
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
        ''' El cliente con ese RFC (sin distinguir mayúsculas ni espacios a los lados), o Nothing
        ''' cuando no existe.
        ''' </summary>
        Public Function GetClient(ByVal RFC As String) As CLS_ClientInfo
            Return ReadClient("upper(RFC) = upper(@RFC)", If(RFC, String.Empty).Trim(), 0)
        End Function

        ''' <summary>
        ''' El cliente con ese RFC y ese Id, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetClient(ByVal RFC As String, ByVal Id As Integer) As CLS_ClientInfo
            Return ReadClient("upper(RFC) = upper(@RFC) AND Id = @Id", If(RFC, String.Empty).Trim(), Id)
        End Function

        Private Function ReadClient(ByVal Where As String, ByVal RFC As String, ByVal Id As Integer) As CLS_ClientInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, RFC, NombreComercial, CveCtaContable, NumCtaPago, Email, RazonSocial, Calle, NoExterior, NoInterior, Referencia, Colonia, Localidad, Municipio, Estado, Pais, CodigoPostal FROM EBOOK_CLIENTES WHERE " & Where & " ORDER BY Id LIMIT 1", cn)
                    cmd.Parameters.AddWithValue("RFC", RFC)
                    cmd.Parameters.AddWithValue("Id", Id)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        Dim text As Func(Of Integer, String) = Function(i) If(rd.IsDBNull(i), String.Empty, rd.GetString(i))
                        Return New CLS_ClientInfo With {
                            .Id = rd.GetInt32(0), .RFC = text(1), .NombreComercial = text(2),
                            .CveCtaContable = text(3), .NumCtaPago = text(4), .Email = text(5),
                            .RazonSocial = text(6), .Calle = text(7), .NoExterior = text(8), .NoInterior = text(9), .Referencia = text(10),
                            .Colonia = text(11), .Localidad = text(12), .Municipio = text(13), .Estado = text(14), .Pais = text(15), .CodigoPostal = text(16)}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
