Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Comprobante relacionado con otro (nodo cfdi:CfdiRelacionado) y el tipo de relación, con los
    ''' datos del comprobante que se muestran al relacionarlo.
    ''' </summary>
    Public Class CLS_DocumentoRelacionInfo

        Public Property Id As Integer
        Public Property ComprobanteId As Integer
        Public Property ComprobanteBookId As Integer
        Public Property OperationId As Integer
        Public Property OperationBookId As Integer
        Public Property TipoRelacion As String = String.Empty
        Public Property UUID As String = String.Empty
        Public Property FolioSeries As String = String.Empty
        Public Property FolioNumber As Integer
        Public Property InvoiceDate As DateTime
        Public Property FechaTimbrado As DateTime
        Public Property ReceptorRFC As String = String.Empty
        Public Property ReceptorName As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property Paridad As Decimal
        Public Property SubTotal As Decimal
        Public Property IVA As Decimal
        Public Property Total As Decimal
        ''' <summary>
        ''' Importe aplicado del comprobante relacionado.
        ''' </summary>
        Public Property Monto As Decimal

    End Class

End Namespace
