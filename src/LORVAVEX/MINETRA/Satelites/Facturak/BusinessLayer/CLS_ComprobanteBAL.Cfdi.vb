Imports CrystalDecisions.CrystalReports.Engine

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Cancelación, estado ante el SAT, nuevo sello y parámetros del código QR de los comprobantes.
    ''' </summary>
    Partial Public Class CLS_ComprobanteBAL

        Private Shared _canceloDocumento As Boolean

        ''' <summary>
        ''' Si la última cancelación pedida se hizo (o el documento ya estaba cancelado).
        ''' </summary>
        Public Shared ReadOnly Property CanceloDocumento As Boolean
            Get
                Return _canceloDocumento
            End Get
        End Property

        Public Shared Sub SetCanceloDocumento(ByVal Value As Boolean)
            _canceloDocumento = Value
        End Sub

        ''' <summary>
        ''' El correo que se envía es la solicitud de cancelación del comprobante.
        ''' </summary>
        Public Property EsSolicitudCancelacion As Boolean

        Public Function CancelaComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Pregunta As Boolean) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function CancelaCFDIRetry(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Pregunta As Boolean) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function CancelaComprobanteImportado(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function EstatusAnteSAT(ByVal RfcEmisor As String, ByVal RfcReceptor As String, ByVal Total As Double, ByVal UUID As String) As String
            Throw New NotImplementedException()
        End Function

        Public Function SetComprobanteVigente(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function SetComprobanteEmitidoVigente(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function ResignComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function GeneraNotaCredito(ByVal Operacion As CLS_OperacionInfo, ByVal PrintNotSend As Boolean, ByVal Configuracion As Object) As CLS_ComprobanteInfo
            Throw New NotImplementedException()
        End Function

        Public Sub LoadQRCodeParameters(ByVal Report As ReportDocument, ByVal ComprobanteInfo As CLS_ComprobanteInfo)
            Throw New NotImplementedException()
        End Sub

    End Class

End Namespace
