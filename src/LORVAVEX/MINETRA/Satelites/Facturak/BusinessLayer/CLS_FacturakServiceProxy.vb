Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Acceso al servicio web Facturak: FacturakServiceActive da el cliente del servicio, que se
    ''' asigna a ActiveService antes de llamar.
    ''' </summary>
    Public Class CLS_FacturakServiceProxy

        ''' <summary>
        ''' Cliente con que se hacen las llamadas.
        ''' </summary>
        Public Property ActiveService As FacturakService.FacturakService

        ''' <summary>
        ''' Cliente del servicio Facturak.
        ''' </summary>
        Public Function FacturakServiceActive() As FacturakService.FacturakService
            Return New FacturakService.FacturakService()
        End Function

        ''' <summary>
        ''' Valida en el servicio los comprobantes de la tabla (columnas de Interfaces.ColumnName)
        ''' y devuelve la tabla con su resultado.
        ''' </summary>
        Public Function ValidateSATRequirementsWebService(ByVal CFDDirection As CLS_ComprobanteInfo.eCFDDirection, ByVal RepositoryPath As String,
                                                          ByVal Status As FacturakService.eImportStatusCFD, ByVal ImportCFDXMLTable As DataTable) As DataTable
            If ActiveService Is Nothing Then ActiveService = FacturakServiceActive()
            Return ActiveService.ValidateSATRequirements(CInt(CFDDirection), RepositoryPath, Status, ImportCFDXMLTable)
        End Function

        ''' <summary>
        ''' Validación detallada en el servicio (estructura, sello y estado ante el SAT) de los
        ''' comprobantes de la tabla; devuelve la tabla con su resultado.
        ''' </summary>
        Public Function ValidateSATRequirementsDetallado(ByVal CFDDirection As CLS_ComprobanteInfo.eCFDDirection, ByVal RepositoryPath As String,
                                                         ByVal Status As FacturakService.eImportStatusCFD, ByVal ImportCFDXMLTable As DataTable) As DataTable
            If ActiveService Is Nothing Then ActiveService = FacturakServiceActive()
            Return ActiveService.ValidateSATRequirementsDetallado(CInt(CFDDirection), RepositoryPath, Status, ImportCFDXMLTable)
        End Function

        ''' <summary>
        ''' Los CFDI recibidos por el RFC timbrados entre las dos fechas, con su XML.
        ''' </summary>
        Public Function GetCFDIsXFechas(ByVal Rfc As String, ByVal FechaInicial As DateTime, ByVal FechaFinal As DateTime) As DataTable
            If ActiveService Is Nothing Then ActiveService = FacturakServiceActive()
            Return ActiveService.GetCFDIsXFechas(Rfc, FechaInicial, FechaFinal)
        End Function

    End Class

End Namespace
