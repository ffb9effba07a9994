Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Los documentos de un libro: los renglones de su tabla de encabezados que cumplen un filtro,
    ''' para mostrarlos, editarlos y guardar los cambios con Update.
    ''' </summary>
    ''' <remarks>
    ''' El filtro es una condición sobre la tabla del libro ("OperacionId = 5") o una consulta
    ''' completa que empieza con SELECT; vacío toma todos los renglones. Update escribe en la
    ''' tabla del libro los renglones agregados, cambiados y borrados de HeaderTable.
    ''' </remarks>
    Public Class CLS_BookDataset

        Private ReadOnly _connectionString As String
        Private ReadOnly _selectCommand As String

        Public ReadOnly Property Book As CLS_BookInfo
        Public ReadOnly Property Filter As String

        ''' <summary>
        ''' Encabezados de los documentos del libro.
        ''' </summary>
        Public Property HeaderTable As DataTable

        ''' <summary>
        ''' Los mismos encabezados (dtEnc), con el nombre con el que los enlazan las pantallas.
        ''' </summary>
        Public ReadOnly Property dtEnc As DataTable
            Get
                Return HeaderTable
            End Get
        End Property

        Public Sub New(ByVal BookName As String)
            Me.New(BookName, String.Empty)
        End Sub

        Public Sub New(ByVal Book_Name As String, ByVal TableSQLCriteria As String)
            Me.New(Book_Name, String.Empty, TableSQLCriteria, Nothing)
        End Sub

        ''' <summary>
        ''' Documentos del libro con ese Id.
        ''' </summary>
        Public Sub New(ByVal BookId As Integer, ByVal Filter As String)
            Me.New(BookName:=BookNameOf(BookId), TableName:=String.Empty, Filter:=Filter, ConnectionString:=Nothing)
        End Sub

        Private Shared Function BookNameOf(ByVal BookId As Integer) As String
            Dim info As CLS_BookInfo = New CLS_Book().GetBook(BookId)
            If info Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", BookId))
            Return info.Name
        End Function

        ''' <summary>
        ''' Libro de la base dada por ConnectionString (vacía: la del sistema). TableName es la
        ''' tabla que se usa cuando el libro no está definido; vacía, se usa BookName.
        ''' </summary>
        Public Sub New(ByVal BookName As String, ByVal TableName As String, ByVal Filter As String, ByVal ConnectionString As String)
            Dim bal As New CLS_Book()
            If Not String.IsNullOrEmpty(ConnectionString) Then bal.ConnectionString = ConnectionString
            _connectionString = bal.ConnectionString
            Me.Filter = If(Filter, String.Empty).Trim()

            Book = bal.GetBook(BookName)
            If Book Is Nothing Then
                Dim table As String = If(String.IsNullOrEmpty(TableName), BookName, TableName)
                If String.IsNullOrEmpty(table) Then
                    ' Sin nombre de libro (las pantallas que sólo declaran su conjunto): sin documentos.
                    Book = New CLS_BookInfo With {.Name = BookName}
                    HeaderTable = New DataTable()
                    Return
                End If
                Book = New CLS_BookInfo With {.Name = BookName, .HeaderTableName = table}
            End If

            If Me.Filter.StartsWith("SELECT ", StringComparison.OrdinalIgnoreCase) Then
                _selectCommand = Me.Filter
            ElseIf Me.Filter.Length = 0 Then
                _selectCommand = String.Format("SELECT * FROM {0}", Book.HeaderTableName)
            Else
                _selectCommand = String.Format("SELECT * FROM {0} WHERE {1}", Book.HeaderTableName, Me.Filter)
            End If

            HeaderTable = New DataTable(Book.HeaderTableName)
            Using cn As New NpgsqlConnection(_connectionString)
                Using da As New NpgsqlDataAdapter(_selectCommand, cn)
                    da.MissingSchemaAction = MissingSchemaAction.AddWithKey
                    da.Fill(HeaderTable)
                End Using
            End Using
            ' Los renglones nuevos se numeran hacia abajo desde -1 hasta que la base les da su
            ' número, para que éste nunca choque con el de otro renglón nuevo.
            CLS_Book_Document.PrepareNewRows(HeaderTable)
        End Sub

        ''' <summary>
        ''' Guarda en la tabla del libro los cambios de HeaderTable y los da por aceptados.
        ''' </summary>
        Public Sub Update()
            Using cn As New NpgsqlConnection(_connectionString)
                cn.Open()
                Using tr As NpgsqlTransaction = cn.BeginTransaction()
                    CLS_Book_Document.Write(Book.HeaderTableName, HeaderTable, cn, tr)
                    tr.Commit()
                End Using
            End Using
        End Sub

    End Class

End Namespace
