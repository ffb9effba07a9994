Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ComprobanteInfo

        ''' <summary>Archivo PDF exportado del comprobante (vacío mientras no se exporta).</summary>
        Public Property PDFFile As String = String.Empty

    End Class

End Namespace
