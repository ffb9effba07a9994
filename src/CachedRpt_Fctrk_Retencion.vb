Imports System.ComponentModel

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

    ''' <summary>
    ''' Componente de reporte en caché que el diseñador de Crystal Reports genera junto al reporte
    ''' Rpt_Fctrk_Retencion; los formularios lo colocan como componente y no llaman a sus miembros.
    ''' </summary>
    Public Class CachedRpt_Fctrk_Retencion
        Inherits Component

    End Class

End Namespace
