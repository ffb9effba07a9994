Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Builder

    ''' <summary>
    ''' Libro de las facturas y campo donde se adjunta el PDF de cada comprobante.
    ''' </summary>
    Public NotInheritable Class BuilderInfo

        Public Const BOOK_NAME As String = "Facturas"
        Public Const FIELD_COMPROBANTE_PDF As String = "PDF"

        Private Sub New()
        End Sub

    End Class

End Namespace
