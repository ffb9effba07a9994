Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    Partial Public Class CLS_Config99

        ''' <summary>
        ''' Versión del CFDI que emite el sistema; la guardan los encabezados del complemento de pagos.
        ''' </summary>
        Public Property VERSION_CFDI As String = "4.0"

    End Class

End Namespace
