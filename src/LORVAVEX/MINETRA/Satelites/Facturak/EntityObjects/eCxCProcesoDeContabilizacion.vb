Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Cómo se contabilizan los pagos de cuentas por cobrar (CLS_GeneralConfigInfo.idCxCProcesoDeContabilizacion).
    ''' </summary>
    Public Enum eCxCProcesoDeContabilizacion
        Tradicional = 0
        Aldevia = 1
        DorlaTix = 2
    End Enum

End Namespace
