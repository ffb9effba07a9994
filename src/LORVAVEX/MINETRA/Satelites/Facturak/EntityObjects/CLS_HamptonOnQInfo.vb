Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Configuración de la interfaz de importación de prefacturas de hotel (Hampton OnQ).
    ''' </summary>
    Public Class CLS_HamptonOnQInfo

        ''' <summary>
        ''' Tasa del impuesto sobre hospedaje en porciento (3 es 3 %).
        ''' </summary>
        Public Property ISH As Double

    End Class

End Namespace
