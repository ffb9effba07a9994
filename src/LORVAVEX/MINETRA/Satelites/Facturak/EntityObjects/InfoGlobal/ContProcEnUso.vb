Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.InfoGlobal

    ''' <summary>
    ''' El proceso de contabilización de cuentas por cobrar en uso (CLS_GeneralConfigInfo.idCxCProcesoDeContabilizacion):
    ''' Libre (0) genera la póliza del pago con el programa.
    ''' </summary>
    Public Enum ContProcEnUso
        Libre = 0
    End Enum

End Namespace
