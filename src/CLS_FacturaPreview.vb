' Shows previews of comprobantes in a Windows Forms client, either by rendering a report or by
' opening a stored PDF attachment. The selector methods choose between a DevExpress layout path
' and a form-hosted report path by comparing a report type, where a print rule's type overrides
' the document type's. Shorter overloads look up the series or pass Nothing, then delegate to the
' fullest overload of the same name. The PDF methods fetch attachment bytes, write them under the
' application's EVRATOR\FACTURAS folder with a timestamp prefix and open them; ShowPreviewPDF
' first generates and uploads a PDF when none is stored. Each method other than ShowPreFacturas
' wraps its main work in a Try that reports failures in a message box instead of rethrowing.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.PROCNASA.GLOBAL
Imports BAL = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Public Class CLS_FacturaPreview

    ''' <summary>
    ''' Chooses the renderer for a saved comprobante. The document type's ReportType is read first
    ''' and is replaced by the print rule's when a rule exists. A case-insensitive match on
    ''' "XtraReportEx" goes to ShowPreviewReport, which uses the xFER110012 form with a published
    ''' report path. Anything else, including an empty type, goes to ShowPreviewReportEx. Example:
    ''' type "Crystal" with rule "xtrareportex" goes to ShowPreviewReport; with no rule it goes to
    ''' ShowPreviewReportEx. idPAG is passed only on the first branch.
    ''' </summary>
    Public Shared Sub ShowPreviewSelector(ComprobanteInfo As CLS_ComprobanteInfo, Optional idPAG As Int32 = 0)
        Try
            Dim printInfo = New BAL.CLS_ComprobanteBAL().GetComprobantePrintRule(ComprobanteInfo)
            ' Unlike the single-argument overloads, this lookup has no BookId check; the series is
            ' passed through as returned.
            Dim serieInfo = New BAL.CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)
            Dim tipoInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(ComprobanteInfo.OperationType)
            Dim reportType = String.Empty

            If (tipoInfo IsNot Nothing) Then

                reportType = tipoInfo.ReportType

            End If

            ' Order matters: the print rule is applied second, so its type wins over the document
            ' type's.
            If (printInfo IsNot Nothing) Then

                reportType = printInfo.ReportType

            End If

            If String.Compare(reportType, "XtraReportEx", True) = 0 Then

                ShowPreviewReport(ComprobanteInfo, serieInfo, printInfo, idPAG)

            Else

                ShowPreviewReportEx(ComprobanteInfo, serieInfo, printInfo)

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub


    ''' <summary>
    ''' Variant for an operation that has no saved comprobante: GetFakeComprobante builds one from
    ''' the operation. The series and type come from the caller instead of being looked up. The same
    ''' override order applies, and IdPAG stays at its default of 0.
    ''' </summary>
    Public Shared Sub ShowPreviewSelector(OperacionInfo As CLS_OperacionInfo, SerieInfo As CLS_SerieInfo, TipoInfo As CLS_TipoComprobanteInfo)

        Try
            Dim BAL = New CLS_OperacionBAL
            Dim ComprobanteInfo = BAL.GetFakeComprobante(OperacionInfo, Nothing)
            Dim PrintInfo = New BAL.CLS_ComprobanteBAL().GetComprobantePrintRule(ComprobanteInfo)
            Dim reportType = String.Empty

            If (TipoInfo IsNot Nothing) Then

                reportType = TipoInfo.ReportType

            End If

            If (PrintInfo IsNot Nothing) Then

                reportType = PrintInfo.ReportType

            End If


            If String.Compare(reportType, "XtraReportEx", True) = 0 Then

                ShowPreviewReport(ComprobanteInfo, SerieInfo, PrintInfo)

            Else

                ShowPreviewReportEx(ComprobanteInfo, SerieInfo, PrintInfo)

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error :{0}", ex.Message))

        End Try

    End Sub


#Region "Reportes del lado del cliente"

    ''' <summary>
    ''' Resolves the series from FolioSeries and requires a positive BookId. Otherwise the thrown
    ''' message is shown by this method's own catch. A Nothing comprobante does nothing and shows no
    ''' message.
    ''' </summary>
    Public Shared Sub ShowPreviewReportEx(ComprobanteInfo As CLS_ComprobanteInfo)

        Try
            If ComprobanteInfo IsNot Nothing Then

                Dim SerieInfo = New BAL.CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)

                If SerieInfo IsNot Nothing AndAlso SerieInfo.BookId > 0 Then

                    ShowPreviewReportEx(ComprobanteInfo, SerieInfo)

                Else
                    Throw New Exception("No se encuentra la serie para emitir el comprobante!")

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub

    ''' <summary>
    ''' Passing Nothing as the template means the layout comes only from the document type. When the
    ''' type has none, the built-in XtraReportFactura is used.
    ''' </summary>
    Public Shared Sub ShowPreviewReportEx(ComprobanteInfo As CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo)

        Try
            If ComprobanteInfo IsNot Nothing Then
                ShowPreviewReportEx(ComprobanteInfo, SerieInfo, Nothing)

            Else
                Throw New Exception("No hay ningún comprobante para preview!")

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))


        End Try

    End Sub

    ''' <summary>
    ''' Renders with DevExpress. The layout text comes from the template when one is given,
    ''' otherwise from the document type. When the result is empty or whitespace, the compiled
    ''' XtraReportFactura is shown modally instead. Both branches bind to the _Integrator.xml file
    ''' in the temp directory rather than to DS.
    ''' </summary>
    Public Shared Sub ShowPreviewReportEx(ComprobanteInfo As CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo, PrintTemplateInfo As CLS_PrintTemplateInfo)
        ' The file name is fixed, so every preview shares one data file in TempDirectory. The path
        ' is a plain concatenation, so TempDirectory must end with a separator.
        Dim Integrator = gSystemConfig.TempDirectory & "_Integrator.xml"
        Dim DstTemp = gSystemConfig.TempDirectory
        Dim DS As DataSet
        Dim TipoInfo As CLS_TipoComprobanteInfo

        Try
            If ComprobanteInfo IsNot Nothing Then


                TipoInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante((ComprobanteInfo.OperationType))

                ' The data set acts as a gate: the preview goes ahead only when it is not Nothing
                ' and has at least one table.
                DS = New BAL.CLS_ComprobanteBAL().GetReportDataSource(ComprobanteInfo, SerieInfo)

                If DS IsNot Nothing AndAlso DS.Tables.Count > 0 Then

                    Dim ReportStream As String = String.Empty

                    If TipoInfo IsNot Nothing Then

                        ReportStream = TipoInfo.Report

                    End If

                    If PrintTemplateInfo IsNot Nothing Then

                        ReportStream = PrintTemplateInfo.Report

                    End If

                    If Not String.IsNullOrWhiteSpace(ReportStream) Then

                        ' The layout string is written into an in-memory stream so
                        ' XtraReport.FromStream can load it. Flush is needed because StreamWriter
                        ' buffers, and without it the bytes would not yet be in BaseStream.
                        Using writer = New StreamWriter(New MemoryStream())

                            writer.Write(ReportStream)
                            writer.Flush()

                            Dim Report = DevExpress.XtraReports.UI.XtraReport.FromStream(writer.BaseStream, True)
                            ' A cancelled comprobante gets a watermark; for any other comprobante
                            ' the watermark text is set to empty.
                            Report.Watermark.Text = CStr(IIf(ComprobanteInfo.IsCancelled, "COMPROBANTE CANCELADO", String.Empty))
                            Report.XmlDataPath = Integrator

                            ' ShowPreview is non-modal here, unlike ShowPreviewDialog in the
                            ' fallback branch.
                            Report.ShowPreview()

                        End Using

                    Else

                        Dim Report As New XtraReportFactura With {
                            .XmlDataPath = Integrator
                        }

                        Report.ShowPreviewDialog()

                    End If

                Else
                    ' Reached when the data source is Nothing or has no tables.
                    MessageBox.Show("No se puede mostrar la vista previa")

                End If

            End If

        Catch ex As Exception
            ' Only the bare exception message is shown, without the prefix the other overloads
            ' use.
            MessageBox.Show(If(ex.Message, String.Empty))

        End Try

    End Sub

    ''' <summary>
    ''' Uses the comprobante's own data source, which needs no series, and always renders with
    ''' XtraReportFactura.
    ''' </summary>
    Public Shared Sub ShowPreviewComprobanteEx(ComprobanteInfo As CLS_ComprobanteInfo)

        Dim Integrator = gSystemConfig.TempDirectory & "_Integrator.xml"
        Dim DstTemp = gSystemConfig.TempDirectory
        Dim DS As DataSet

        Try
            If ComprobanteInfo IsNot Nothing Then

                DS = New BAL.CLS_ComprobanteBAL().GetComprobanteDataSource(ComprobanteInfo)

                If DS IsNot Nothing AndAlso DS.Tables.Count > 0 Then

                    ' The XML must be written before the report is created, because the report
                    ' reads its data from this path. The file is overwritten on each call.
                    DS.WriteXml(Integrator)
                    Dim ReporteR As New XtraReportFactura With {
                        .XmlDataPath = Integrator
                    }
                    ReporteR.ShowPreview()

                Else
                    MessageBox.Show("No se puede mostrar la vista previa")

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub

