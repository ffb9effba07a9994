Imports System.Globalization
Imports System.IO
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Listas de comprobantes emitidos de las pantallas de consulta: pendientes de envío por correo,
    ''' cancelados, pendientes de cancelar ante el SAT, el reporte mensual al SAT y la relación por
    ''' fechas.
    ''' </summary>
    Partial Public Class CLS_ComprobanteBAL

#Region "Pendientes de envío"

        ''' <summary>
        ''' Comprobantes timbrados, vigentes y aún no enviados por correo, con las columnas de la lista
        ''' de pendientes (xFEC510010): RegistrosId, Libro, SerieFolio, Folio, Fecha, Cliente, Email,
        ''' EnvioEmail (1 enviado) y Algo (pendiente de envío).
        ''' </summary>
        Public Function GetComprobantesPendientesEnvioTableSS() As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id AS RegistrosId, c.Id AS RegId, c.ComprobanteBookId AS Libro, c.FolioSeries AS SerieFolio, c.FolioNumber AS Folio, " &
                "c.InvoiceDate AS Fecha, c.ReceptorName AS Cliente, c.ReceptorRfc AS Rfc, c.Email, CAST(c.IsSent AS integer) AS EnvioEmail, " &
                "c.OperationId AS Operacion, c.Version AS VersionCFD, c.UUID, c.SubTotal, c.Iva, c.Total AS TotalMasIva, NOT c.IsSent AS Algo " &
                "FROM FACTURAK_COMPROBANTES c WHERE COALESCE(c.UUID, '') <> '' AND NOT c.IsCancelled AND NOT c.IsSent " &
                "ORDER BY c.InvoiceDate DESC, c.Id DESC")
        End Function

        ''' <summary>
        ''' Envía por correo el recibo de nómina con su formato de reporte en PDF y su XML. Lo que no
        ''' se da (Nothing) se toma de la configuración: el servidor de correo del cliente, el
        ''' reporte "ReciboNomina" y sus parámetros (Id del comprobante, su libro y 0).
        ''' </summary>
        ''' <returns>1 cuando se envió.</returns>
        Public Function SendReciboNomina(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal ClientConfig As CLS_EstuderConfigurationInfo, ByVal ReportInfo As CLS_ReportInfo, ByVal Parametros As ArrayList) As Integer
            If ClientConfig Is Nothing Then ClientConfig = New CLS_ClientConfiguration().GetConfig()
            If ReportInfo Is Nothing Then ReportInfo = New CLS_ReportBAL().GetReport("ReciboNomina")
            If ReportInfo Is Nothing Then Throw New Exception("No se encontró el reporte del recibo de nómina.")
            If Parametros Is Nothing Then Parametros = New ArrayList From {ComprobanteInfo.Id.ToString(), ComprobanteInfo.ComprobanteBookId, 0}
            Dim folder As String = CLS_PrintTemplateBAL.TempFolder()
            Call New WinForms.eBook.CLS_Report().ExportReportToPDF(ReportInfo.Name, Parametros, folder)
            Dim pdf As String = Path.Combine(folder, String.Join("_", New List(Of String) From {ReportInfo.Name}.Concat(Parametros.Cast(Of Object)().Select(Function(p) Convert.ToString(p)))) & ".pdf")
            Return SendFiles(ComprobanteInfo, ClientConfig, pdf)
        End Function

#End Region

#Region "Concentrador"

        ''' <summary>
        ''' Comprobantes timbrados del mes aún no enviados al concentrador (xFEC510011), con su
        ''' estado de timbrado, cancelación y envío.
        ''' </summary>
        Public Function GetComprobantesNoEnviadosConcentradorTable(ByVal Anio As Integer, ByVal Mes As Integer) As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id, c.ReceptorName AS ""TaxpayerId"", c.ReceptorRfc AS ""NumeroDeCtaEnTercero"", c.FolioSeries || c.FolioNumber AS ""Serie"", " &
                "c.Moneda AS ""TasaDeConversion"", c.Moneda AS ""FormaDePago"", c.Moneda AS ""Forma_de_Pago"", c.Version AS ""CFDType"", c.UUID AS ""Uso_Factura"", " &
                "CASE WHEN c.IsCancelled THEN 'Cancelada' ELSE 'Vigente' END AS ""Estatus_Proceso"", COALESCE(c.UUID, '') <> '' AS ""Timbrada"", " &
                "c.EnviadoConcentrador AS ""Enviado"", c.EstatusSAT AS ""EstatusContabilidad"", c.InvoiceDate AS ""Fecha_de_Proceso"", c.FechaEnvioConcentrador AS ""FechaEnvio"" " &
                "FROM FACTURAK_COMPROBANTES c WHERE COALESCE(c.UUID, '') <> '' AND NOT c.EnviadoConcentrador " &
                "AND EXTRACT(YEAR FROM c.InvoiceDate) = @Anio AND EXTRACT(MONTH FROM c.InvoiceDate) = @Mes ORDER BY c.InvoiceDate, c.Id", "Anio", Anio, "Mes", Mes)
        End Function

