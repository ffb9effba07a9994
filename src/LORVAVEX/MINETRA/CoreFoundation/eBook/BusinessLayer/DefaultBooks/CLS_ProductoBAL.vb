Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Lee el catálogo de productos (tabla EBOOK_PRODUCTOS) con sus claves del SAT.
    ''' </summary>
    Public Class CLS_ProductoBAL

        Private _connectionString As String

        ''' <summary>
        ''' Base donde está el catálogo; sin valor, la del sistema.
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
        ''' Los productos con el código del ejemplo (todos cuando no trae código), o Nothing cuando
        ''' ninguno coincide.
        ''' </summary>
        Public Function FindBy(ByVal Producto As CLS_ProductInfo) As List(Of CLS_ProductInfo)
            If Producto Is Nothing Then Throw New ArgumentNullException(NameOf(Producto))
            Dim productos As New List(Of CLS_ProductInfo)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, Code, Description, ClaveProdServ, ClaveUnidad FROM EBOOK_PRODUCTOS WHERE (@Code = '' OR Code = @Code) ORDER BY Id", cn)
                    cmd.Parameters.AddWithValue("Code", If(Producto.Code, String.Empty).Trim())
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            Dim text As Func(Of Integer, String) = Function(i) If(rd.IsDBNull(i), String.Empty, rd.GetString(i))
                            productos.Add(New CLS_ProductInfo With {.Id = rd.GetInt32(0), .Code = text(1), .Description = text(2), .ClaveProdServ = text(3), .ClaveUnidad = text(4)})
                        End While
                    End Using
                End Using
            End Using
            Return If(productos.Count = 0, Nothing, productos)
        End Function

    End Class

End Namespace
