Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Tipo de comprobante que emite una serie (factura, nota de crédito, prefactura...).
    ''' </summary>
    ''' <remarks>
    ''' TipoCfd es el efecto fiscal del comprobante y TipoOperacion la operación que registra;
    ''' un tipo con TipoOperacion Ninguna no se emite.
    ''' </remarks>
    Public Class CLS_TipoComprobanteInfo

        Public Property Id As Integer
        Public Property Descripcion As String = String.Empty
        Public Property TipoCfd As TypeCFD = TypeCFD.Ingreso
        Public Property TipoOperacion As TipoOperacion = TipoOperacion.Ingreso
        Public Property IsRetencion As Boolean

    End Class

End Namespace
