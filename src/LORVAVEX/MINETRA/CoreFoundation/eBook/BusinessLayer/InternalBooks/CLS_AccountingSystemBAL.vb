' Reads accounts from EBOOK_CUENTASCONTABLES into CLS_CuentaContableInfo objects, sorted by
' account key and optionally limited to one category. Each call opens and closes its own
' connection.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

    ''' <summary>
    ''' El sistema contable: las cuentas de su catálogo (EBOOK_CUENTASCONTABLES).
    ''' </summary>
    Public Class CLS_AccountingSystemBAL

        ''' <summary>
        ''' When this is empty or Nothing, GetEntityObjects uses the connection string of a new
        ''' CLS_Book instead.
        ''' </summary>
        Public Property ConnectionString As String

        ''' <summary>
        ''' Las cuentas de esa categoría (todas con la categoría vacía), por clave.
        ''' </summary>
        Public Function GetEntityObjects(ByVal Categoria As String) As List(Of CLS_CuentaContableInfo)
            Dim Cuentas As New List(Of CLS_CuentaContableInfo)
            Using cn As New NpgsqlConnection(If(String.IsNullOrEmpty(ConnectionString), New CLS_Book().ConnectionString, ConnectionString)),
                  cmd As New NpgsqlCommand("SELECT Id, CveCta, coalesce(Descripcion, ''), coalesce(CategoriaCuenta, '') FROM EBOOK_CUENTASCONTABLES " &
                                           "WHERE @Categoria = '' OR CategoriaCuenta = @Categoria ORDER BY CveCta", cn)
                ' Nothing becomes '', which makes the first WHERE term true, so every account is
                ' returned. With "X", only rows whose CategoriaCuenta equals "X" come back.
                cmd.Parameters.AddWithValue("Categoria", If(Categoria, String.Empty))
                cn.Open()
                Using r As NpgsqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        ' Columns are read by position in SELECT order. CveCtaEquivalencia,
                        ' TipoCuenta, NivelSum and CtaBeneficiario are not read and keep their
                        ' defaults.
                        Cuentas.Add(New CLS_CuentaContableInfo With {.Id = r.GetInt32(0), .CveCtaContable = r.GetString(1), .Descripcion = r.GetString(2), .CategoriaCuenta = r.GetString(3)})
                    End While
                End Using
            End Using
            ' Returns an empty list, never Nothing, when no account matches.
            Return Cuentas
        End Function

    End Class

End Namespace