#End Region

#Region "Cancelados"

        ''' <summary>
        ''' Comprobantes timbrados con su estado (Estatus 2 cancelado, 1 vigente) para el reporte de
        ''' cancelados (xFEC550010): Id, BookId, Serie, Factura y las columnas de su rejilla.
        ''' </summary>
        Public Function GetComprobantesCanceladosTableSS() As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id, c.ComprobanteBookId AS BookId, c.FolioSeries AS Serie, c.FolioNumber AS Factura, " &
                "CASE WHEN c.IsCancelled THEN 2 ELSE 1 END AS Estatus, c.FolioSeries AS ""eSeriesFieldName"", c.OperationId AS ""eOperationDescriptionField"", " &
                "c.UUID AS Referencia, c.FolioNumber AS ""eClientSerieField"", c.InvoiceDate AS ""eOperationDateField"", c.ReceptorName AS ""eInvoiceNumberField"", " &
                "c.SubTotal AS Base, c.Iva AS ""eClientOwnerFieldName"", c.Total, CAST(c.IsCancelled AS integer) AS ""eBaseAmountField"", " &
                "c.Paridad AS ""eTotalAmountField"", c.CancelledOn AS ""eMotivoCancelacionField"", c.UUID AS ""eUUIDField"", c.CancelledOnSAT AS ""eFolioFiscalCanceladoField"", " &
                "c.Paridad AS ""eVatField"", CAST(c.isCancelledSAT AS integer) AS ""xStatusCancelado"", c.SubTotal AS ""eMontoCanceladoSinImpuestoField"", " &
                "CAST(c.isCancelledSAT AS integer) AS ""eUSDPCField"", c.EstatusSAT AS ""eUSDField"" " &
                "FROM FACTURAK_COMPROBANTES c WHERE COALESCE(c.UUID, '') <> '' ORDER BY c.FolioSeries, c.FolioNumber")
        End Function

        ''' <summary>
        ''' Comprobantes cancelados en el sistema que aún no se cancelan ante el SAT (xFEC600010):
        ''' CFDIGenerated y Canceled (1 o 0), FormDate, CanceledDate y los importes.
        ''' </summary>
        Public Function GetCFDIsCanceladosPdtesSATTable() As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id, c.ComprobanteBookId, c.ComprobanteBookId AS BookId, c.SerieId AS FolioBookId, c.FolioSeries, c.FolioSeries AS Serie, c.FolioNumber, " &
                "c.ReceptorRfc AS ""ReceiverRFC"", c.SubTotal, 0::numeric AS Descuento, c.Iva AS ""IVATotal"", 0::numeric AS ""IEPSTotal"", c.Total AS ""GranTotal"", " &
                "CASE WHEN COALESCE(c.UUID, '') <> '' THEN 1 ELSE 0 END AS ""CFDIGenerated"", CAST(c.IsCancelled AS integer) AS ""Canceled"", " &
                "CAST(c.IsSent AS integer) AS ""Printed"", c.InvoiceDate AS ""FormDate"", c.CancelledOn AS ""CanceledDate"", c.EstatusSAT AS ""FolioStatus"", c.UUID " &
                "FROM FACTURAK_COMPROBANTES c WHERE NOT c.isCancelledSAT ORDER BY c.InvoiceDate")
        End Function

#End Region

