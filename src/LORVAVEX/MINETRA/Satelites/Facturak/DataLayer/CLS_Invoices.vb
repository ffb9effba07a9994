Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer

    ''' <summary>
    ''' Lo que la cancelación de comprobantes de pago (CLS_InvoicesPagos) lee de la última cancelación.
    ''' </summary>
    Public Class CLS_Invoices

        ''' <summary>
        ''' Si la última cancelación pedida se hizo (CLS_ComprobanteBAL.CanceloDocumento).
        ''' </summary>
        Public Function GetSeCancelo() As Boolean
            Return CLS_ComprobanteBAL.CanceloDocumento
        End Function

    End Class

End Namespace