#End Region

#Region "Reportes del lado del servidor"

    ''' <summary>
    ''' Performs the same series lookup and BookId check as the single-argument ShowPreviewReportEx,
    ''' but continues on the form-hosted path.
    ''' </summary>
    Public Shared Sub ShowPreviewReport(ComprobanteInfo As CLS_ComprobanteInfo)

        Try
            If ComprobanteInfo IsNot Nothing Then

                Dim SerieInfo = New BAL.CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)

                If SerieInfo IsNot Nothing AndAlso SerieInfo.BookId > 0 Then

                    ShowPreviewReport(ComprobanteInfo, SerieInfo)

                Else

                    Throw New Exception("No se encuentra la serie para emitir el comprobante!")

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))

        End Try

    End Sub
    ''' <summary>
    ''' Passing Nothing for the template makes the full overload take the report file name from the
    ''' comprobante's BAL; IdPAG stays 0.
    ''' </summary>
    Public Shared Sub ShowPreviewReport(ComprobanteInfo As CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo)
        Try
            If ComprobanteInfo IsNot Nothing Then
                ShowPreviewReport(ComprobanteInfo, SerieInfo, Nothing)

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))

        End Try
    End Sub

    ''' <summary>
    ''' Muestra la vista previa del documento impreso
    ''' </summary>
    Public Shared Sub ShowPreviewReport(ComprobanteInfo As CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo, PrintTemplateInfo As CLS_PrintTemplateInfo, Optional IdPAG As Int32 = 0)
        ' The report path is the temp directory plus the published file name from
        ' LookForRPTPublished. That name comes from the template when one is given, otherwise from
        ' the comprobante. The data set, comprobante, path and IdPAG are handed to the xFER110012
        ' form, which is shown maximized and modally and disposed by Using once closed.
        Dim DS As DataSet
        Dim BAL As BAL.CLS_ComprobanteBAL
        Dim RPTFullPath As String

        Try
            If ComprobanteInfo IsNot Nothing Then

                BAL = New BAL.CLS_ComprobanteBAL
                DS = BAL.GetReportDataSource(ComprobanteInfo, SerieInfo)

                If DS IsNot Nothing AndAlso DS.Tables.Count > 0 Then

                    If PrintTemplateInfo IsNot Nothing Then
                        RPTFullPath = gSystemConfig.TempDirectory & New CLS_PrintTemplateBAL().LookForRPTPublished(PrintTemplateInfo)

                    Else
                        RPTFullPath = gSystemConfig.TempDirectory & BAL.LookForRPTPublished(ComprobanteInfo)

                    End If

                    ' The temp directory is created if missing before the form receives the path
                    ' built on it.
                    If Not IO.Directory.Exists(gSystemConfig.TempDirectory) Then
                        IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)

                    End If

                    Using Report As New xFER110012

                        Report.ReportSource = DS
                        Report.ComprobanteInfo = ComprobanteInfo
                        Report.RPTPath = RPTFullPath
                        Report.WindowState = FormWindowState.Maximized
                        Report.IdPAG = IdPAG

                        Report.ShowDialog()

                    End Using

                Else
                    MessageBox.Show("No se puede mostrar la vista previa")

                End If


            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del comprobante, debido al siguiente error: {0}", ex.Message))

        End Try
    End Sub
#End Region
#Region "eFacturas"
    ''' <summary>
    ''' Opens the xFEC500010 form modally, without a Try around it.
    ''' </summary>
    Public Shared Sub ShowPreFacturas()
        Dim form As New xFEC500010
        form.ShowDialog()

    End Sub