#Region "Reporte mensual al SAT"

        ''' <summary>
        ''' Comprobantes emitidos en el mes (xFEC560010), con los datos del reporte mensual: RFC del
        ''' receptor, Serie, Folio, FechaExpedicion, Subtotal, Iva, Total, ComprobanteCancelado y el
        ''' Efecto (I ingreso, E egreso, T traslado) de su tipo de comprobante.
        ''' </summary>
        Public Function GetComprobantesToReportTable(ByVal Ejercicio As Integer, ByVal Mes As Integer) As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id, c.FolioSeries || c.FolioNumber AS ""FolioInterno"", c.FolioSeries AS Serie, c.FolioNumber AS Folio, c.ReceptorRfc AS Rfc, " &
                "c.ReceptorName AS ""NombreCliente"", c.InvoiceDate AS ""FechaExpedicion"", c.FechaTimbrado AS ""FechaCertificacion"", " &
                "to_char(c.InvoiceDate, 'YYYYMM') AS ""PeriodoProcesado"", COALESCE(t.Descripcion, '') AS ""TipoComprobante"", " &
                "CASE COALESCE(t.TipoCfd, 1) WHEN 2 THEN 'E' WHEN 3 THEN 'T' ELSE 'I' END AS Efecto, c.SubTotal AS ""Subtotal"", c.Iva, c.Total, " &
                "c.IsCancelled AS ""ComprobanteCancelado"", c.EstatusSAT AS ""EstadoEnvioNube"", c.UUID " &
                "FROM FACTURAK_COMPROBANTES c LEFT JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = c.OperationType " &
                "WHERE COALESCE(c.UUID, '') <> '' AND EXTRACT(YEAR FROM c.InvoiceDate) = @Anio AND EXTRACT(MONTH FROM c.InvoiceDate) = @Mes " &
                "ORDER BY c.InvoiceDate, c.Id", "Anio", Ejercicio, "Mes", Mes)
        End Function

        ''' <summary>
        ''' Escribe el reporte mensual de comprobantes al SAT: un renglón por comprobante de la tabla
        ''' (GetComprobantesToReportTable) con sus campos entre barras: |RFC|Serie|Folio|Aprobación|
        ''' Fecha y hora|Monto|IVA|Estado (1 vigente, 0 cancelado)|Efecto|Pedimento|Fecha del
        ''' pedimento|Aduana|; la aprobación es el UUID del timbre.
        ''' </summary>
        Public Sub CreateMonthlySatReport(ByVal Comprobantes As DataTable, ByVal FileName As String, ByVal Ejercicio As Integer, ByVal Mes As Integer)
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim lines As New List(Of String)
            For Each row As DataRow In Comprobantes.Rows
                lines.Add(String.Format(inv, "|{0}|{1}|{2}|{3}|{4:dd/MM/yyyy HH:mm:ss}|{5:0.00}|{6:0.00}|{7}|{8}||||",
                                        Convert.ToString(row("Rfc")).Trim(), Convert.ToString(row("Serie")).Trim(), row("Folio"), Convert.ToString(row("UUID")).Trim(),
                                        CDate(row("FechaExpedicion")), CDec(row("Total")), CDec(row("Iva")), If(CBool(row("ComprobanteCancelado")), 0, 1), row("Efecto")))
            Next
            File.WriteAllLines(FileName, lines, Text.Encoding.UTF8)
        End Sub

#End Region

#Region "Relación por fechas"

        ''' <summary>
        ''' Comprobantes emitidos (los de una serie del sistema) o recibidos (los demás) entre dos
        ''' fechas (inclusive), con las columnas de la relación (xFEC820110) y cCancelado.
        ''' </summary>
        Public Function GetComprobantesTable(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal Direccion As CLS_ComprobanteInfo.eCFDDirection) As DataTable
            Return QueryOn(ConnectionString,
                "SELECT c.Id, c.FolioNumber AS ""Folio"", c.FolioSeries AS ""Serie"", c.CertificateSerialNumber AS ""Número de serie"", c.InvoiceDate AS ""Fecha"", " &
                "c.ReceptorName AS ""Nombre"", CASE WHEN c.SerieId > 0 THEN c.ReceptorRfc ELSE c.EmisorRFC END AS ""RFC"", " &
                "c.SubTotal AS ""SubTotal"", c.Iva AS ""IVA"", c.Total - c.SubTotal - c.Iva AS ""Otros cargos"", c.Total AS ""Total"", " &
                "COALESCE(t.Descripcion, '') AS ""Tipo de comprobante"", CASE WHEN c.IsCancelled THEN 'Cancelado' ELSE 'Vigente' END AS ""Estado"", " &
                "c.Moneda AS ""Moneda"", c.UUID, c.IsCancelled AS ""cCancelado"" " &
                "FROM FACTURAK_COMPROBANTES c LEFT JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = c.OperationType " &
                "WHERE CAST(c.InvoiceDate AS date) BETWEEN @Inicial AND @Final AND (c.SerieId > 0) = @Emitidos ORDER BY c.InvoiceDate, c.Id",
                "Inicial", FechaInicial.Date, "Final", FechaFinal.Date, "Emitidos", Direccion <> CLS_ComprobanteInfo.eCFDDirection.Recibido)
        End Function

#End Region

    End Class

End Namespace
