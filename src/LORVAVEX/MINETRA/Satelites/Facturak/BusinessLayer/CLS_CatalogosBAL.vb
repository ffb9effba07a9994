Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Catálogos del SAT para las listas de captura: formas de pago (FACTURAK_CFDI_FORMASPAGO) y
    ''' métodos de pago (FACTURAK_CFDI_METODOSPAGO), cada renglón con su clave, su descripción e
    ''' INV_Descripcion ("clave - descripción").
    ''' </summary>
    Public Class CLS_CatalogosBAL

        Public Function GetFormasPagoTable() As DataTable
            Return Query("SELECT Clave, Descripcion, Clave || ' - ' || Descripcion AS INV_Descripcion FROM FACTURAK_CFDI_FORMASPAGO ORDER BY Clave")
        End Function

        Public Function GetMetodosPagoTable() As DataTable
            Return Query("SELECT Clave, Descripcion, Clave || ' - ' || Descripcion AS INV_Descripcion FROM FACTURAK_CFDI_METODOSPAGO ORDER BY Clave")
        End Function

    End Class

End Namespace
