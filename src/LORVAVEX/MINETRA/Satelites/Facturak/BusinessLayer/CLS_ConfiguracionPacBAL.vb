Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Configuración del registro del emisor en el PAC (CLS_ConfiguracionPacInfo).
    ''' </summary>
    Public Class CLS_ConfiguracionPacBAL

    End Class

End Namespace
