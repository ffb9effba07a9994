Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Catálogo de métodos de pago del CFDI (tabla FACTURAK_CFDI_METODOSPAGO).
    ''' </summary>
    Public Class CLS_CFDIMetodoPagoBAL

        ''' <summary>
        ''' True cuando la clave dada (PUE, PPD...) está en el catálogo.
        ''' </summary>
        Public Function ExisteEnCatalogo(ByVal Clave As String) As Boolean
            If String.IsNullOrWhiteSpace(Clave) Then Return False
            Return Convert.ToInt32(Scalar("SELECT COUNT(*) FROM FACTURAK_CFDI_METODOSPAGO WHERE Clave = @Clave", "Clave", Clave.Trim())) > 0
        End Function

    End Class

End Namespace
