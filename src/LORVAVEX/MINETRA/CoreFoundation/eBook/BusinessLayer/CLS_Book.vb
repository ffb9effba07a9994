Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Lee las definiciones de los libros (tabla EBOOK_BOOKS de la base del sistema).
    ''' </summary>
    ''' <remarks>
    ''' Un libro se busca por su nombre o por el nombre de la tabla de sus encabezados, sin
    ''' distinguir mayúsculas.
    ''' </remarks>
    Public Class CLS_Book

        Friend Const TableName As String = "EBOOK_BOOKS"
        Private Const Columns As String = "Id, Name, Description, HeaderTableName, DetailTableName, TemplateId"

        Private _connectionString As String

        ''' <summary>
        ''' Base donde están los libros; sin valor, la del sistema (CONFIG.SystemConnectionString).
        ''' </summary>
        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' El libro con ese nombre (o tabla de encabezados), o Nothing cuando no existe.
        ''' </summary>
        Public Function GetBook(ByVal BookName As String) As CLS_BookInfo
            Return ReadBook("WHERE lower(Name) = lower(@Key) OR lower(HeaderTableName) = lower(@Key)", If(BookName, String.Empty).Trim())
        End Function

        ''' <summary>
        ''' El libro con ese Id, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetBook(ByVal BookId As Integer) As CLS_BookInfo
            Return ReadBook("WHERE Id = @Key", BookId)
        End Function

        ''' <summary>
        ''' Id del libro con ese nombre; 0 cuando no existe.
        ''' </summary>
        Public Function GetId(ByVal BookName As String) As Integer
            Dim info As CLS_BookInfo = GetBook(BookName)
            If info Is Nothing Then Return 0
            Return info.Id
        End Function

        ''' <summary>
        ''' Nombre del libro con ese Id; vacío cuando no existe.
        ''' </summary>
        Public Function GetBookName(ByVal BookId As Integer) As String
            Dim info As CLS_BookInfo = GetBook(BookId)
            If info Is Nothing Then Return String.Empty
            Return info.Name
        End Function

        Public Function GetBookId(ByVal BookName As String) As Integer
            Return GetId(BookName)
        End Function

        ''' <summary>
        ''' Lista sencilla de los libros (Id, Nombre, Descripcion) para elegir uno.
        ''' </summary>
        Public Function GetBookSimpleReport() As DataTable
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable("SELECT Id, Name AS Nombre, Description AS Descripcion FROM " & TableName & " ORDER BY Name", ConnectionString)
        End Function

        ''' <summary>
        ''' Da de alta el libro con su tabla de encabezado cuando no existe; Updated dice si lo dio de alta.
        ''' </summary>
        Public Sub VerifyBookStruct(ByVal BookStructure As CLS_BookInfo, ByRef Updated As Boolean)
            Updated = False
            If GetBook(BookStructure.Name) IsNot Nothing Then Return
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("CREATE TABLE IF NOT EXISTS {0} (HDRId serial PRIMARY KEY); " &
                                                             "INSERT INTO {1} (Name, Description, HeaderTableName) VALUES (@Name, @Description, @HeaderTableName)",
                                                             BookStructure.HeaderTableName, TableName), cn)
                    cmd.Parameters.AddWithValue("Name", BookStructure.Name)
                    cmd.Parameters.AddWithValue("Description", BookStructure.Description)
                    cmd.Parameters.AddWithValue("HeaderTableName", BookStructure.HeaderTableName)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Updated = True
        End Sub

        ''' <summary>
        ''' El primer documento (HDRId) del libro; 0 cuando no tiene ninguno o no existe.
        ''' </summary>
        Public Function GetFirstDocumentId(ByVal BookName As String) As Integer
            Dim info As CLS_BookInfo = GetBook(BookName)
            If info Is Nothing Then Return 0
            Dim first As Object = PROCNASA.DataAccess.SqlHelper.ExecuteScalar(String.Format("SELECT min(HDRId) FROM {0}", info.HeaderTableName), ConnectionString)
            Return If(first Is Nothing OrElse IsDBNull(first), 0, Convert.ToInt32(first))
        End Function

        Private Function ReadBook(ByVal Where As String, ByVal Key As Object) As CLS_BookInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0} FROM {1} {2} ORDER BY Id LIMIT 1", Columns, TableName, Where), cn)
                    cmd.Parameters.AddWithValue("Key", Key)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        Return New CLS_BookInfo With {
                            .Id = rd.GetInt32(0),
                            .Name = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                            .Description = If(rd.IsDBNull(2), String.Empty, rd.GetString(2)),
                            .HeaderTableName = If(rd.IsDBNull(3), String.Empty, rd.GetString(3)),
                            .DetailTableName = If(rd.IsDBNull(4), String.Empty, rd.GetString(4)),
                            .TemplateId = If(rd.IsDBNull(5), 0, rd.GetInt32(5))}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
