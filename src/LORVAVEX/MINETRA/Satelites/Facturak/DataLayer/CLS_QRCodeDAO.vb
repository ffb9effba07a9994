Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer

    ''' <summary>
    ''' Acceso a los datos del código QR de los comprobantes; el resellado de xFEC660010 sólo lo
    ''' crea (los datos los lee CLS_QRCodeBAL).
    ''' </summary>
    Public Class CLS_QRCodeDAO
    End Class

End Namespace
