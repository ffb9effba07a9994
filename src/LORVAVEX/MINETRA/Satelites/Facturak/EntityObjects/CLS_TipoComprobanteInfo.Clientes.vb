Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_TipoComprobanteInfo

        ''' <summary>
        ''' Si el tipo es de comprobantes emitidos o recibidos.
        ''' </summary>
        Public Property CFDDirection As CLS_ComprobanteInfo.eCFDDirection = CLS_ComprobanteInfo.eCFDDirection.Emitido

    End Class

End Namespace
