Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Código QR de los comprobantes. El código es un parámetro del reporte
    ''' (CLS_ComprobanteBAL.LoadQRCodeParameters) y no se guarda.
    ''' </summary>
    Public Class CLS_QRCodeBAL

        Public Property ConnectionString As String

        ''' <summary>
        ''' Borra el código QR guardado del comprobante; como no se guarda, no hay nada que borrar.
        ''' </summary>
        Public Sub DeleteQRCode(ByVal ComprobanteInfo As CLS_ComprobanteInfo)
        End Sub

    End Class

End Namespace
