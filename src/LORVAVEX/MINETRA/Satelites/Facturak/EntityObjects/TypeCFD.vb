Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Efecto fiscal de un tipo de comprobante (CLS_TipoComprobanteInfo.TipoCfd).
    ''' </summary>
    ''' <remarks>
    ''' 1 es la factura (ingreso), 2 la nota de crédito (egreso), 3 el traslado y 4 el pago; los demás nombres de cada valor
    ''' son los que usan las pantallas.
    ''' </remarks>
    Public Enum TypeCFD As Integer
        Ingreso = 1
        Factura = 1
        Facturas = 1
        FacturaDeVenta = 1
        CFDI = 1
        Egreso = 2
        NotaDeCredito = 2
        nc = 2
        CNCR = 2
        Traslado = 3
        ''' <summary>
        ''' Recepción de pagos.
        ''' </summary>
        Pago = 4
    End Enum

End Namespace
