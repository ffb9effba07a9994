Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix

    Partial Public Class CLS_ContabilizaBAL

        ''' <summary>
        ''' Las cuentas contables que le faltan al producto del catálogo con ese código (la suya,
        ''' CveCtaContable, y la de su IVA, CveCtaContableIva), separadas por coma; vacío cuando
        ''' tiene las dos o no está en el catálogo.
        ''' </summary>
        Public Function ValidaProductosSin2cuentas(ByVal Producto As String) As String
            Using cn As New NpgsqlConnection(New CLS_ProductoBAL().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT COALESCE(CveCtaContable, ''), COALESCE(CveCtaContableIva, '') FROM EBOOK_PRODUCTOS WHERE Code = @Code ORDER BY Id LIMIT 1", cn)
                    cmd.Parameters.AddWithValue("Code", If(Producto, String.Empty).Trim())
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return String.Empty
                        Dim faltan As New List(Of String)
                        If rd.GetString(0).Length = 0 Then faltan.Add("CveCtaContable")
                        If rd.GetString(1).Length = 0 Then faltan.Add("CveCtaContableIva")
                        Return String.Join(", ", faltan)
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
