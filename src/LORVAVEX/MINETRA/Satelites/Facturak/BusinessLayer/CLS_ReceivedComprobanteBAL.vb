Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Comprobantes recibidos (los que importa el sistema de los proveedores).
    ''' </summary>
    Public Class CLS_ReceivedComprobanteBAL

    End Class

End Namespace
