Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Vistas (plantillas de captura) de los libros.
    ''' </summary>
    Public NotInheritable Class CLS_View

        Private Sub New()
        End Sub

        ''' <summary>
        ''' La vista del libro para elegirla: Id (la plantilla) y Num_Documento (el nombre del libro);
        ''' sin libro, ninguna.
        ''' </summary>
        Public Shared Function GetSimpleHelpTable(Optional ByVal BookId As Integer = 0) As DataTable
            Dim table As New DataTable()
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                Using da As New NpgsqlDataAdapter("SELECT TemplateId AS Id, Name AS Num_Documento FROM " & CLS_Book.TableName & " WHERE Id = @Id", cn)
                    da.SelectCommand.Parameters.AddWithValue("Id", BookId)
                    da.Fill(table)
                End Using
            End Using
            Return table
        End Function

    End Class

End Namespace
