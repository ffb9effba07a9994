Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Comprobantes emitidos: las listas del mes que muestran las pantallas de consulta, el envío por
    ''' correo (PDF y XML adjuntos) y su estado de envío.
    ''' </summary>
    Partial Public Class CLS_ComprobanteBAL

#Region "Consultas de emitidos"

        ''' <summary>
        ''' Columnas de la lista de emitidos, con los nombres que leen las acciones de la rejilla
        ''' (CLS_Invoices): Id, BookId, Serie, EmailReceptor, EmailEnviados, EsCancelado...; el UUID también
        ''' como IdDocumento, el documento relacionado que lee el complemento de pago (xFEC1130010).
        ''' Las EMI_ las lee xFEC540112: el UUID, el estatus de cancelación, el tipo de relación de la
        ''' operación y lo pagado (recibos de pago) y su saldo; y su cancelación el importe total, el saldo
        ''' actual y el correo. Las General* y EstadoCFDI, las columnas de su diseño.
        ''' AutoSend (tiene correo al que enviar el acuse de cancelación) lo lee la cancelación de xFEC540011,
        ''' y EstatusCancelacion su lista (el texto de cada estatus).
        ''' </summary>
        Private Const EmitidosSelect As String =
            "SELECT c.Id, c.ComprobanteBookId AS BookId, c.FolioSeries AS Serie, c.FolioNumber AS Folio, c.UUID, c.UUID AS IdDocumento, " &
            "c.InvoiceDate AS Fecha, c.FechaTimbrado, c.Version, c.EmisorRFC, c.ReceptorRfc AS ReceptorRFC, c.ReceptorName AS ReceptorNombre, " &
            "c.Email AS EmailReceptor, CAST(c.IsSent AS integer) AS EmailEnviados, c.SubTotal, c.Iva, c.Total, c.Moneda, c.Paridad AS TipoCambio, " &
            "CAST(c.IsCancelled AS integer) AS EsCancelado, CAST(c.isCancelledSAT AS integer) AS EsCanceladoSAT, " &
            "CAST(c.IsCancelledInGuardata AS integer) AS Cancelado_Guardata, c.EstatusSAT AS StatusSAT, c.OperationId, c.OperationBookId, " &
            "c.Id AS ComprobanteId, c.ComprobanteBookId, c.OperationBookId AS Files, c.OperationId AS Semestre, " &
            "c.FolioSeries, c.ReceptorName AS RazonSocialReceptor, CAST(c.IsSent AS integer) AS wasSent, CAST(c.IsCancelled AS integer) AS wasCancelled, c.Id AS come_cdgo, " &
            "CAST(EXISTS (SELECT 1 FROM FACTURAK_CLIENTES cl WHERE cl.Id = c.IDCliente AND cl.AddendaTypeCode <> '') AS integer) AS WithComplemento, " &
            "c.UUID AS EMI_UUID, c.EstatusCancelacion AS EMI_STATUS, " &
            "(SELECT o.TipoRelacionCFDIRelacionado FROM FACTURAK_OPERACIONES o WHERE o.Id = c.OperationId) AS EMI_CFDIRELS_CF_TIPORELACI_CAT, " &
            "pg.Pagado AS EMI_DOCREL_IMPORTE_PAGADO, c.Total AS EMI_DOCREL_IMPORTE_SALDO_ANT, c.Total - pg.Pagado AS EMI_DOCREL_IMPORTE_SALDO_INS, " &
            "c.Total AS ImporteTotal, c.Total - pg.Pagado AS SaldoActual, c.Email AS Correo, CAST(COALESCE(c.Email, '') <> '' AS integer) AS AutoSend, " &
            "c.FolioNumber AS GeneralFolio, c.EmisorRFC AS GeneralRfcEmi, c.ReceptorName AS GeneralNomRec, c.InvoiceDate AS GeneralFecTra, " &
            "c.FechaTimbrado AS GeneralFecTim, c.CancelledOnSAT AS GeneralFecCan, c.EstatusSAT AS GeneralStaCfdi, c.SubTotal AS GeneralSubTot, " &
            "c.Iva AS GeneralImpTra1, CAST(c.isCancelledSAT AS integer) AS EstadoCFDI, c.EstatusCancelacion " &
            "FROM FACTURAK_COMPROBANTES c CROSS JOIN LATERAL (SELECT COALESCE(SUM(CASE WHEN TRIM(d.ImpPagado) ~ '^-?[0-9]+([.][0-9]+)?$' THEN CAST(TRIM(d.ImpPagado) AS numeric) END), 0) AS Pagado " &
            "FROM FACTURAK_PAGOS_DOCTOS d WHERE UPPER(d.IdDocumento) = UPPER(c.UUID)) pg " &
            "WHERE EXTRACT(YEAR FROM c.InvoiceDate) = @Anio AND EXTRACT(MONTH FROM c.InvoiceDate) = @Mes"

        ''' <summary>
        ''' Comprobantes emitidos en el mes del año dado, por serie y folio.
        ''' </summary>
        Public Function GetComprobantesEmitidosTable(ByVal Anio As Integer, ByVal Mes As Integer) As DataTable
            Return GetEmitidos(ConnectionString, Anio, Mes, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Como GetComprobantesEmitidosTable, en la base de datos del proyecto (su nombre en el
        ''' servidor del sistema o una cadena de conexión); vacía, la del sistema.
        ''' </summary>
        Public Function GetComprobantesEmitidosTable33(ByVal Anio As Integer, ByVal Mes As Integer, ByVal EbookDatabase As String) As DataTable
            Return GetEmitidos(ProjectConnectionString(EbookDatabase), Anio, Mes, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Comprobantes emitidos del mes que nacen de una operación; un libro de operaciones numérico
        ''' deja solo los de ese libro.
        ''' </summary>
        Public Function GetComprobantesEmitidosWithOperationTable(ByVal Anio As Integer, ByVal Mes As Integer, ByVal OperationBook As String) As DataTable
            Return GetEmitidos(ConnectionString, Anio, Mes, OperationBook, Nothing)
        End Function

        ''' <summary>
        ''' Como GetComprobantesEmitidosWithOperationTable, también por operación (numérica), en la base
        ''' de datos del proyecto.
        ''' </summary>
        Public Function GetComprobantesEmitidosWithOperationTable33(ByVal Anio As Integer, ByVal Mes As Integer, ByVal OperationBook As String, ByVal Operation As String, ByVal EbookDatabase As String) As DataTable
            Return GetEmitidos(ProjectConnectionString(EbookDatabase), Anio, Mes, OperationBook, If(Operation, String.Empty))
        End Function

        Private Function GetEmitidos(ByVal Connection As String, ByVal Anio As Integer, ByVal Mes As Integer, ByVal OperationBook As String, ByVal Operation As String) As DataTable
            Dim sql As String = EmitidosSelect
            Dim parameters As New List(Of NpgsqlParameter) From {New NpgsqlParameter("Anio", Anio), New NpgsqlParameter("Mes", Mes)}
            Dim number As Integer
            If OperationBook IsNot Nothing Then
                sql &= " AND c.OperationId > 0"
                If Integer.TryParse(OperationBook.Trim(), number) Then
                    sql &= " AND c.OperationBookId = @OperationBookId"
                    parameters.Add(New NpgsqlParameter("OperationBookId", number))
                End If
            End If
            If Operation IsNot Nothing AndAlso Integer.TryParse(Operation.Trim(), number) Then
                sql &= " AND c.OperationId = @OperationId"
                parameters.Add(New NpgsqlParameter("OperationId", number))
            End If
            sql &= " ORDER BY c.FolioSeries, c.FolioNumber, c.Id"
            Dim dt As New DataTable("Emitidos")
            Using cn As New NpgsqlConnection(Connection)
                cn.Open()
                Using cmd As New NpgsqlCommand(sql, cn)
                    cmd.Parameters.AddRange(parameters.ToArray())
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Cadena de conexión de la base de datos del proyecto: la cadena dada, o la del sistema con
        ''' otro nombre de base de datos.
        ''' </summary>
        Private Function ProjectConnectionString(ByVal EbookDatabase As String) As String
            If String.IsNullOrWhiteSpace(EbookDatabase) Then Return ConnectionString
            If EbookDatabase.Contains("=") Then Return EbookDatabase
            Dim csb As New NpgsqlConnectionStringBuilder(ConnectionString) With {.Database = EbookDatabase.Trim()}
            Return csb.ConnectionString
        End Function

#End Region

#Region "Búsquedas"

        ''' <summary>
        ''' El comprobante con el UUID dado (sin distinguir mayúsculas), o Nothing.
        ''' </summary>
        Public Function GetComprobante(ByVal UUID As String) As CLS_ComprobanteInfo
            Return GetComprobanteByUUID(UUID)
        End Function

        ''' <summary>
        ''' El comprobante con el UUID dado en el libro BookId, o Nothing.
        ''' </summary>
        Public Function GetComprobante2(ByVal UUID As String, ByVal BookId As Integer) As CLS_ComprobanteInfo
            If String.IsNullOrWhiteSpace(UUID) Then Return Nothing
            Return FindFirst("UPPER(UUID) = UPPER(@UUID) AND ComprobanteBookId = @BookId", New NpgsqlParameter("UUID", UUID.Trim()), New NpgsqlParameter("BookId", BookId))
        End Function

        ''' <summary>
        ''' El comprobante recibido con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetComprobanteRecibido(ByVal Id As Integer) As CLS_ComprobanteInfo
            Return FindFirst("Id = @Id", New NpgsqlParameter("Id", Id))
        End Function

        ''' <summary>
        ''' El comprobante con el UUID dado emitido en la fecha dada (sin la hora), o Nothing.
        ''' </summary>
        Public Function GetComprobanteByUuidFecha(ByVal UUID As String, ByVal Fecha As Date) As CLS_ComprobanteInfo
            If String.IsNullOrWhiteSpace(UUID) Then Return Nothing
            Return FindFirst("UPPER(UUID) = UPPER(@UUID) AND CAST(InvoiceDate AS date) = @Fecha", New NpgsqlParameter("UUID", UUID.Trim()), New NpgsqlParameter("Fecha", Fecha.Date))
        End Function

        ''' <summary>
        ''' El comprobante Num_Doc (su Id) emitido en la fecha dada (sin la hora), o Nothing.
        ''' </summary>
        Public Function GetComprobanteByNum_DocFecha(ByVal Num_Doc As Integer, ByVal Fecha As Date) As CLS_ComprobanteInfo
            Return FindFirst("Id = @Id AND CAST(InvoiceDate AS date) = @Fecha", New NpgsqlParameter("Id", Num_Doc), New NpgsqlParameter("Fecha", Fecha.Date))
        End Function

#End Region

#Region "Estado respecto al archivo (Guardata)"

        ''' <summary>
        ''' Guarda si el comprobante quedó cancelado en el archivo (IsCancelledInGuardata).
        ''' </summary>
        ''' <returns>Renglones actualizados.</returns>
        Public Function SetEstatusDeComprobanteRespectoAGuardata(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_COMPROBANTES SET IsCancelledInGuardata = @Cancelado WHERE Id = @Id", cn)
                    cmd.Parameters.AddWithValue("Cancelado", ComprobanteInfo.IsCancelledInGuardata)
                    cmd.Parameters.AddWithValue("Id", ComprobanteInfo.Id)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

#End Region

#Region "Copia de operaciones"

        ''' <summary>
        ''' Crea una operación nueva, sin generar, copia de la operación de la que nace el
        ''' comprobante Id del libro BookId, en el libro de la serie dada.
        ''' </summary>
        ''' <returns>El Id de la operación nueva.</returns>
        Public Function CopyAndCreateOperationFromComprobante(ByVal Id As Integer, ByVal BookId As Integer, ByVal Serie As String) As Integer
            Return CopyOperacion(Id, BookId, Serie, Nothing)
        End Function

        ''' <summary>
        ''' Como CopyAndCreateOperationFromComprobante, para refacturar: la operación nueva se
        ''' relaciona (TipoRelacion) con el comprobante UUIDRelacionado y lleva la fecha de la
        ''' factura original.
        ''' </summary>
        Public Function CopyAndCreateOperationFromComprobanteRefacturacion(ByVal Id As Integer, ByVal BookId As Integer, ByVal Serie As String, ByVal TipoRelacion As String, ByVal UUIDRelacionado As String, ByVal FechaFacturaOriginal As DateTime) As Integer
            Return CopyOperacion(Id, BookId, Serie, Sub(Operacion)
                                                         Operacion.TipoRelacionCFDIRelacionado = If(TipoRelacion, String.Empty)
                                                         Operacion.UUIDCFDIRelacionado = If(UUIDRelacionado, String.Empty)
                                                         Operacion.FechaFactura = FechaFacturaOriginal
                                                     End Sub)
        End Function

        ''' <summary>
        ''' Manda a facturas fijas (el acumulador) una copia de la operación del comprobante Id,
        ''' para generarse en la fecha dada.
        ''' </summary>
        Public Function SendOperationToFacturasFijas(ByVal Id As Integer, ByVal BookId As Integer, ByVal Serie As String, ByVal Fecha As Date) As Integer
            Return CopyOperacion(Id, BookId, Serie, Sub(Operacion) Operacion.InvoiceDate = Fecha)
        End Function

        ''' <summary>
        ''' Como SendOperationToFacturasFijas, desde la prefactura (la operación PrefacturaId del libro
        ''' BookId) en lugar de un comprobante.
        ''' </summary>
        Public Function SendOperationToFacturasFijas2(ByVal PrefacturaId As Integer, ByVal BookId As Integer, ByVal Serie As String, ByVal Fecha As Date) As Integer
            Dim SerieInfo As CLS_SerieInfo = SerieDeCopia(Serie)
            Dim Operacion As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacionByComprobante(SerieInfo, BookId, PrefacturaId)
            If Operacion Is Nothing Then Throw New Exception(String.Format("No existe la prefactura {0} del libro {1}.", PrefacturaId, BookId))
            Return GuardarCopia(SerieInfo, Operacion, Sub(Copia) Copia.InvoiceDate = Fecha)
        End Function

        Private Function CopyOperacion(ByVal Id As Integer, ByVal BookId As Integer, ByVal Serie As String, ByVal Ajuste As Action(Of CLS_OperacionInfo)) As Integer
            Dim Comprobante As CLS_ComprobanteInfo = GetComprobanteByBookIdNum_Doc(Id, BookId)
            If Comprobante Is Nothing Then Throw New Exception(String.Format("No existe el comprobante {0} del libro {1}.", Id, BookId))
            Dim SerieInfo As CLS_SerieInfo = SerieDeCopia(Serie)
            Dim Operacion As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacionByComprobante(SerieInfo, Comprobante.OperationBookId, Comprobante.OperationId)
            If Operacion Is Nothing Then Throw New Exception(String.Format("El comprobante {0} {1} no tiene operación.", Comprobante.FolioSeries, Comprobante.FolioNumber))
            Return GuardarCopia(SerieInfo, Operacion, Ajuste)
        End Function

        Private Shared Function SerieDeCopia(ByVal Serie As String) As CLS_SerieInfo
            Dim SerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(If(Serie, String.Empty).Trim())
            If SerieInfo Is Nothing Then Throw New Exception(String.Format("No existe la serie {0}.", Serie))
            Return SerieInfo
        End Function

        ''' <summary>
        ''' Guarda la operación como una nueva, sin folio, comprobante ni estado de generada.
        ''' </summary>
        Private Shared Function GuardarCopia(ByVal SerieInfo As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo, ByVal Ajuste As Action(Of CLS_OperacionInfo)) As Integer
            With Operacion
                .Id = 0
                .CfdId = 0
                .CfdBookId = 0
                .UUID = String.Empty
                .FolioNumber = 0
                .IsGenerated = False
                .IsPaid = False
                .IsCancelled = False
                .IsCancelledonSAT = False
            End With
            If Ajuste IsNot Nothing Then Ajuste(Operacion)
            Return New CLS_OperacionBAL().Save(SerieInfo, Operacion)
        End Function

