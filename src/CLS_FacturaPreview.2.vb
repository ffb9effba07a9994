Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.PresentationLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports DevExpress.XtraReports.UI

''' <summary>
''' Has only Shared methods and no fields, so calls share no in-memory state; what they do share are
''' files such as Factura.xml in gSystemConfig.TempDirectory, which ShowPreviewComprobanteEx
''' rewrites on every call.
''' </summary>
Public Class CLS_FacturaPreview

#Region "Methods"

    Public Shared Sub ShowPreviewSelector(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, Optional idPAG As Integer = 0)
        Try
            Dim PrintTemplateBAL As New BusinessLayer.CLS_ComprobanteBAL
            ' The print rule is looked up first because it overrides the type's ReportType, and it
            ' is passed on so the chosen overload uses the template's report rather than the
            ' type's.
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo = PrintTemplateBAL.GetComprobantePrintRule(ComprobanteInfo)
            Dim SerieBAL As New BusinessLayer.CLS_SerieBAL
            ' Looked up by FolioSeries; a Nothing result is passed on unchanged, with none of the
            ' BookId check the single-argument overloads make.
            Dim SerieInfo As CLS_SerieInfo = SerieBAL.GetSeriesBySerie(ComprobanteInfo.FolioSeries)
            Dim TipoBaL As New CLS_TipoComprobanteBAL
            Dim TipoInfo As BusinessLayer.CLS_TipoComprobanteInfo = TipoBaL.GetTipoComprobante(ComprobanteInfo.OperationType)
            Dim ReportType As String = String.Empty
            If Not TipoInfo Is Nothing Then ReportType = TipoInfo.ReportType
            If Not PrintTemplateInfo Is Nothing Then ReportType = PrintTemplateInfo.ReportType
            If String.Compare(ReportType, "V3.3.0.23", True) = 0 Then
                'Obtiene la plantilla para imprimir según el tipo de facturas
                CLS_FacturaPreview.ShowPreviewReport(ComprobanteInfo, SerieInfo, PrintTemplateInfo, idPAG)
            Else
                CLS_FacturaPreview.ShowPreviewReportEx(ComprobanteInfo, SerieInfo, PrintTemplateInfo)
            End If
        Catch ex As Exception
            ' In practice this mostly catches lookup failures, since both called overloads catch
            ' their own exceptions and show their own messages.
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Preview for an operation: GetFakeComprobante builds a comprobante from the OperacionInfo,
    ''' and the caller supplies the serie and type instead of having them looked up. Routing and
    ''' precedence match the other overload, with IdPAG left at 0.
    ''' </summary>
    Public Shared Sub ShowPreviewSelector(ByVal OperacionInfo As CLS_OperacionInfo, SerieInfo As CLS_SerieInfo, TipoInfo As BusinessLayer.CLS_TipoComprobanteInfo)
        Try
            Dim OperacionBAL As New CLS_OperacionBAL
            ' The built comprobante is also what the print rule is matched against, so template
            ' selection follows the operation's data.
            Dim ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo = OperacionBAL.GetFakeComprobante(OperacionInfo, Nothing)
            Dim PrintTemplateBAL As New BusinessLayer.CLS_ComprobanteBAL
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo = PrintTemplateBAL.GetComprobantePrintRule(ComprobanteInfo)
            Dim ReportType As String = String.Empty
            If Not TipoInfo Is Nothing Then ReportType = TipoInfo.ReportType
            If Not PrintTemplateInfo Is Nothing Then ReportType = PrintTemplateInfo.ReportType
            'Obtiene la plantilla para imprimir según el tipo de facturas
            If String.Compare(ReportType, "V3.3.0.23", True) = 0 Then
                CLS_FacturaPreview.ShowPreviewReport(ComprobanteInfo, SerieInfo, PrintTemplateInfo)
            Else
                CLS_FacturaPreview.ShowPreviewReportEx(ComprobanteInfo, SerieInfo, PrintTemplateInfo)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try
    End Sub

