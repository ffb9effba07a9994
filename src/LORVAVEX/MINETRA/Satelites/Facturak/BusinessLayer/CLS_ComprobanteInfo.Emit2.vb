Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ComprobanteInfo

        ''' <summary>Versión 3.3 del CFDI, como la guarda Version.</summary>
        Public Const cFactura33 As String = "3.3"
        ''' <summary>Estatus de un complemento de pago cancelado.</summary>
        Public Const vcCanceled As String = "Cancelado"

        Public Const msgCancelPayment As String = "La factura tiene un complemento de pago sin folio. ¿Desea cancelar el pago antes de cancelar la factura?"
        Public Const msgPaidComplement As String = "La factura tiene un complemento de pago con folio; cancele primero el pago. {0}"
        Public Const msgCancelingCfd As String = "Cancelando el comprobante..."

    End Class

End Namespace
