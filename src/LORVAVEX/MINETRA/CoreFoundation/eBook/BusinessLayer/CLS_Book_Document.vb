Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Un documento de un libro: su encabezado (dtEnc, un renglón de la tabla de encabezados) y
    ''' sus renglones de detalle (dtDet), unidos por la columna HDRId.
    ''' </summary>
    ''' <remarks>
    ''' Recién creado el documento no tiene renglones (dtEnc y dtDet vacíos con las columnas de sus
    ''' tablas); SetNumDocto carga el documento con ese número (HDRId). Save inserta o actualiza y
    ''' Delete borra el documento con su detalle.
    ''' </remarks>
    Public Class CLS_Book_Document

        Public Const KeyColumn As String = "HDRId"

        Private ReadOnly _book As CLS_BookInfo
        Private ReadOnly _connectionString As String

        Public Property dtEnc As DataTable
        Public Property dtDet As DataTable

        Public Sub New(ByVal Book As CLS_BookInfo)
            Me.New(Book, Nothing)
        End Sub

        Public Sub New(ByVal Book As CLS_BookInfo, ByVal ConnectionString As String)
            If Book Is Nothing Then Throw New ArgumentNullException(NameOf(Book), "No existe el libro del documento.")
            _book = Book
            Dim bal As New CLS_Book()
            If Not String.IsNullOrEmpty(ConnectionString) Then bal.ConnectionString = ConnectionString
            _connectionString = bal.ConnectionString
            Load(-1)
        End Sub

        Public ReadOnly Property Book As CLS_BookInfo
            Get
                Return _book
            End Get
        End Property

        ''' <summary>
        ''' Número (HDRId) del documento; 0 mientras no tiene encabezado guardado.
        ''' </summary>
        Public ReadOnly Property HDRId As Integer
            Get
                If dtEnc Is Nothing OrElse dtEnc.Rows.Count = 0 OrElse IsDBNull(dtEnc.Rows(0)(KeyColumn)) Then Return 0
                Return CInt(dtEnc.Rows(0)(KeyColumn))
            End Get
        End Property

        ''' <summary>
        ''' Carga el documento con ese número; sin él, dtEnc queda sin renglones.
        ''' </summary>
        Public Sub SetNumDocto(ByVal NumDocto As Integer)
            Load(NumDocto)
        End Sub

        Private ReadOnly Property HasDetail As Boolean
            Get
                Return Not String.IsNullOrEmpty(_book.DetailTableName)
            End Get
        End Property

        Private Sub Load(ByVal NumDocto As Integer)
            dtEnc = Fill(_book.HeaderTableName, NumDocto)
            If HasDetail Then
                dtDet = Fill(_book.DetailTableName, NumDocto)
            Else
                dtDet = New DataTable()
            End If
        End Sub

        Private Function Fill(ByVal Table As String, ByVal NumDocto As Integer) As DataTable
            Dim dt As New DataTable(Table)
            Using cn As New NpgsqlConnection(_connectionString)
                Using da As New NpgsqlDataAdapter(String.Format("SELECT * FROM {0} WHERE {1} = @HDRId", Table, KeyColumn), cn)
                    da.SelectCommand.Parameters.AddWithValue("HDRId", NumDocto)
                    da.MissingSchemaAction = MissingSchemaAction.AddWithKey
                    da.Fill(dt)
                End Using
            End Using
            PrepareNewRows(dt)
            Return dt
        End Function

        ''' <summary>
        ''' Prepara la tabla para renglones nuevos: se numeran hacia abajo desde -1 hasta que la base
        ''' les da su número, y las columnas que no admiten nulos empiezan en cero, falso o vacío.
        ''' </summary>
        Friend Shared Sub PrepareNewRows(ByVal Table As DataTable)
            For Each column As DataColumn In Table.Columns
                If column.AutoIncrement Then
                    column.AutoIncrementSeed = -1
                    column.AutoIncrementStep = -1
                ElseIf Not column.AllowDBNull AndAlso IsDBNull(column.DefaultValue) Then
                    If column.DataType Is GetType(String) Then
                        column.DefaultValue = String.Empty
                    ElseIf column.DataType Is GetType(Boolean) OrElse IsNumericType(column.DataType) Then
                        column.DefaultValue = Convert.ChangeType(0, column.DataType)
                    End If
                End If
            Next
        End Sub

        Private Shared Function IsNumericType(ByVal DataType As Type) As Boolean
            Return DataType Is GetType(Integer) OrElse DataType Is GetType(Long) OrElse DataType Is GetType(Short) OrElse
                   DataType Is GetType(Decimal) OrElse DataType Is GetType(Double) OrElse DataType Is GetType(Single)
        End Function

        ''' <summary>
        ''' Guarda el encabezado y el detalle. Un encabezado nuevo recibe su HDRId, que se copia a
        ''' los renglones de detalle.
        ''' </summary>
        Public Sub Save()
            Using cn As New NpgsqlConnection(_connectionString)
                cn.Open()
                Using tr As NpgsqlTransaction = cn.BeginTransaction()
                    Write(_book.HeaderTableName, dtEnc, cn, tr)
                    If HasDetail AndAlso dtDet IsNot Nothing Then
                        Dim id As Integer = HDRId
                        For Each row As DataRow In dtDet.Select(String.Empty, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                            row(KeyColumn) = id
                        Next
                        Write(_book.DetailTableName, dtDet, cn, tr)
                    End If
                    tr.Commit()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Escribe en la tabla los renglones agregados, cambiados y borrados de Data; los
        ''' agregados reciben los valores que les da la base (su HDRId).
        ''' </summary>
        Friend Shared Sub Write(ByVal Table As String, ByVal Data As DataTable, ByVal cn As NpgsqlConnection, ByVal tr As NpgsqlTransaction)
            Using da As New NpgsqlDataAdapter(String.Format("SELECT * FROM {0}", Table), cn)
                da.SelectCommand.Transaction = tr
                ' Un renglón se cambia o borra por su llave, con los valores que tiene ahora.
                Using cb As New NpgsqlCommandBuilder(da) With {.ConflictOption = ConflictOption.OverwriteChanges}
                    ' Copias de los comandos generados, para que el generador no los rehaga al guardar.
                    da.InsertCommand = CType(cb.GetInsertCommand().Clone(), NpgsqlCommand)
                    da.UpdateCommand = CType(cb.GetUpdateCommand().Clone(), NpgsqlCommand)
                    da.DeleteCommand = CType(cb.GetDeleteCommand().Clone(), NpgsqlCommand)
                End Using
                da.InsertCommand.CommandText &= " RETURNING *"
                da.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
                da.InsertCommand.Transaction = tr
                da.UpdateCommand.Transaction = tr
                da.DeleteCommand.Transaction = tr
                da.Update(Data)
            End Using
        End Sub

        ''' <summary>
        ''' Borra el documento cargado, con su detalle.
        ''' </summary>
        Public Sub Delete()
            Dim id As Integer = HDRId
            Using cn As New NpgsqlConnection(_connectionString)
                cn.Open()
                Using tr As NpgsqlTransaction = cn.BeginTransaction()
                    If HasDetail Then DeleteRows(_book.DetailTableName, id, cn, tr)
                    DeleteRows(_book.HeaderTableName, id, cn, tr)
                    tr.Commit()
                End Using
            End Using
            Load(-1)
        End Sub

        Private Shared Sub DeleteRows(ByVal Table As String, ByVal Id As Integer, ByVal cn As NpgsqlConnection, ByVal tr As NpgsqlTransaction)
            Using cmd As New NpgsqlCommand(String.Format("DELETE FROM {0} WHERE {1} = @HDRId", Table, KeyColumn), cn, tr)
                cmd.Parameters.AddWithValue("HDRId", Id)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Copia el documento cargado (encabezado y detalle, con los valores que tiene ahora) como
        ''' documento nuevo del libro dado, que usa la misma plantilla; la columna BookId de la copia,
        ''' cuando la tiene, es ese libro.
        ''' </summary>
        Public Sub CopyDocumentTo(ByVal BookId As Integer)
            Dim target As CLS_BookInfo = New CLS_Book() With {.ConnectionString = _connectionString}.GetBook(BookId)
            If target Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", BookId))
            Dim copy As New CLS_Book_Document(target, _connectionString)
            For Each row As DataRow In dtEnc.Rows
                Dim copia As DataRow = CopyRow(row, copy.dtEnc)
                If copy.dtEnc.Columns.Contains("BookId") Then copia("BookId") = target.Id
                copy.dtEnc.Rows.Add(copia)
            Next
            If HasDetail AndAlso copy.HasDetail Then
                For Each row As DataRow In dtDet.Rows
                    copy.dtDet.Rows.Add(CopyRow(row, copy.dtDet))
                Next
            End If
            copy.Save()
        End Sub

        ''' <summary>
        ''' Guarda los cambios del documento (lo mismo que Save).
        ''' </summary>
        Public Sub Update()
            Save()
        End Sub

        Private Shared Function CopyRow(ByVal Source As DataRow, ByVal Target As DataTable) As DataRow
            Dim row As DataRow = Target.NewRow()
            For Each col As DataColumn In Target.Columns
                If col.AutoIncrement OrElse col.ColumnName.Equals(KeyColumn, StringComparison.OrdinalIgnoreCase) AndAlso Target.PrimaryKey.Contains(col) Then Continue For
                If Source.Table.Columns.Contains(col.ColumnName) Then row(col.ColumnName) = Source(col.ColumnName)
            Next
            Return row
        End Function

    End Class

End Namespace
