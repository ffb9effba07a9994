' Creates a header table and a detail table once per fixture and registers them as a book, then
' saves a document through CLS_Book_Document, reads it back by number and through CLS_BookDataset,
' and deletes it. The one-time setup must run first, because the test looks the book up by its
' name.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

''' <summary>
''' Documents of a book (header and detail joined by HDRId), against the test database.
''' </summary>
<TestFixture>
Public Class BookTests

    Private Shared ReadOnly Property Cn As String
        Get
            Return LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        End Get
    End Property

    <OneTimeSetUp>
    Public Sub CreateBook()
        Program.CargaConfiguracion()
        ' The detail table is dropped before the header table, and both are recreated on each run,
        ' so the serial ids start afresh.
        SqlHelper.ExecuteNonQuery("DROP TABLE IF EXISTS test_book_det; DROP TABLE IF EXISTS test_book_enc; " &
                                  "CREATE TABLE test_book_enc (HDRId serial PRIMARY KEY, Nombre text); " &
                                  "CREATE TABLE test_book_det (DETId serial PRIMARY KEY, HDRId integer, Concepto text)", Cn)
        Using conn As New NpgsqlConnection(Cn)
            conn.Open()
            ' Deleting and then inserting keeps exactly one EBOOK_BOOKS row for the name across
            ' repeated runs.
            Using cmd As New NpgsqlCommand("DELETE FROM EBOOK_BOOKS WHERE Name = @Name; INSERT INTO EBOOK_BOOKS (Name, HeaderTableName, DetailTableName) VALUES (@Name, @Enc, @Det)", conn)
                cmd.Parameters.AddWithValue("Name", "Libro de prueba")
                cmd.Parameters.AddWithValue("Enc", "test_book_enc")
                cmd.Parameters.AddWithValue("Det", "test_book_det")
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Test>
    Public Sub SavedDocumentGetsItsNumberAndKeepsItsDetail()
        ' The name is stored in mixed case and looked up in upper case, so the test depends on
        ' GetBook matching without regard to case.
        Dim book = New CLS_Book().GetBook("LIBRO DE PRUEBA")
        Dim doc As New CLS_Book_Document(book)
        ' The first column is the serial key and is left Nothing so that saving assigns it.
        doc.dtEnc.Rows.Add(Nothing, "uno")
        ' The detail row's HDRId is left Nothing, and the read-back below expects Save to fill it
        ' with the new header's id.
        doc.dtDet.Rows.Add(Nothing, Nothing, "c1")
        doc.Save()
        Assert.Greater(doc.HDRId, 0)

        Dim read As New CLS_Book_Document(book)
        read.SetNumDocto(doc.HDRId)
        Assert.AreEqual("uno", read.dtEnc.Rows(0)("Nombre"))
        Assert.AreEqual(doc.HDRId, read.dtDet.Rows.Cast(Of DataRow).Single()("HDRId"))
        ' The second argument is a row filter and should match only the header saved above.
        Assert.AreEqual(1, New CLS_BookDataset(book.Id, "Nombre = 'uno'").HeaderTable.Rows.Count)

        read.Delete()
        ' The detail table's name is passed as the single argument, and its HeaderTable must be
        ' empty once the document is deleted.
        Assert.AreEqual(0, New CLS_BookDataset("test_book_det").HeaderTable.Rows.Count, "the detail goes with its document")
    End Sub

End Class
