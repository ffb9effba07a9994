Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    Partial Public Class CLS_CFDIMetodoPagoBAL

        ''' <summary>
        ''' El catálogo para las ayudas: Id, Clave (el valor) y Descripcion (el texto), por clave.
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return Query("SELECT ROW_NUMBER() OVER (ORDER BY Clave)::integer AS Id, Clave, Descripcion FROM FACTURAK_CFDI_METODOSPAGO ORDER BY Clave")
        End Function

    End Class

End Namespace
