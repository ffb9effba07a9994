Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de ayuda del complemento de comercio exterior: un libro (nombre, descripción y
    ''' tabla de encabezados) cuyas dos columnas de texto son la clave y la descripción.
    ''' </summary>
    Public MustInherit Class CLS_CatalogoCCE

        Private ReadOnly _libro As String
        Private ReadOnly _descripcion As String
        Private ReadOnly _tabla As String
        Private ReadOnly _clave As String
        Private ReadOnly _texto As String

        Protected Sub New(ByVal Libro As String, ByVal Descripcion As String, ByVal Tabla As String, ByVal CampoClave As String, ByVal CampoDescripcion As String)
            _libro = Libro
            _descripcion = Descripcion
            _tabla = Tabla
            _clave = CampoClave
            _texto = CampoDescripcion
        End Sub

        ''' <summary>
        ''' La estructura del libro del catálogo, para darlo de alta cuando no existe.
        ''' </summary>
        Public Function GetBookStructure(ByVal Referencia As String) As CLS_BookStructure
            Dim estructura As New CLS_BookStructure With {.Name = _libro, .Description = _descripcion, .HeaderTableName = _tabla}
            estructura.Fields.Add(_clave)
            estructura.Fields.Add(_texto)
            Return estructura
        End Function

        ''' <summary>
        ''' True cuando el libro del catálogo ya está dado de alta.
        ''' </summary>
        Public Function BookIsCreated() As Boolean
            Return New CLS_Book().GetBook(_libro) IsNot Nothing
        End Function

        ''' <summary>
        ''' Los renglones del catálogo son los que trae su tabla (el esquema de la base de datos los
        ''' da); la descarga de los catálogos del SAT no está disponible aquí, así que no se agrega
        ''' ninguno.
        ''' </summary>
        Public Sub FillHelpBook()
        End Sub

        ''' <summary>
        ''' La ayuda de búsqueda del catálogo (EBOOK_HELPS, por el nombre del libro); la da de alta
        ''' sobre su tabla, con la clave y la descripción, cuando no existe.
        ''' </summary>
        Public Function GetorCreateHelp() As CLS_TabEstInfo
            Dim helps As New CLS_HELP()
            Dim existentes As List(Of CLS_TabEstInfo) = helps.FindBy(New CLS_TabEstInfo With {.Description = _libro})
            If existentes.Count > 0 Then Return existentes(0)
            Using cn As New NpgsqlConnection(helps.ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_HELPS (Description, TableName, Field1, Field2, Header1, Header2) VALUES (@Description, @TableName, @Field1, @Field2, @Header1, @Header2) RETURNING Id", cn)
                    cmd.Parameters.AddWithValue("Description", _libro)
                    cmd.Parameters.AddWithValue("TableName", _tabla)
                    cmd.Parameters.AddWithValue("Field1", _clave)
                    cmd.Parameters.AddWithValue("Field2", _texto)
                    cmd.Parameters.AddWithValue("Header1", "Clave")
                    cmd.Parameters.AddWithValue("Header2", "Descripción")
                    Return New CLS_TabEstInfo With {.Id = Convert.ToInt32(cmd.ExecuteScalar()), .Description = _libro, .TableName = _tabla,
                                                    .Field1 = _clave, .Field2 = _texto, .Header1 = "Clave", .Header2 = "Descripción"}
                End Using
            End Using
        End Function

    End Class

End Namespace
