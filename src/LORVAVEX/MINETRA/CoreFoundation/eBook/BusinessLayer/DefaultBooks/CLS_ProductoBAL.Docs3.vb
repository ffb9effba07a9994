Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    Partial Public Class CLS_ProductoBAL

        ''' <summary>
        ''' Los productos del catálogo sin cuenta contable (CveCtaContable), por su código en las
        ''' columnas Identificacion e ID_Concepto.
        ''' </summary>
        Public Shared Function cxc_ObtenProductosSinCuenta() As DataTable
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(New CLS_ProductoBAL().ConnectionString)
                Using da As New NpgsqlDataAdapter("SELECT Code AS Identificacion, Code AS ID_Concepto, Description FROM EBOOK_PRODUCTOS WHERE COALESCE(CveCtaContable, '') = '' ORDER BY Id", cn)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

    End Class

End Namespace
