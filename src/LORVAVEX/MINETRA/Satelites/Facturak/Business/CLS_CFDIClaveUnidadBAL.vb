Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Catálogo de claves de unidad del SAT (tabla FACTURAK_CFDI_CLAVEUNIDAD).
    ''' </summary>
    Public Class CLS_CFDIClaveUnidadBAL

        ''' <summary>
        ''' El nombre de la clave de unidad, o cadena vacía cuando la clave no está en el catálogo.
        ''' </summary>
        Public Function GetNombre(ByVal Clave As String) As String
            Return Convert.ToString(If(Scalar("SELECT Nombre FROM FACTURAK_CFDI_CLAVEUNIDAD WHERE Clave = @Clave", "Clave", If(Clave, String.Empty).Trim()), String.Empty))
        End Function

    End Class

End Namespace
