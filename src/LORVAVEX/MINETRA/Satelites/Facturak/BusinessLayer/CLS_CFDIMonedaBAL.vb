Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Catálogo de monedas del CFDI (tabla FACTURAK_CFDI_MONEDAS).
    ''' </summary>
    Public Class CLS_CFDIMonedaBAL

        ''' <summary>
        ''' Todas las monedas, por clave.
        ''' </summary>
        Public Function GetMonedas() As List(Of CLS_CFDIMonedaInfo)
            Return ToList(Of CLS_CFDIMonedaInfo)(Query("SELECT * FROM FACTURAK_CFDI_MONEDAS ORDER BY Clave"))
        End Function

    End Class

End Namespace
