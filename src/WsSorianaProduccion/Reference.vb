Namespace WsSorianaProduccion

    ''' <summary>
    ''' Cliente del servicio de recepción de CFD del receptor (producción): el mismo servicio que el de
    ''' pruebas, en la dirección de App.config (WsSorianaProduccion_wseDocRecibo).
    ''' </summary>
    Public Class wseDocRecibo
        Inherits WsSorianaTest.wseDocRecibo

        Public Sub New()
            Me.Url = Program.Setting("WsSorianaProduccion_wseDocRecibo", String.Empty)
        End Sub

    End Class

End Namespace
