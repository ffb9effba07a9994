Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Documento relacionado de un pago (nodo pago:DoctoRelacionado): la factura que el pago liquida
    ''' en todo o en parte, con sus saldos anterior e insoluto.
    ''' </summary>
    ''' <remarks>
    ''' Los importes se guardan como el texto de los atributos del complemento.
    ''' </remarks>
    Public Class CLS_DoctoRelacionado

        Public Property Id As Integer
        ''' <summary>
        ''' Pago (su número de documento) al que pertenece el documento.
        ''' </summary>
        Public Property OperacionId As Integer
        ''' <summary>
        ''' UUID de la factura relacionada.
        ''' </summary>
        Public Property IdDocumento As String = String.Empty
        ''' <summary>
        ''' UUID del comprobante de pago que relaciona la factura.
        ''' </summary>
        Public Property UUID As String = String.Empty
        Public Property Serie As String = String.Empty
        Public Property Folio As String = String.Empty
        Public Property MonedaDR As String = String.Empty
        Public Property TipoCambioDR As String = String.Empty
        Public Property MetodoDePagoDR As String = String.Empty
        Public Property NumParcialidad As String = String.Empty
        Public Property ImpSaldoAnt As String = String.Empty
        Public Property ImpPagado As String = String.Empty
        Public Property ImpSaldoInsoluto As String = String.Empty
        Public Property TipoCambioFactura As String = String.Empty
        Public Property TotalImporte As String = String.Empty
        Public Property GranTotal As String = String.Empty
        Public Property PropinaAnt As String = String.Empty
        Public Property PropinaPagada As String = String.Empty
        Public Property PropinaInsoluto As String = String.Empty

    End Class

End Namespace