#End Region

#Region "CBB"
    ''' <summary>
    ''' Opens the CBB attachment stored in the "PDFFile" field of the "Comprobantes" book for this
    ''' comprobante. Nothing happens when Id is not positive or no file name is stored. A Nothing
    ''' comprobante raises an error on Id, which the outer catch reports.
    ''' </summary>
    Public Shared Sub ShowPreviewCBB(ComprobanteInfo As CLS_ComprobanteInfo)
        Dim IdComprobante As Int32
        Try
            If ComprobanteInfo.Id > 0 Then

                IdComprobante = ComprobanteInfo.Id

                If IdComprobante > 0 Then

                    Dim Book = New CLS_Book
                    Dim FileBAL = New CLS_FileFieldAttachmentBAL
                    ' The name is checked before any bytes are fetched, so no data is read when
                    ' there is no attachment.
                    Dim FileName = FileBAL.GetFileName(Book.GetId("Comprobantes"), "PDFFile", IdComprobante, "CBB")

                    If Not String.IsNullOrWhiteSpace(FileName) Then

                        Dim tempDir = Application.StartupPath & "\EVRATOR\FACTURAS\"

                        Dim DI As New IO.DirectoryInfo(tempDir)

                        If Not DI.Exists Then
                            DI.Create()

                        End If

                        ' The timestamp prefix keeps copies apart across calls: a stored name N
                        ' becomes EVRATOR\FACTURAS\ followed by the yyyy-MM-dd_HH_mm_ss_ stamp and
                        ' then N. Two calls within the same second use the same name.
                        Dim tempDirName = Format(Now, "yyyy-MM-dd_HH_mm_ss_")
                        Dim tempFileName = tempDir & tempDirName & FileName

                        ' The inner catch reports write and launch failures with the raw message,
                        ' without the outer prefix.
                        Try
                            Dim fileInfo = FileBAL.GetFileData(Book.GetId("Comprobantes"), "PDFFile", IdComprobante, "CBB")

                            If Not fileInfo Is Nothing Then
                                CLS_FileAccess.WriteFile(tempFileName, fileInfo)

                                ' Starting a process on a document path relies on shell execution
                                ' to open the file in the viewer associated with its extension.
                                Dim processInfo As New ProcessStartInfo(tempFileName)

                                processInfo.WorkingDirectory = tempDir
                                Dim processPDF As New Process With {
                                    .StartInfo = processInfo
                                }
                                processPDF.Start()

                            End If

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)

                        End Try

                    End If

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del PDF, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub

    ''' <summary>
    ''' Opens the stored PDF for either the comprobante (Comprobante = True: ComprobanteBookId and
    ''' Id) or its operation (OperationBookId and OperationId). Both Id and OperationBookId must be
    ''' positive in either mode. Only in comprobante mode, and only when no PDF is stored, is one
    ''' generated: it is exported to the temp directory, optionally uploaded, and then looked up
    ''' again.
    ''' </summary>
    Public Shared Sub ShowPreviewPDF(ComprobanteInfo As CLS_ComprobanteInfo, Optional Comprobante As Boolean = False)
        Dim RPT As ReportDocument
        Dim FileName As String
        Dim FileBAL As CLS_FileFieldAttachmentBAL
        Dim rptpath As String
        Dim BAL As BAL.CLS_ComprobanteBAL
        Dim printInfo As CLS_PrintTemplateInfo
        Dim SerieInfo As CLS_SerieInfo
        Dim DS As DataSet

        Try
            If ComprobanteInfo.Id > 0 AndAlso ComprobanteInfo.OperationBookId > 0 Then

                Dim Book = New CoreFoundation.eBook.BusinessLayer.CLS_Book
                FileBAL = New CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL

                If Comprobante Then
                    FileName = FileBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "PDF")

                Else
                    FileName = FileBAL.GetFileName(ComprobanteInfo.OperationBookId, "PDFFile", ComprobanteInfo.OperationId, "PDF")

                End If

                ' And evaluates both sides; generation runs only when comprobante mode is on and
                ' the lookup found no name.
                If Comprobante And String.IsNullOrWhiteSpace(FileName) Then

                    BAL = New BAL.CLS_ComprobanteBAL()
                    BAL.ConnectionString = SystemConnectionString
                    ' The print rule decides where the report file comes from: the template's
                    ' published file when a rule exists, otherwise the comprobante's.
                    printInfo = BAL.GetComprobantePrintRule(ComprobanteInfo)
                    Dim GeneralConfig = New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration().GetConfig()

                    RPT = New ReportDocument
                    DS = Nothing

                    Dim reportFilePath = String.Empty


                    SerieInfo = New BAL.CLS_SerieBAL With {
                        .ConnectionString = SystemConnectionString
                    }.GetSeriesBySerie(ComprobanteInfo.FolioSeries)

                    DS = BAL.GetReportDataSource(ComprobanteInfo, SerieInfo)

                    If printInfo IsNot Nothing Then

                        Dim BALPrint As CLS_PrintTemplateBAL

                        BALPrint = New CLS_PrintTemplateBAL
                        reportFilePath = gSystemConfig.TempDirectory & BALPrint.LookForRPTPublished(printInfo)
                    Else

                        reportFilePath = gSystemConfig.TempDirectory & BAL.LookForRPTPublished(ComprobanteInfo)

                    End If

                    ' Order matters: the layout is loaded first, then the data source and QR code
                    ' parameters are applied to it.
                    RPT.Load(reportFilePath)
                    RPT.SetDataSource(DS)
                    BAL.LoadQRCodeParameters(RPT, ComprobanteInfo)

                    ' {2} appears twice, so the name is serie, folio, stamp, folio. For example,
                    ' serie " A " and folio 15 give TempDirectory & "A_15_" & stamp & "15.pdf",
                    ' with the stamp ending in an underscore.
                    rptpath = String.Format("{0}{1}_{2}_{3}{2}.pdf", gSystemConfig.TempDirectory, SerieInfo.Serie.Trim, ComprobanteInfo.FolioNumber, Format(Now, "yyyy-MM-dd_HH_mm_ss_"))


                    Dim DFR = New CrystalDecisions.Shared.DiskFileDestinationOptions
                    DFR.DiskFileName = String.Format("{0}", rptpath)
                    ' The format type is assigned twice; the PortableDocFormat value set last is
                    ' the one in effect when Export runs.
                    RPT.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    RPT.ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.WordForWindows

                    RPT.ExportOptions.ExportFormatOptions = New PdfRtfWordFormatOptions()
                    RPT.ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                    RPT.ExportOptions.DestinationOptions = DFR
                    RPT.Export()

                    ' Uploads only when the general configuration enables SavePDFInDB and the
                    ' comprobante has no PDFFile yet. The upload is also skipped unless the
                    ' exported file exists on disk.
                    If (New BAL.CLS_GeneralConfigBAL().LoadGeneralConfiguracion().SavePDFInDB And ComprobanteInfo.PDFFile.Trim() = String.Empty) Then
                        ComprobanteInfo.PDFFile = String.Format("{0}", rptpath)

                        If Not String.IsNullOrEmpty(ComprobanteInfo.PDFFile) AndAlso IO.File.Exists(ComprobanteInfo.PDFFile) Then
                            Dim FileBook = New CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL With {
                                     .ConnectionString = SystemConnectionString
                             }
                            FileBook.UploadFile(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "PDF", gUsuario.Iniciales, ComprobanteInfo.PDFFile)

                        End If

                    End If


                    ' PDFFile is set to the exported path whether or not it was uploaded, before
                    ' SetStatusEnvio receives the comprobante.
                    ComprobanteInfo.PDFFile = String.Format("{0}", rptpath)
                    BAL.SetStatusEnvio(ComprobanteInfo)
                    DFR = Nothing

                    ' Looking the name up again lets the download below use an attachment stored
                    ' during generation; when no name is found, nothing is opened.
                    If Comprobante Then
                        FileName = FileBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "PDF")

                    Else
                        FileName = FileBAL.GetFileName(ComprobanteInfo.OperationBookId, "PDFFile", ComprobanteInfo.OperationId, "PDF")

                    End If

                End If

                ' Download step shared by both modes: the stored bytes are copied to a timestamped
                ' file under the application folder and opened, as in ShowPreviewCBB.
                If Not String.IsNullOrWhiteSpace(FileName) Then

                    Dim tempDir = Application.StartupPath & "\EVRATOR\FACTURAS\"

                    Dim DI As New IO.DirectoryInfo(tempDir)

                    If Not DI.Exists Then
                        DI.Create()

                    End If

                    Dim tempDirName = Format(Now, "yyyy-MM-dd_HH_mm_ss_")
                    rptpath = tempDir & tempDirName & FileName

                    Try
                        Dim fileInfo As Byte()

                        If Comprobante Then
                            fileInfo = FileBAL.GetFileData(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "PDF")

                        Else
                            fileInfo = FileBAL.GetFileData(ComprobanteInfo.OperationBookId, "PDFFile", ComprobanteInfo.OperationId, "PDF")

                        End If

                        If Not fileInfo Is Nothing Then
                            CLS_FileAccess.WriteFile(rptpath, fileInfo)

                            Dim processInfo As New ProcessStartInfo(rptpath)

                            processInfo.WorkingDirectory = tempDir
                            Dim processPDF As New Process With {
                                .StartInfo = processInfo
                            }
                            processPDF.Start()

                        End If

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)

                    End Try

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del PDF, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same lookup, download and open flow as the end of ShowPreviewPDF, but for the
    ''' "StackPDF" attachment kind. It generates nothing when no file is stored.
    ''' </summary>
    Public Shared Sub ShowPreviewPDF2(ComprobanteInfo As CLS_ComprobanteInfo, Optional Comprobante As Boolean = False)

        Dim FileName As String
        Dim FileBAL As CLS_FileFieldAttachmentBAL
        Dim rptpath As String
        Dim tempDir As String


        Try
            ' Requires a positive Id and OperationBookId even when reading from the comprobante's
            ' own book.
            If ComprobanteInfo.Id > 0 AndAlso ComprobanteInfo.OperationBookId > 0 Then

                Dim Book = New CoreFoundation.eBook.BusinessLayer.CLS_Book
                FileBAL = New CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL

                If Comprobante Then
                    FileName = FileBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "StackPDF")

                Else
                    FileName = FileBAL.GetFileName(ComprobanteInfo.OperationBookId, "PDFFile", ComprobanteInfo.OperationId, "StackPDF")

                End If

                If Not String.IsNullOrWhiteSpace(FileName) Then

                    tempDir = Application.StartupPath & "\EVRATOR\FACTURAS\"

                    Dim DI As New IO.DirectoryInfo(tempDir)

                    If Not DI.Exists Then
                        DI.Create()

                    End If

                    Dim tempDirName = Format(Now, "yyyy-MM-dd_HH_mm_ss_")
                    rptpath = tempDir & tempDirName & FileName

                    Try
                        Dim fileInfo As Byte()

                        If Comprobante Then
                            fileInfo = FileBAL.GetFileData(ComprobanteInfo.ComprobanteBookId, "PDFFile", ComprobanteInfo.Id, "StackPDF")

                        Else
                            fileInfo = FileBAL.GetFileData(ComprobanteInfo.OperationBookId, "PDFFile", ComprobanteInfo.OperationId, "StackPDF")

                        End If

                        ' A Nothing result skips writing and opening without any message.
                        If Not fileInfo Is Nothing Then
                            CLS_FileAccess.WriteFile(rptpath, fileInfo)
                            Dim processInfo As New ProcessStartInfo(rptpath) With {
                                .WorkingDirectory = tempDir
                            }
                            Dim processPDF As New Process With {
                                .StartInfo = processInfo
                            }
                            processPDF.Start()

                        End If

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)

                    End Try

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No se mostrar la vista previa del archivo StackPDF, debido al siguiente error: {0}", ex.Message))

        End Try

    End Sub

#End Region

End Class
