' Forwards report-conversion requests to the Facturak web service through one client. Each method
' gets the client from Servicio, which creates it with FacturakServiceActive on first use and
' keeps it in ActiveService. That same instance is then used by the other calls of the proxy.
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Solicitudes de conversión de reportes en el servicio Facturak (xFEC530120, xFEC530130).
    ''' </summary>
    Partial Public Class CLS_FacturakServiceProxy

        ''' <summary>
        ''' A client the caller already put in ActiveService is reused, not replaced.
        ''' </summary>
        Private Function Servicio() As FacturakService.FacturakService
            If ActiveService Is Nothing Then ActiveService = FacturakServiceActive()
            Return ActiveService
        End Function

        Public Function GetReportInfo(ByVal RequestId As Integer) As FacturakService.CLS_ReportInfo
            Return Servicio().GetReportInfo(RequestId)
        End Function

        Public Function GetStatusForRequest(ByVal RequestId As Integer) As Integer
            Return Servicio().GetStatusForRequest(RequestId)
        End Function

        Public Function ExistRequest(ByVal Type As String, ByVal TypeId As Integer, ByVal Rfc As String) As Boolean
            Return Servicio().ExistRequest(Type, TypeId, Rfc)
        End Function

        ''' <summary>
        ''' All arguments go to the service unchanged, and its integer answer is returned as is.
        ''' </summary>
        Public Function UploadRPTFile(ByVal SubscriptionKey As String, ByVal ProjectId As String, ByVal Rfc As String, ByVal Name As String, ByVal Recipient As String,
                                      ByVal Body As String, ByVal File As Byte(), ByVal Type As String, ByVal TypeId As String) As Integer
            Return Servicio().UploadRPTFile(SubscriptionKey, ProjectId, Rfc, Name, Recipient, Body, File, Type, TypeId)
        End Function

    End Class

End Namespace
