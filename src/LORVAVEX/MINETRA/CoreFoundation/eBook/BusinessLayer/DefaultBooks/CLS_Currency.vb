Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Monedas (tabla FACTURAK_CFDI_MONEDAS) con su tipo de cambio.
    ''' </summary>
    Public NotInheritable Class CLS_Currency

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Las monedas para elegir en una lista: Clave, Descripcion y TipoCambio, por clave.
        ''' </summary>
        Public Shared Function GetSimpleHelpTable() As DataTable
            Dim dt As New DataTable()
            Using da As New NpgsqlDataAdapter("SELECT Clave, Descripcion, TipoCambio FROM FACTURAK_CFDI_MONEDAS ORDER BY Clave", New CLS_Book().ConnectionString)
                da.Fill(dt)
            End Using
            Return dt
        End Function

    End Class

End Namespace
