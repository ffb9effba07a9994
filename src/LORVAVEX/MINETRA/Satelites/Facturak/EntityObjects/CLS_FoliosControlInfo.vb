Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Saldo de folios (el del servicio de folios de la licencia) con la lista de los timbrados.
    ''' </summary>
    Public Class CLS_FoliosControlInfo
        Inherits CoreFoundation.MinetraLicenseService.CLS_FoliosControlInfo

        Public Property Folios As DataTable
    End Class

End Namespace
