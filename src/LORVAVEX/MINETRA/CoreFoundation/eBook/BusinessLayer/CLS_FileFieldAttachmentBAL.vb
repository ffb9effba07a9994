Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Archivos adjuntos a los campos de los documentos de los libros (tabla EBOOK_FILEATTACHMENTS).
    ''' </summary>
    ''' <remarks>
    ''' Un archivo se identifica por el libro, la carpeta (un nombre, o eConfiguracionesLibro.Folder),
    ''' el documento y el campo; se guarda su nombre y su contenido, y subir otro lo reemplaza.
    ''' </remarks>
    Public Class CLS_FileFieldAttachmentBAL

        Private Const KeyWhere As String = "BookId = @BookId AND Folder = @Folder AND DocumentId = @DocumentId AND FieldName = @FieldName"

        Private _connectionString As String

        ''' <summary>Conexión de los adjuntos; sin asignar, la de los libros.</summary>
        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) Then Return New CLS_Book().ConnectionString
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        Private Shared Sub AddKey(ByVal cmd As NpgsqlCommand, ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String)
            cmd.Parameters.AddWithValue("BookId", BookId)
            cmd.Parameters.AddWithValue("Folder", Convert.ToString(Folder))
            cmd.Parameters.AddWithValue("DocumentId", DocumentId)
            cmd.Parameters.AddWithValue("FieldName", If(FieldName, String.Empty))
        End Sub

        Private Function ReadValue(ByVal Column As String, ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String) As Object
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0} FROM EBOOK_FILEATTACHMENTS WHERE {1}", Column, KeyWhere), cn)
                    AddKey(cmd, BookId, Folder, DocumentId, FieldName)
                    Return cmd.ExecuteScalar()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Nombre del archivo adjunto; vacío cuando no hay.
        ''' </summary>
        Public Function GetFileName(ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String) As String
            Dim value As Object = ReadValue("FileName", BookId, Folder, DocumentId, FieldName)
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Contenido del archivo adjunto; Nothing cuando no hay.
        ''' </summary>
        Public Function GetFileData(ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String) As Byte()
            Dim value As Object = ReadValue("FileData", BookId, Folder, DocumentId, FieldName)
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            Return CType(value, Byte())
        End Function

        ''' <summary>
        ''' Adjunta el archivo del disco (reemplaza el que hubiera), con las iniciales de quien lo sube.
        ''' </summary>
        Public Sub UploadFile(ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String, ByVal Usuario As String, ByVal FilePath As String)
            Dim data As Byte() = IO.File.ReadAllBytes(FilePath)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using tr As NpgsqlTransaction = cn.BeginTransaction()
                    Using cmd As New NpgsqlCommand("DELETE FROM EBOOK_FILEATTACHMENTS WHERE " & KeyWhere, cn, tr)
                        AddKey(cmd, BookId, Folder, DocumentId, FieldName)
                        cmd.ExecuteNonQuery()
                    End Using
                    Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_FILEATTACHMENTS (BookId, Folder, DocumentId, FieldName, FileName, FileData, Usuario, Fecha) VALUES (@BookId, @Folder, @DocumentId, @FieldName, @FileName, @FileData, @Usuario, @Fecha)", cn, tr)
                        AddKey(cmd, BookId, Folder, DocumentId, FieldName)
                        cmd.Parameters.AddWithValue("FileName", IO.Path.GetFileName(FilePath))
                        cmd.Parameters.AddWithValue("FileData", data)
                        cmd.Parameters.AddWithValue("Usuario", If(Usuario, String.Empty))
                        cmd.Parameters.AddWithValue("Fecha", Now)
                        cmd.ExecuteNonQuery()
                    End Using
                    tr.Commit()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Quita el archivo adjunto, si lo hay.
        ''' </summary>
        Public Sub DeleteFile(ByVal BookId As Integer, ByVal Folder As Object, ByVal DocumentId As Integer, ByVal FieldName As String)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("DELETE FROM EBOOK_FILEATTACHMENTS WHERE " & KeyWhere, cn)
                    AddKey(cmd, BookId, Folder, DocumentId, FieldName)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
