Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Pago del complemento de recepción de pagos (nodo pago:Pago): fecha, forma, moneda, monto,
    ''' cuentas y los documentos relacionados que liquida.
    ''' </summary>
    ''' <remarks>
    ''' Los valores del complemento se guardan como el texto de sus atributos en el XML. ComprobanteId
    ''' y ComprobanteBookId señalan el comprobante de pago timbrado; OperacionId, su operación.
    ''' </remarks>
    Public Class CLS_Pago

        Public Property Id As Integer
        ''' <summary>
        ''' Fecha del pago en formato yyyy-MM-ddTHH:mm:ss.
        ''' </summary>
        Public Property FechaPago As String = String.Empty
        Public Property FormaDePagoP As String = String.Empty
        Public Property MonedaP As String = String.Empty
        Public Property TipoCambioP As String = String.Empty
        Public Property Monto As String = String.Empty
        Public Property NumOperacion As String = String.Empty
        Public Property RfcEmisorCtaOrd As String = String.Empty
        Public Property NomBancoOrdExt As String = String.Empty
        Public Property CtaOrdenante As String = String.Empty
        Public Property RfcEmisorCtaBen As String = String.Empty
        Public Property CtaBeneficiario As String = String.Empty
        Public Property TipoCadPago As String = String.Empty
        Public Property CertPago As String = String.Empty
        Public Property CadPago As String = String.Empty
        Public Property SelloPago As String = String.Empty
        ''' <summary>
        ''' RFC del cliente que paga.
        ''' </summary>
        Public Property RFC As String = String.Empty
        ''' <summary>
        ''' Cuenta contable a la que entra el pago.
        ''' </summary>
        Public Property CuentaPago As String = String.Empty
        Public Property GranTotalPago As String = String.Empty
        Public Property TotalPropina As String = String.Empty
        ''' <summary>
        ''' Nodo de impuestos del pago, como XML.
        ''' </summary>
        Public Property Impuestos As String = String.Empty
        Public Property ComprobanteId As Integer
        Public Property ComprobanteBookId As Integer
        Public Property OperacionId As Integer
        Public Property IsGenerated As Boolean
        Public Property Documentos As New List(Of CLS_DoctoRelacionado)

    End Class

End Namespace
