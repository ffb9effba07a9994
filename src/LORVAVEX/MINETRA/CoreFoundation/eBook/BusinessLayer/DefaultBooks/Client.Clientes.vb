Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    Partial Public Class Client

        ''' <summary>
        ''' Los clientes para elegir en una lista: Id, RFC, NombreComercial y RazonSocial, por Id.
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Dim dt As New DataTable()
            Using da As New NpgsqlDataAdapter("SELECT Id, RFC, NombreComercial, RazonSocial FROM EBOOK_CLIENTES ORDER BY Id", ConnectionString)
                da.Fill(dt)
            End Using
            Return dt
        End Function

    End Class

End Namespace
