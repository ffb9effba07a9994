' Returns the Id of the book that matches a structure; when none exists, one command creates the
' header table and registers the book in EBOOK_BOOKS, using CLS_Book's ConnectionString and
' GetBook lookup.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    Partial Public Class CLS_Book

        ''' <summary>
        ''' El Id del libro de la estructura; cuando no existe lo da de alta, con su tabla de
        ''' encabezados (HDRId y una columna de texto por campo). Salir queda en False.
        ''' </summary>
        Public Function VerifyBookStruct(ByVal BookStructure As CLS_BookStructure, ByRef Salir As Boolean) As Integer
            If BookStructure Is Nothing Then Throw New ArgumentNullException(NameOf(BookStructure))
            ' No path sets Salir to True, so callers always get False.
            Salir = False
            Dim info As CLS_BookInfo = GetBook(BookStructure.Name)
            ' An existing book, matched by name or header table name, wins, and its table is not
            ' altered even if Fields has changed.
            If info IsNot Nothing Then Return info.Id
            ' Example: Fields {A, B} gives ", A text, B text" after the HDRId key; an empty Fields
            ' leaves only HDRId.
            Dim columns As String = String.Concat(BookStructure.Fields.Select(Function(f) String.Format(", {0} text", f)))
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("CREATE TABLE IF NOT EXISTS {0} (HDRId serial PRIMARY KEY{1}); " &
                                                             "INSERT INTO {2} (Name, Description, HeaderTableName, TemplateId) VALUES (@Name, @Description, @HeaderTableName, @TemplateId) RETURNING Id",
                                                             BookStructure.HeaderTableName, columns, TableName), cn)
                    cmd.Parameters.AddWithValue("Name", BookStructure.Name)
                    cmd.Parameters.AddWithValue("Description", BookStructure.Description)
                    cmd.Parameters.AddWithValue("HeaderTableName", BookStructure.HeaderTableName)
                    cmd.Parameters.AddWithValue("TemplateId", BookStructure.TemplateId)
                    ' RETURNING Id makes ExecuteScalar return the new row's Id.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        End Function

    End Class

End Namespace
