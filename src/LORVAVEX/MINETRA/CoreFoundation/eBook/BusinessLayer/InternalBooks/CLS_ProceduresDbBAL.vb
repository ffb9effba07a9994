Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Lee los procedimientos de la base de datos registrados por grupo (tabla EBOOK_PROCEDURES).
    ''' </summary>
    Public Class CLS_ProceduresDbBAL

        ''' <summary>
        ''' Los procedimientos del grupo, en el orden en que se registraron (las pantallas eligen uno
        ''' por su posición).
        ''' </summary>
        Public Function GetEntityLists(ByVal GroupName As String) As List(Of CLS_ProceduresDbInfo)
            Dim result As New List(Of CLS_ProceduresDbInfo)
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, GroupName, Name FROM EBOOK_PROCEDURES WHERE lower(GroupName) = lower(@GroupName) ORDER BY Id", cn)
                    cmd.Parameters.AddWithValue("GroupName", If(GroupName, String.Empty))
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            result.Add(New CLS_ProceduresDbInfo With {.Id = rd.GetInt32(0), .GroupName = rd.GetString(1), .Name = rd.GetString(2)})
                        End While
                    End Using
                End Using
            End Using
            Return result
        End Function

    End Class

End Namespace
