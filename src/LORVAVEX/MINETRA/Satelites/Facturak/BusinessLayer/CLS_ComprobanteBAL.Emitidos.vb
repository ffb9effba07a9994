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
        ''' (CLS_Invoices): Id, BookId, Serie, EmailReceptor, EmailEnviados, EsCancelado...
        ''' </summary>
        Private Const EmitidosSelect As String =
            "SELECT c.Id, c.ComprobanteBookId AS BookId, c.FolioSeries AS Serie, c.FolioNumber AS Folio, c.UUID, " &
            "c.InvoiceDate AS Fecha, c.FechaTimbrado, c.Version, c.EmisorRFC, c.ReceptorRfc AS ReceptorRFC, c.ReceptorName AS ReceptorNombre, " &
            "c.Email AS EmailReceptor, CAST(c.IsSent AS integer) AS EmailEnviados, c.SubTotal, c.Iva, c.Total, c.Moneda, c.Paridad AS TipoCambio, " &
            "CAST(c.IsCancelled AS integer) AS EsCancelado, CAST(c.isCancelledSAT AS integer) AS EsCanceladoSAT, " &
            "CAST(c.IsCancelledInGuardata AS integer) AS Cancelado_Guardata, c.EstatusSAT AS StatusSAT, c.OperationId, c.OperationBookId " &
            "FROM FACTURAK_COMPROBANTES c " &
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

#Region "Envío por correo"

        ''' <summary>
        ''' Plantilla de impresión que una regla de impresión asigna al comprobante. Las reglas de
        ''' impresión no se guardan en esta base de datos, así que ninguna aplica y el tipo de
        ''' comprobante decide el formato.
        ''' </summary>
        Public Function GetComprobantePrintRule(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As CLS_PrintTemplateInfo
            Return Nothing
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
        ''' Envía el comprobante al correo del receptor con el reporte de Crystal de la plantilla
        ''' (PDF) y su XML, por el servidor de correo de la configuración del cliente.
        ''' </summary>
        ''' <returns>1 cuando se envió.</returns>
        Public Function SendByMail(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal ClientConfig As CLS_EstuderConfigurationInfo, ByVal PrintTemplateInfo As CLS_PrintTemplateInfo) As Integer
            Dim pdf As String = OutputPath(ComprobanteInfo, ".pdf")
            Using RPT As New ReportDocument()
                RPT.Load(PrintTemplateInfo.Report)
                RPT.SetDataSource(GetReportDataSource(ComprobanteInfo, New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)))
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
            Dim folder As String = If(String.IsNullOrWhiteSpace(eFacturasWinForms.MOD_General.gSystemConfig.TempDirectory), Path.GetTempPath(), eFacturasWinForms.MOD_General.gSystemConfig.TempDirectory)
            Directory.CreateDirectory(folder)
            Return Path.Combine(folder, GetComprobanteOutputFileName(ComprobanteInfo) & Extension)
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
            CLS_Email.SendEmailMessage(ClientConfig.SmtpServer, ClientConfig.SmtpPort, ClientConfig.SmtpLogin, ClientConfig.SmtpPass,
                                       ClientConfig.SmtpLogin, ComprobanteInfo.EmisorRFC, recipients, subject, body, False, False,
                                       New List(Of String) From {PdfFile, xml}, ClientConfig.SmtpSSL)
            ComprobanteInfo.IsSent = True
            SetStatusEnvio(ComprobanteInfo)
            Return 1
        End Function

#End Region

    End Class

End Namespace
