Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Interfaz de importación de prefacturas (CLS_GeneralConfigInfo.ImportProcessPrefacturas).
    ''' </summary>
    Public Enum TipoInterfases
        HamptonOnQ = 2
        Inva = 3
    End Enum

End Namespace
