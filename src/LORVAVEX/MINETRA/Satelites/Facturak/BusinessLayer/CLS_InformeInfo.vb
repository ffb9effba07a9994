Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Datos de un comprobante para sus informes: la empresa, el comprobante, su operación y su
    ''' tipo de comprobante.
    ''' </summary>
    Public Class CLS_InformeInfo
        Public Property Compania As CLS_CompaniaInfo
        Public Property Comprobante As CLS_ComprobanteInfo
        Public Property Operacion As CLS_OperacionInfo
        Public Property TipoComprobante As CLS_TipoComprobanteInfo
    End Class

End Namespace