#Region " NUEVA PRESENTACION DEL COMPROBANTE "

    ''' <summary>Obtiene el serieinfo [SerieInfo] a partir del comprobanteinfo [ComprobanteInfo] y redirecciona a la presentacion del comprobante por sus parametros</summary>
    ''' <param name="ComprobanteInfo"></param>
    ''' <remarks>Creada: 20081110</remarks>
    Public Shared Sub ShowPreviewReportEx(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo)

        Try

            ' A Nothing comprobante does nothing and shows no message. A serie that is missing or
            ' has a BookId of 0 or less raises an exception, which the Catch below turns into the
            ' support message.
            If Not ComprobanteInfo Is Nothing Then
                Dim SerieBAL As New BusinessLayer.CLS_SerieBAL
                Dim SerieInfo As CLS_SerieInfo = SerieBAL.GetSeriesBySerie(ComprobanteInfo.FolioSeries)
                'BookId y SerieId: Condicionar diferente a vacio
                If Not SerieInfo Is Nothing AndAlso SerieInfo.BookId > 0 Then
                    ' Goes through the two-argument overload, which adds a Nothing template, so
                    ' the layout comes from the comprobante type alone.
                    CLS_FacturaPreview.ShowPreviewReportEx(ComprobanteInfo, SerieInfo)
                Else
                    Throw New Exception("No fue encontrada la Serie del Comprobante Fiscal para su presentación.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>Despliega el comprobante al objeto de visualizacion de reportes(AppFRDAD) a traves de su serie</summary>
    ''' <param name="ComprobanteInfo"></param>
    ''' <param name="SerieInfo"></param>
    ''' <remarks>Creada: 20081110</remarks>
    Public Shared Sub ShowPreviewReportEx(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo)
        Try
            ' No check is made on SerieInfo here; a non-Nothing comprobante is forwarded with a
            ' Nothing template, so XTRPath falls back to the type's Report value.
            If Not ComprobanteInfo Is Nothing Then
                CLS_FacturaPreview.ShowPreviewReportEx(ComprobanteInfo, SerieInfo, Nothing)
            Else
                Throw New Exception("No fue encontrada la Serie del Comprobante Fiscal para su presentación.")
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Chooses between a layout held as text and the built-in XtraReportFactura. The type's Report
    ''' value is replaced by the template's when a template is given. A non-blank result is loaded
    ''' as the layout and shown with ShowPreview; a blank one falls back to the built-in report
    ''' shown with ShowPreviewDialog. Both read their data through XmlDataPath, which points at
    ''' Factura.xml in the temp directory.
    ''' </summary>
    Public Shared Sub ShowPreviewReportEx(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, SerieInfo As CLS_SerieInfo, PrintTemplateInfo As CLS_PrintTemplateInfo)
        Dim xmlFile As String = MOD_General.gSystemConfig.TempDirectory & "\Factura.xml"
        Dim XTRPath As String
        Dim CompTemp As String = MOD_General.gSystemConfig.TempDirectory
        Try
            If Not ComprobanteInfo Is Nothing Then

                Dim TipoInfo As BusinessLayer.CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(ComprobanteInfo.OperationType)
                ' If the DataSet is Nothing or has no tables, the no-data message is shown instead
                ' of a preview.
                Dim ComprobanteDS As DataSet = New BusinessLayer.CLS_ComprobanteBAL().GetReportDataSource(ComprobanteInfo, SerieInfo)
                If Not ComprobanteDS Is Nothing AndAlso ComprobanteDS.Tables.Count > 0 Then

                    XTRPath = String.Empty
                    If Not TipoInfo Is Nothing Then XTRPath = TipoInfo.Report
                    If Not PrintTemplateInfo Is Nothing Then XTRPath = PrintTemplateInfo.Report

                    If Not String.IsNullOrWhiteSpace(XTRPath) Then
                        ' XTRPath is used as layout content, not as a file path: the StreamWriter
                        ' writes the text into an in-memory stream, and that stream is handed to
                        ' XtraReport.FromStream. The Using block disposes the writer and stream
                        ' when the block ends.
                        Using sw = New StreamWriter(New MemoryStream)
                            sw.Write(XTRPath)
                            sw.Flush()
                            Dim x As XtraReport = XtraReport.FromStream(sw.BaseStream, True)
                            ' A cancelled comprobante gets the watermark text CANCELADO; any other
                            ' gets an empty watermark text.
                            CType(x.Watermark, DevExpress.XtraPrinting.Drawing.PageWatermark).Text = CStr(IIf(ComprobanteInfo.IsCancelled, "CANCELADO", String.Empty))
                            x.XmlDataPath = xmlFile
                            XtraReportPreviewExtensions.ShowPreview(x)
                        End Using
                    Else
                        ' The built-in report is used whenever neither the type nor the template
                        ' supplies a non-blank layout.
                        Dim Reporte = New XtraReportFactura()
                        Reporte.XmlDataPath = xmlFile
                        XtraReportPreviewExtensions.ShowPreviewDialog(Reporte)
                    End If
                Else
                    MessageBox.Show("No se encontraron datos para presentar.")
                End If

            End If

        Catch ex As Exception
            ' This overload reports only the raw exception message, without the support wording
            ' used by the other methods.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the built-in XtraReportFactura for a comprobante. The DataSet from
    ''' GetComprobanteDataSource is written as XML to Factura.xml in the temp directory, and the
    ''' report reads that file back through XmlDataPath, so the write must happen before the preview
    ''' is shown. ShowPreviewReportEx points at the same file name.
    ''' </summary>
    Public Shared Sub ShowPreviewComprobanteEx(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo)
        Dim xmlFile As String = MOD_General.gSystemConfig.TempDirectory & "\Factura.xml"
        Dim CompTemp As String = MOD_General.gSystemConfig.TempDirectory
        Try
            If Not ComprobanteInfo Is Nothing Then
                Dim ComprobanteDS As DataSet = New BusinessLayer.CLS_ComprobanteBAL().GetComprobanteDataSource(ComprobanteInfo)
                If Not ComprobanteDS Is Nothing AndAlso ComprobanteDS.Tables.Count > 0 Then
                    ' WriteXml puts the data on disk; the report binds by file path, not to the
                    ' DataSet object.
                    ComprobanteDS.WriteXml(xmlFile)
                    Dim Reporte = New XtraReportFactura()
                    Reporte.XmlDataPath = xmlFile
                    XtraReportPreviewExtensions.ShowPreview(Reporte)
                Else
                    MessageBox.Show("No se encontraron datos para presentar.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try
    End Sub

#End Region

#Region " ANTIGUA PRESENTACION DEL COMPROBANTE "

    ''' <summary>Obtiene la serie del comprobante y muestra su presentacion</summary>
    ''' <param name="ComprobanteInfo">Objeto de factura</param> 
    Public Shared Sub ShowPreviewReport(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo)

        Try
            ' Same serie lookup and BookId check as the single-argument ShowPreviewReportEx, but
            ' failures show only the raw message.
            If Not ComprobanteInfo Is Nothing Then
                Dim SerieBAL As New BusinessLayer.CLS_SerieBAL
                Dim SerieInfo As CLS_SerieInfo = SerieBAL.GetSeriesBySerie(ComprobanteInfo.FolioSeries)
                If Not SerieInfo Is Nothing AndAlso SerieInfo.BookId > 0 Then
                    CLS_FacturaPreview.ShowPreviewReport(ComprobanteInfo, SerieInfo)
                Else
                    Throw New Exception("No fue encontrada la Serie del Comprobante Fiscal para su presentación.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>Imprime la factura de la serie especifica usando la serie, las series se encuentran en AppFDB</summary>
    ''' <param name="ComprobanteInfo">Objeto de factura</param> 
    ''' <param name="SerieInfo">Serie donde se va a imprimir el reporte</param> 
    ''' <remarks></remarks>
    ''' <history>20060828</history>
    Public Shared Sub ShowPreviewReport(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, ByVal SerieInfo As CLS_SerieInfo)

        Try
            If Not ComprobanteInfo Is Nothing Then
                ' Forwards with a Nothing template, so the RPT name comes from
                ' ComprobanteBAL.LookForRPTPublished; no serie check is made at this level.
                CLS_FacturaPreview.ShowPreviewReport(ComprobanteInfo, SerieInfo, Nothing)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>Imprime la factura de la serie especifica usando la serie, las series se encuentran en AppFDB</summary>
    ''' <param name="ComprobanteInfo">Objeto de factura</param> 
    ''' <param name="SerieInfo">Serie donde se va a imprimir el reporte</param> 
    ''' <param name="PrintTemplateInfo">Template del documento a mostrar</param> 
    ''' <remarks></remarks>
    ''' <history>20060828</history>
    Public Shared Sub ShowPreviewReport(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, ByVal SerieInfo As CLS_SerieInfo, ByVal PrintTemplateInfo As CLS_PrintTemplateInfo, Optional ByVal IdPAG As Integer = 0)

        ' Shows the comprobante in the xFER110012 form. The DataSet comes from GetReportDataSource
        ' with the serie. The RPT name comes from the print template when one is given and from
        ' the comprobante otherwise, and it is appended to gSystemConfig.TempDirectory. IdPAG
        ' reaches the form unchanged.
        Dim RPTPath As String
        Dim ComprobanteDS As DataSet
        Dim ComprobanteBAL As BusinessLayer.CLS_ComprobanteBAL

        'Obtiene el template a usar...
        Try
            If Not ComprobanteInfo Is Nothing Then

                'Obtiene el verdadero DS para mostrar
                ComprobanteBAL = New BusinessLayer.CLS_ComprobanteBAL

                'Obtiene el verdadero DS para mostrar
                ComprobanteDS = ComprobanteBAL.GetReportDataSource(ComprobanteInfo, SerieInfo)

                'Valida que haya información para presentar     
                If Not ComprobanteDS Is Nothing AndAlso ComprobanteDS.Tables.Count > 0 Then
                    'Obtiene la ruta de acceso al archivo a cargar
                    If Not PrintTemplateInfo Is Nothing Then
                        Dim PrintTemplateBAL As New CLS_PrintTemplateBAL()
                        ' The returned name is appended to TempDirectory as is, with no separator
                        ' added here, unlike the Factura.xml path used by the Ex overload, which
                        ' inserts a backslash.
                        RPTPath = gSystemConfig.TempDirectory & PrintTemplateBAL.LookForRPTPublished(PrintTemplateInfo)
                    Else
                        RPTPath = gSystemConfig.TempDirectory & ComprobanteBAL.LookForRPTPublished(ComprobanteInfo)
                    End If

                    'Valida si existe el directorio temporal donde se copiarán los reportes...
                    If Not Directory.Exists(gSystemConfig.TempDirectory) Then
                        Directory.CreateDirectory(gSystemConfig.TempDirectory)
                    End If

                    ' The Using block disposes the form once ShowDialog returns, so every property
                    ' has to be set before the modal call.
                    Using xFER110012Win As New xFER110012()
                        With xFER110012Win
                            .ReportSource = ComprobanteDS
                            .ComprobanteInfo = ComprobanteInfo
                            .RPTPath = RPTPath
                            .WindowState = FormWindowState.Maximized
                            .IdPAG = IdPAG
                            .ShowDialog()
                        End With
                    End Using

                Else
                    MessageBox.Show("No se encontraron datos para presentar.")
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try
    End Sub

    Public Shared Sub ShowPreFacturas()
        ' Opens the xFEC500010 form modally; no data from this class is passed to it.
        Dim Prefactura As New xFEC500010()
        Prefactura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fetches the text attachment stored under CONST_CADENAOK_TXT for the comprobante, in the book
    ''' whose id is resolved from CONST_DICTIONARY_ID. It writes the attachment to the startup TEMP
    ''' folder and starts it. Only an Id above 0 is handled; a Nothing argument fails on the Id read
    ''' and ends in the outer message.
    ''' </summary>
    Public Shared Sub ShowPreviewCBB(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo)
        Try
            If ComprobanteInfo.Id > 0 Then
                Dim ComprobanteId As Integer = ComprobanteInfo.Id
                'Recuperar el archivo del BlobStorage
                If ComprobanteId > 0 Then
                    Dim TempDir As String
                    Dim BookBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
                    Dim FileFieldBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL
                    ' The name is fetched first so that no data is downloaded and no file is
                    ' written when nothing is stored; a blank name ends the method without a
                    ' message.
                    Dim FileName As String = FileFieldBAL.GetFileName(BookBAL.GetId(CONST_DICTIONARY_ID), CONST_FACTURA_ID, ComprobanteId, CONST_CADENAOK_TXT)
                    If Not String.IsNullOrWhiteSpace(FileName) Then
                        TempDir = Application.StartupPath & "\TEMP\"
                        Dim DirInfo As New DirectoryInfo(TempDir)
                        If Not DirInfo.Exists Then DirInfo.Create()
                        Dim fileX As String
                        Dim fdt As String = Format(Now, "yyyyMMdd")
                        ' The path is TEMP\, then the eight-digit yyyyMMdd date, then the stored
                        ' name with no separator, so the same attachment opened twice on one day
                        ' maps to the same file.
                        fileX = TempDir & fdt & FileName
                        ' This inner Try reports download, write and launch errors with the raw
                        ' message, leaving the outer support message for the lookups.
                        Try
                            Dim FileData As Byte()
                            FileData = FileFieldBAL.GetFileData(BookBAL.GetId(CONST_DICTIONARY_ID), CONST_FACTURA_ID, ComprobanteId, CONST_CADENAOK_TXT)
                            If Not FileData Is Nothing Then
                                CLS_FileAccess.WriteFile(fileX, FileData)
                                ' The ProcessStartInfo is built from the file path rather than a
                                ' program, so the file itself is started, with the TEMP folder as
                                ' its working directory.
                                Dim info As New ProcessStartInfo(fileX)
                                info.WorkingDirectory = TempDir
                                Dim processFile As New Process
                                processFile.StartInfo = info
                                processFile.Start()
                            End If

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try

                    End If

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura en PDF. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Shows the PDF of an operation or, with Comprobante set, of a comprobante. The stored name
    ''' under CONST_CADENAOK_PDF is read first. In comprobante mode a blank name triggers generation
    ''' with Crystal Reports, an optional upload and a status update, and then the name is read
    ''' again. Whatever name is then found is downloaded to the startup TEMP folder and opened. In
    ''' operation mode nothing is generated, so an operation without a stored PDF shows nothing.
    ''' </summary>
    Public Shared Sub ShowPreviewPDF(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, Optional ByVal Comprobante As Boolean = False)
        Dim cryRpt As ReportDocument
        Dim ExtensionName As String

        Try
            ' Both Id and OperationBookId must be positive even in comprobante mode, where the
            ' lookups use ComprobanteBookId instead. A Nothing argument fails here and ends in the
            ' outer message.
            If ComprobanteInfo.Id > 0 AndAlso ComprobanteInfo.OperationBookId > 0 Then

                Dim BookBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book

                'Se carga la extension del formato del PDF
                Dim BlobBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL
                ' The attachment key depends on the mode: comprobante mode uses ComprobanteBookId
                ' with Id, and operation mode uses OperationBookId with OperationId. The same pair
                ' is used for every later GetFileName and GetFileData call in this method.
                If Comprobante Then
                    ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF)
                Else 'Operacion
                    ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.OperationBookId, CONST_FACTURA_ID, ComprobanteInfo.OperationId, CONST_CADENAOK_PDF)
                End If
                'Valida Factura Fisica
                If Comprobante And String.IsNullOrWhiteSpace(ExtensionName) Then
                    'Generación del PDF
                    'Obtiene el template a usar...
                    Dim ComprobanteBal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL With {.ConnectionString = PROCNASA.GLOBAL.CONFIG.SystemConnectionString}
                    ' In the generation path, the print rule, serie and DataSet come through BAL
                    ' objects given the system connection string explicitly. As in
                    ' ShowPreviewReport, the template's published RPT takes precedence over the
                    ' comprobante's.
                    Dim PrintTemplateInfo As CLS_PrintTemplateInfo = ComprobanteBal.GetComprobantePrintRule(ComprobanteInfo)
                    Dim ClientConfigurationBAL As CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration
                    'Load Client Configuration
                    ClientConfigurationBAL = New LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration()
                    ClientConfigurationBAL.GetConfig()
                    cryRpt = New ReportDocument()
                    Dim ComprobanteDS As DataSet = Nothing
                    Dim PDFPath As String = String.Empty
                    Dim SerieBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL() With {.ConnectionString = PROCNASA.GLOBAL.CONFIG.SystemConnectionString}
                    Dim SerieInfo As CLS_SerieInfo = SerieBAL.GetSeriesBySerie(ComprobanteInfo.FolioSeries)
                    ComprobanteDS = ComprobanteBal.GetReportDataSource(ComprobanteInfo, SerieInfo)

                    Dim RPTPath As String
                    If Not PrintTemplateInfo Is Nothing Then
                        Dim PrintTemplateBAL As New CLS_PrintTemplateBAL()
                        RPTPath = gSystemConfig.TempDirectory & PrintTemplateBAL.LookForRPTPublished(PrintTemplateInfo)
                    Else
                        RPTPath = gSystemConfig.TempDirectory & ComprobanteBal.LookForRPTPublished(ComprobanteInfo)
                    End If

                    ' The report document is loaded before SetDataSource and LoadQRCodeParameters,
                    ' since both of those act on the loaded document.
                    cryRpt.Load(RPTPath)
                    cryRpt.SetDataSource(ComprobanteDS)
                    'Metodo para asignar las propiedades del Codigo QR
                    ComprobanteBal.LoadQRCodeParameters(cryRpt, ComprobanteInfo)

                    ' Example: serie " A " and FolioNumber 15 give the temp directory followed by
                    ' A_15_ and the yyyyMMdd date plus .pdf. The serie is trimmed, and
                    ' TempDirectory is joined with no separator added.
                    PDFPath = String.Format("{0}{1}_{2}_{3}.pdf",
                                            gSystemConfig.TempDirectory,
                                            SerieInfo.Serie.Trim(),
                                            ComprobanteInfo.FolioNumber, Format(Now, "yyyyMMdd"))

                    'Pdf path configuration
                    Dim DiskOptions As New CrystalDecisions.[Shared].DiskFileDestinationOptions()

                    ' The disk destination points the export at the path built above, so that path
                    ' is where the PDF file lands.
                    DiskOptions.DiskFileName = String.Format("{0}", PDFPath)

                    'Formato de impresion del reporte
                    cryRpt.ExportOptions.ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile

                    cryRpt.ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.WordForWindows
                    cryRpt.ExportOptions.ExportFormatOptions = New CrystalDecisions.[Shared].PdfRtfWordFormatOptions()
                    cryRpt.ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    ' Export writes to DiskFileName with the format type assigned last before the
                    ' call.
                    cryRpt.ExportOptions.DestinationOptions = DiskOptions
                    'Exporting the report.... 
                    cryRpt.Export()


                    ' The upload happens only when the general configuration's SavePDFInDB is on
                    ' and the comprobante has no PDFFile yet, and only if the exported file
                    ' actually exists on disk.
                    Dim f2db As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    'Se verifica si se activa la opcion de guardar el comprobante PDF
                    If f2db.LoadGeneralConfiguracion.SavePDFInDB And ComprobanteInfo.PDFFile.Trim = String.Empty Then
                        'Actualiza el Objeto con la Ruta del PDF
                        ComprobanteInfo.PDFFile = String.Format("{0}", PDFPath)
                        If Not String.IsNullOrEmpty(ComprobanteInfo.PDFFile) AndAlso System.IO.File.Exists(ComprobanteInfo.PDFFile) Then
                            ' The upload uses the same comprobante key that the re-read below
                            ' queries, and it records the current user's initials.
                            Dim BlobFileAttachBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL With {.ConnectionString = PROCNASA.GLOBAL.CONFIG.SystemConnectionString}
                            BlobFileAttachBAL.UploadFile(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF,
                                                         PROCNASA.GLOBAL.gUsuario.Iniciales, ComprobanteInfo.PDFFile)
                        End If
                    End If

                    'Actualiza con el PDF del Comprobante
                    ComprobanteInfo.PDFFile = String.Format("{0}", PDFPath)
                    'Actualiza la factura con el estado de envio
                    ComprobanteBal.SetStatusEnvio(ComprobanteInfo)

                    'Can Regain access to disk options properties after export
                    'and modify them for subsequent exports 
                    DiskOptions = Nothing

                    ' The name is read again after generation. It is non-blank only if an upload
                    ' stored the file, so a PDF that was exported but not saved to the store is
                    ' not opened by the code below.
                    If Comprobante Then
                        ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF)
                    Else 'Operacion
                        ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.OperationBookId, CONST_FACTURA_ID, ComprobanteInfo.OperationId, CONST_CADENAOK_PDF)
                    End If
                End If

                ' Downloads the stored PDF to the startup TEMP folder and starts it. A blank name
                ' means nothing is stored, and the method ends without a message.
                If Not String.IsNullOrWhiteSpace(ExtensionName) Then

                    Dim TempDir As String = Application.StartupPath & "\TEMP\"
                    Dim DirInfo As New DirectoryInfo(TempDir)
                    If Not DirInfo.Exists Then DirInfo.Create()

                    'Se crea un archivo temporal para desplegarlo en una ventana 
                    Dim PDFData As Byte() 'Los datos del PDF almacenado en BLDB, en TC_FileFieldData
                    Dim fdt As String = Format(Now, "yyyyMMdd")
                    ' Example: a stored name F.pdf gives TEMP\ followed by the eight-digit date
                    ' and F.pdf, so reopening on the same day reuses the same path.
                    Dim fileX As String = TempDir & fdt & ExtensionName

                    ' This inner Try reports download, write and launch failures with the raw
                    ' message; lookup and generation errors fall to the outer support message.
                    Try
                        'Si la extension del blob tiene alguna extension, buscala en TC_FileFieldData
                        If Comprobante Then
                            PDFData = BlobBAL.GetFileData(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF)
                        Else
                            PDFData = BlobBAL.GetFileData(ComprobanteInfo.OperationBookId, CONST_FACTURA_ID, ComprobanteInfo.OperationId, CONST_CADENAOK_PDF)
                        End If

                        If Not PDFData Is Nothing Then
                            CLS_FileAccess.WriteFile(fileX, PDFData)
                            Dim info As New ProcessStartInfo(fileX)
                            info.WorkingDirectory = TempDir
                            Dim processFile As New Process
                            processFile.StartInfo = info
                            processFile.Start()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura en PDF. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Does the viewing half of ShowPreviewPDF for the file kind CONST_CADENAOK_PDF2: same guard,
    ''' same mode-dependent key, same TEMP naming and launch. Nothing is generated when the stored
    ''' name is blank, in either mode.
    ''' </summary>
    Public Shared Sub ShowPreviewPDF2(ByVal ComprobanteInfo As BusinessLayer.CLS_ComprobanteInfo, Optional ByVal Comprobante As Boolean = False)

        Dim ExtensionName As String

        Try
            ' As in ShowPreviewPDF, both Id and OperationBookId must be positive whichever mode is
            ' chosen.
            If ComprobanteInfo.Id > 0 AndAlso ComprobanteInfo.OperationBookId > 0 Then

                Dim BookBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book

                'Se carga la extension del formato del PDF
                Dim BlobBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_FileFieldAttachmentBAL
                If Comprobante Then
                    ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF2)
                Else 'Operacion
                    ExtensionName = BlobBAL.GetFileName(ComprobanteInfo.OperationBookId, CONST_FACTURA_ID, ComprobanteInfo.OperationId, CONST_CADENAOK_PDF2)
                End If

                If Not String.IsNullOrWhiteSpace(ExtensionName) Then

                    Dim TempDir As String = Application.StartupPath & "\TEMP\"
                    Dim DirInfo As New DirectoryInfo(TempDir)
                    If Not DirInfo.Exists Then DirInfo.Create()

                    'Se crea un archivo temporal para desplegarlo en una ventana 
                    Dim PDFData As Byte() 'Los datos del PDF almacenado en BLDB, en TC_FileFieldData
                    Dim fdt As String = Format(Now, "yyyyMMdd")
                    Dim fileX As String = TempDir & fdt & ExtensionName

                    ' Download, write and launch errors show the raw message here; the name
                    ' lookups above report through the outer support message.
                    Try
                        'Si la extension del blob tiene alguna extension, buscala en TC_FileFieldData
                        If Comprobante Then
                            PDFData = BlobBAL.GetFileData(ComprobanteInfo.ComprobanteBookId, CONST_FACTURA_ID, ComprobanteInfo.Id, CONST_CADENAOK_PDF2)
                        Else
                            PDFData = BlobBAL.GetFileData(ComprobanteInfo.OperationBookId, CONST_FACTURA_ID, ComprobanteInfo.OperationId, CONST_CADENAOK_PDF2)
                        End If

                        If Not PDFData Is Nothing Then
                            CLS_FileAccess.WriteFile(fileX, PDFData)
                            Dim info As New ProcessStartInfo(fileX)
                            info.WorkingDirectory = TempDir
                            Dim processFile As New Process
                            processFile.StartInfo = info
                            processFile.Start()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible hacer el despliegue de la factura en PDF. Comuniquese con soporte técnico. {0}", ex.Message))
        End Try

    End Sub

#End Region

#End Region

End Class
