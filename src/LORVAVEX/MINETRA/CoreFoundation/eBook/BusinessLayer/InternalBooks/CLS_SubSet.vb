Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Lee los subconjuntos (procesos) configurados en el sistema (tabla EBOOK_SUBSETS).
    ''' </summary>
    Public Class CLS_SubSet

        ''' <summary>
        ''' La configuración del subconjunto de ese nombre o Id; Nothing cuando no está configurado.
        ''' </summary>
        Public Function GetSubSetConfiguration(ByVal Name As String) As CLS_SubsetInfo
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, Name, FormName FROM EBOOK_SUBSETS WHERE lower(Name) = lower(@Name) OR CAST(Id AS text) = @Name ORDER BY Id LIMIT 1", cn)
                    cmd.Parameters.AddWithValue("Name", If(Name, String.Empty).Trim())
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        Return New CLS_SubsetInfo With {.Id = rd.GetInt32(0), .Name = rd.GetString(1), .FormName = If(rd.IsDBNull(2), String.Empty, rd.GetString(2))}
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>
        ''' La configuración del subconjunto por su Id; Nothing cuando no está configurado.
        ''' </summary>
        Public Function GetSubSetConfiguration(ByVal Id As Integer) As CLS_SubsetInfo
            Return GetSubSetConfiguration(Id.ToString())
        End Function

        ''' <summary>
        ''' La configuración del subconjunto de ese tipo (configurado con el nombre del tipo).
        ''' </summary>
        Public Function GetSubSetConfiguration(ByVal Type As SubSetType) As CLS_SubsetInfo
            Return GetSubSetConfiguration(Type.ToString())
        End Function

    End Class

End Namespace
