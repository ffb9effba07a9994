Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Utilerías de los catálogos de ayuda del complemento de comercio exterior.
    ''' </summary>
    Public Class cceUtils

        ''' <summary>
        ''' Asigna la ayuda de búsqueda al campo del libro (tabla EBOOK_FIELDHELPS), en lugar de la
        ''' que tuviera.
        ''' </summary>
        Public Sub VerifyHelpInField(ByVal BookName As String, ByVal FieldName As String, ByVal Help As CLS_TabEstInfo)
            If Help Is Nothing Then Throw New ArgumentNullException(NameOf(Help))
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("DELETE FROM EBOOK_FIELDHELPS WHERE BookName = @BookName AND FieldName = @FieldName; " &
                                               "INSERT INTO EBOOK_FIELDHELPS (BookName, FieldName, HelpId) VALUES (@BookName, @FieldName, @HelpId)", cn)
                    cmd.Parameters.AddWithValue("BookName", BookName)
                    cmd.Parameters.AddWithValue("FieldName", FieldName)
                    cmd.Parameters.AddWithValue("HelpId", Help.Id)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
