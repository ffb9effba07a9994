Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ReceivedComprobanteBAL

        ''' <summary>
        ''' Da de alta la serie de los complementos de pago (la de la configuración general, o PAG)
        ''' cuando no existe.
        ''' </summary>
        Public Sub VerifySeriePAG()
            Dim serie As String = If(eFacturasWinForms.MOD_General.gGeneralConfig Is Nothing OrElse String.IsNullOrEmpty(eFacturasWinForms.MOD_General.gGeneralConfig.SeriePAGDefault), "PAG", eFacturasWinForms.MOD_General.gGeneralConfig.SeriePAGDefault)
            Dim bal As New CLS_SerieBAL
            If bal.GetSeriesBySerie(serie) Is Nothing Then bal.Save(New CLS_SerieInfo With {.Serie = serie}, True)
        End Sub

    End Class

End Namespace
