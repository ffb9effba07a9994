Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Interfaz de importación de prefacturas de hotel (Hampton OnQ): su configuración se guarda en
    ''' la tabla FACTURAK_HAMPTONONQ_CONFIG.
    ''' </summary>
    Public Class CLS_HamptonOnQBAL

        ''' <summary>
        ''' La configuración de la interfaz (el renglón de menor Id); sin renglón, una con tasas 0.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_HamptonOnQInfo
            Return If(ToList(Of CLS_HamptonOnQInfo)(Query("SELECT * FROM FACTURAK_HAMPTONONQ_CONFIG ORDER BY Id LIMIT 1")).FirstOrDefault(), New CLS_HamptonOnQInfo())
        End Function

    End Class

End Namespace
