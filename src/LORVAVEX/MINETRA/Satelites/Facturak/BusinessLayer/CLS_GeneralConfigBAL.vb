Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Configuración general de la facturación tal como la usa el satélite; la lee y guarda
    ''' CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL.
    ''' </summary>
    Public Class CLS_GeneralConfigBAL
        Inherits CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL

    End Class

End Namespace
