Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Catálogo de regímenes fiscales del SAT (tabla FACTURAK_CFDI_REGIMENFISCAL).
    ''' </summary>
    Public Class CLS_CFDIRegimenFiscalBAL

        ''' <summary>
        ''' Los regímenes por clave: Clave y Descripcion.
        ''' </summary>
        Public Function GetData() As DataTable
            Return Query("SELECT Clave, Descripcion FROM FACTURAK_CFDI_REGIMENFISCAL ORDER BY Clave")
        End Function

    End Class

End Namespace
