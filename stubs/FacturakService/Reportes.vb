' Stand-in for the report-template part of the maker's Facturak web service (requests to convert a
' report into a print format, their status and the converted report), which is not here: every
' call fails with "El servicio Facturak no está disponible". The rest of the service stand-in is in
' Reference.vb.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.FacturakService

    ''' <summary>
    ''' Reporte convertido que entrega el servicio: el formato de reporte de la aplicación
    ''' (nombre y archivo) con el contenido del archivo.
    ''' </summary>
    Public Class CLS_ReportInfo
        Inherits CoreFoundation.eBook.EntityObjects.CLS_ReportInfo

        Public Property fileData As Byte()

    End Class

    Partial Public Class FacturakService

        Private Const ReportesNoDisponible As String = "El servicio Facturak no está disponible."

        ''' <summary>
        ''' El reporte convertido de la solicitud.
        ''' </summary>
        Public Function GetReportInfo(ByVal RequestId As Integer) As CLS_ReportInfo
            Throw New InvalidOperationException(ReportesNoDisponible)
        End Function

        ''' <summary>
        ''' El estado de la solicitud en el servicio.
        ''' </summary>
        Public Function GetStatusForRequest(ByVal RequestId As Integer) As Integer
            Throw New InvalidOperationException(ReportesNoDisponible)
        End Function

        ''' <summary>
        ''' Si el servicio ya tiene una solicitud del tipo, Id y RFC.
        ''' </summary>
        Public Function ExistRequest(ByVal Type As String, ByVal TypeId As Integer, ByVal Rfc As String) As Boolean
            Throw New InvalidOperationException(ReportesNoDisponible)
        End Function

        ''' <summary>
        ''' Envía el reporte para su conversión; devuelve el número de la solicitud.
        ''' </summary>
        Public Function UploadRPTFile(ByVal SubscriptionKey As String, ByVal ProjectId As String, ByVal Rfc As String, ByVal Name As String, ByVal Recipient As String,
                                      ByVal Body As String, ByVal File As Byte(), ByVal Type As String, ByVal TypeId As String) As Integer
            Throw New InvalidOperationException(ReportesNoDisponible)
        End Function

    End Class

End Namespace
