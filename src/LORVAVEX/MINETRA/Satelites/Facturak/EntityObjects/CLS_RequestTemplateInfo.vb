Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Solicitud de conversión de un reporte enviada al servicio Facturak (tabla
    ''' FACTURAK_REQUESTTEMPLATES).
    ''' </summary>
    Public Class CLS_RequestTemplateInfo
        Public Property Id As Integer
        ''' <summary>Número de la solicitud en el servicio.</summary>
        Public Property idRequest As String = String.Empty
        Public Property name As String = String.Empty
        Public Property status As Integer
        ''' <summary>DRTipoComprobante o DRPlantillaImpresion.</summary>
        Public Property type As String = String.Empty
        Public Property idOperacion As Integer
    End Class

End Namespace
