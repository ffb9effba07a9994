Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_QRCodeBAL

        ''' <summary>
        ''' Prepara el código QR del comprobante antes de su reporte. El código es un parámetro del
        ''' reporte (CLS_ComprobanteBAL.LoadQRCodeParameters) y no se guarda, así que no hay registro
        ''' que insertar; como DeleteQRCode, no hace nada.
        ''' </summary>
        Public Sub BuildAndInsertQRCode(ByVal ComprobanteInfo As CLS_ComprobanteInfo)
        End Sub

    End Class

End Namespace