#End Region

#Region "Envío por correo"

        ''' <summary>
        ''' Plantilla de impresión que una regla de impresión asigna al comprobante; Nothing cuando
        ''' ninguna aplica y el tipo de comprobante decide el formato.
        ''' </summary>
        Public Function GetComprobantePrintRule(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As CLS_PrintTemplateInfo
            Dim SerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)
            Return GetComprobantePrintRule(ComprobanteInfo, SerieInfo, GetReportDataSource(ComprobanteInfo, SerieInfo))
        End Function

        ''' <summary>
        ''' El formato de la primera regla de impresión (por prioridad y número) cuyos filtros
        ''' coinciden todos con los datos del reporte: cada campo ⦅Tabla.Columna⦆ se lee del primer
        ''' renglón de esa tabla; Nothing cuando ninguna aplica.
        ''' </summary>
        Public Function GetComprobantePrintRule(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal SerieInfo As CLS_SerieInfo, ByVal ReportData As DataSet) As CLS_PrintTemplateInfo
            Return New CLS_PrintRuleBAL().GetPrintTemplateFor(ReportData)
        End Function

        ''' <summary>
        ''' Publica en la carpeta temporal del sistema el reporte del tipo de comprobante y devuelve
        ''' su nombre de archivo, precedido del separador de carpetas.
        ''' </summary>
        Public Function LookForRPTPublished(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As String
            Dim Tipo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(ComprobanteInfo.OperationType)
            If Tipo Is Nothing Then Return CLS_PrintTemplateBAL.PublishReport(String.Format("FEC_{0}.rpt", ComprobanteInfo.OperationType), String.Empty)
            Return CLS_PrintTemplateBAL.PublishReport(If(String.IsNullOrWhiteSpace(Tipo.ReportName), String.Format("FEC_{0}.rpt", Tipo.Id), Tipo.ReportName), Tipo.Report)
        End Function

        ''' <summary>
        ''' Nombre sin extensión de los archivos del comprobante: serie, folio y UUID.
        ''' </summary>
        Public Function GetComprobanteOutputFileName(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As String
            Dim name As String = String.Format("{0}_{1}_{2}", If(ComprobanteInfo.FolioSeries, String.Empty).Trim(), ComprobanteInfo.FolioNumber, If(ComprobanteInfo.UUID, String.Empty).Trim())
            For Each c As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            Return name
        End Function

        ''' <summary>
        ''' Envía el comprobante al correo del receptor con el reporte de Crystal de la plantilla (o del
        ''' tipo de comprobante), en PDF, y su XML, por el servidor de correo de la configuración dada.
        ''' </summary>
        ''' <returns>1 cuando se envió.</returns>
        Public Function SendByMail(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal ClientConfig As CLS_EstuderConfigurationInfo, ByVal PrintTemplateInfo As CLS_PrintTemplateInfo) As Integer
            Dim pdf As String = OutputPath(ComprobanteInfo, ".pdf")
            Dim published As String = If(PrintTemplateInfo IsNot Nothing, New CLS_PrintTemplateBAL().LookForRPTPublished(PrintTemplateInfo), LookForRPTPublished(ComprobanteInfo))
            Using RPT As New ReportDocument()
                RPT.Load(Path.Combine(CLS_PrintTemplateBAL.TempFolder(), published.TrimStart("\"c)))
                RPT.SetDataSource(GetReportDataSource(ComprobanteInfo, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)))
                LoadQRCodeParameters(RPT, ComprobanteInfo)
                RPT.ExportToDisk(ExportFormatType.PortableDocFormat, pdf)
            End Using
            Return SendFiles(ComprobanteInfo, ClientConfig, pdf)
        End Function

        ''' <summary>
        ''' Envía el comprobante al correo del receptor con el reporte dado (PDF) y su XML, por el
        ''' servidor de correo de la configuración del cliente. La plantilla de impresión, si la hay,
        ''' da el formato del reporte.
        ''' </summary>
        ''' <returns>1 cuando se envió.</returns>
        Public Function SendByMailEx(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Report As DevExpress.XtraReports.UI.XtraReport, ByVal PrintTemplateInfo As CLS_PrintTemplateInfo) As Integer
            Dim pdf As String = OutputPath(ComprobanteInfo, ".pdf")
            If PrintTemplateInfo IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(PrintTemplateInfo.Report) Then
                Using stream As New MemoryStream(Text.Encoding.UTF8.GetBytes(PrintTemplateInfo.Report))
                    Report = DevExpress.XtraReports.UI.XtraReport.FromStream(stream, True)
                End Using
            End If
            Report.DataSource = GetReportDataSource(ComprobanteInfo, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries))
            Report.Watermark.Text = If(ComprobanteInfo.IsCancelled, "COMPROBANTE CANCELADO", String.Empty)
            Report.ExportToPdf(pdf)
            Return SendFiles(ComprobanteInfo, New CLS_ClientConfiguration().GetConfig(), pdf)
        End Function

        ''' <summary>
        ''' Imprime el comprobante y lo envía por correo, según se pida (al generarlo).
        ''' </summary>
        ''' <returns>1 cuando se hizo lo pedido.</returns>
        Public Function PrintAndSendByMail(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Print As Boolean, ByVal Send As Boolean) As Integer
            If ComprobanteInfo Is Nothing Then Return 0
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo = GetComprobantePrintRule(ComprobanteInfo)
            If Print Then
                Dim Report As New eFacturasWinForms.XtraReportFactura With {
                    .DataSource = GetReportDataSource(ComprobanteInfo, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries))
                }
                Report.Print()
            End If
            If Send Then
                Return SendByMailEx(ComprobanteInfo, New eFacturasWinForms.XtraReportFactura, PrintTemplateInfo)
            End If
            Return 1
        End Function

        ''' <summary>
        ''' Guarda el estado de envío (IsSent) y el correo del comprobante.
        ''' </summary>
        ''' <returns>Renglones actualizados.</returns>
        Public Function SetStatusEnvio(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_COMPROBANTES SET IsSent = @IsSent, Email = @Email WHERE Id = @Id", cn)
                    cmd.Parameters.AddWithValue("IsSent", ComprobanteInfo.IsSent)
                    cmd.Parameters.AddWithValue("Email", If(ComprobanteInfo.Email, String.Empty))
                    cmd.Parameters.AddWithValue("Id", ComprobanteInfo.Id)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Archivo de salida del comprobante en la carpeta temporal del sistema.
        ''' </summary>
        Private Function OutputPath(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Extension As String) As String
            Return Path.Combine(CLS_PrintTemplateBAL.TempFolder(), GetComprobanteOutputFileName(ComprobanteInfo) & Extension)
        End Function

        ''' <summary>
        ''' Envía el PDF y el XML del comprobante a sus correos (separados por ";" o ","), marca el
        ''' comprobante como enviado y devuelve 1.
        ''' </summary>
        Private Function SendFiles(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal ClientConfig As CLS_EstuderConfigurationInfo, ByVal PdfFile As String) As Integer
            Dim recipients As List(Of String) = If(ComprobanteInfo.Email, String.Empty).Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).Where(Function(s) s <> String.Empty).ToList()
            If recipients.Count = 0 Then
                Throw New Exception(String.Format("El comprobante {0} {1} no tiene correo del receptor.", ComprobanteInfo.FolioSeries, ComprobanteInfo.FolioNumber))
            End If
            If ClientConfig Is Nothing OrElse String.IsNullOrWhiteSpace(ClientConfig.SmtpServer) Then
                Throw New Exception("No está configurado el servidor de correo.")
            End If
            Dim xml As String = OutputPath(ComprobanteInfo, ".xml")
            File.WriteAllText(xml, If(ComprobanteInfo.CFDXML, String.Empty), Text.Encoding.UTF8)
            Dim subject As String = String.Format("Comprobante fiscal {0}{1} {2}", ComprobanteInfo.FolioSeries, ComprobanteInfo.FolioNumber, ComprobanteInfo.UUID).Trim()
            Dim body As String = String.Format("Se adjunta el comprobante fiscal {0}{1} emitido por {2} a {3}, por un total de {4:N2} {5}.",
                                               ComprobanteInfo.FolioSeries, ComprobanteInfo.FolioNumber, ComprobanteInfo.EmisorRFC, ComprobanteInfo.ReceptorName, ComprobanteInfo.Total, ComprobanteInfo.Moneda)
            ' Una regla de envío que aplica al comprobante da el asunto (el suyo o el de su plantilla)
            ' y el texto HTML de su plantilla.
            Dim ruler As CLS_EmailRulersInfo = New CLS_EmailRulerBAL().GetRulerFor(ComprobanteInfo, GetReportDataSource(ComprobanteInfo, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)))
            Dim template As CLS_MailTemplateInfo = If(ruler Is Nothing, Nothing, New CLS_MailTemplateBAL().GetMailTemplate(ruler.IdEmailTemplate))
            If template IsNot Nothing Then
                subject = If(String.IsNullOrWhiteSpace(ruler.Description), template.Subject, ruler.Description)
                body = template.Body
            End If
            CLS_Email.SendEmailMessage(ClientConfig.SmtpServer, ClientConfig.SmtpPort, ClientConfig.SmtpLogin, ClientConfig.SmtpPass,
                                       ClientConfig.SmtpLogin, ComprobanteInfo.EmisorRFC, recipients, subject, body, False, template IsNot Nothing,
                                       New List(Of String) From {PdfFile, xml}, ClientConfig.SmtpSSL)
            ComprobanteInfo.IsSent = True
            SetStatusEnvio(ComprobanteInfo)
            Return 1
        End Function

#End Region

    End Class

End Namespace
