' Drives the payment-complement actions of a Windows Forms screen: viewing stored XML and print
' previews, exporting PDF, XML and Excel files, emailing, stamping, deleting, cancelling, and
' sending records to the database of the project named by IdGuardataProject. Most public methods
' take one id, or several ids joined by the separator gc00012, parse them, then loop over calls to
' the payment business layer CLS_RecepcionPagosBAL and the comprobante layer CLS_ComprobanteBAL,
' reporting results in message boxes. Overloads without FechaAlta look up the payment first and
' reach its comprobante through ComprobanteId and ComprobanteBookId. Overloads with FechaAlta look
' up the comprobante by document number and date first, and the RECPAG variants search the
' Facturas book. Only three fields carry data between calls: the auxiliary invoice table built
' during a dated cancellation, and the connection string and project id set by the export methods.
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer
Imports CrystalDecisions.CrystalReports.Engine
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports CrystalDecisions.Shared
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.PrintingEngine
Imports System.IO
Imports LORVAVEX.PROCNASA.SAT2
Imports DevExpress.Utils
Imports eBook = LORVAVEX.MINETRA.CoreFoundation.eBook
Imports Estuder = LORVAVEX.MINETRA.CoreFoundation.Estuder
Imports CHK_Net = LORVAVEX.MINETRA.CoreFoundation.Chk_Net

''' <summary>
''' Each public method creates its own business-layer objects. Apart from the three fields below,
''' nothing done by one method is seen by another.
''' </summary>
Public Class CLS_InvoicesPagos

    ''' <summary>
    ''' Auxiliary table of invoices linked to a payment. createTableAuxPago rebuilds it and
    ''' AddFactAux fills it during the dated CancelarPago, which then hands it to
    ''' GenerarPolizaPagoMulti when the Tradicional accounting process books the cancellation. No
    ''' other method fills it.
    ''' </summary>
    Dim dtFacturasPagos As DataTable

    ''' <summary>
    ''' Connection string to the project database. Each Export2Guardata* call overwrites it from the
    ''' project's Ebook server, user, password and database, so it always reflects the most recent
    ''' export.
    ''' </summary>
    Dim Guardata_ConnectionString As String = String.Empty
    ''' <summary>
    ''' Copied from IdGuardataProject by the Export2Guardata* methods just before the project is
    ''' loaded. It stays zero until one of them runs.
    ''' </summary>
    Dim Guardata_ProjectID As Integer = 0

    ''' <summary>
    ''' Shows the stored XML of one payment in the xFEC750010 dialog. Only a single id is accepted:
    ''' text containing gc00012 gets an informational message and nothing else.
    ''' </summary>
    Public Sub ViewXML(idRet As String)
        If idRet.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc00207, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            Dim drow As DataRow
            Dim ID As Object
            ' Integer.Parse throws on non-numeric text and nothing here catches it, so the
            ' exception reaches the caller. Ids of zero or below fall through without any message.
            ID = Integer.Parse(idRet)
            If ID > 0 Then
                Dim DAO As New Facturak.DataLayer.Complementos.CLS_RecepcionPagosDAO
                Dim Comp As New CLS_ComprobanteInfo
                ' The XML is read from the CFDIXML column of the row returned by
                ' GetXMLByOperationID. ToString turns a DBNull into an empty string, which the
                ' next check treats as nothing to show.
                drow = DAO.GetXMLByOperationID(CInt(ID))
                Comp.CFDXML = drow("CFDIXML").ToString
                If Comp IsNot Nothing AndAlso String.IsNullOrEmpty(Comp.CFDXML) = False Then
                    ' Using disposes the dialog as soon as ShowDialog returns.
                    Using frm As New xFEC750010(Comp)
                        frm.ShowDialog()
                    End Using
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a yes/no confirmation and a folder choice, writes one XML file per id through
    ''' ExportToXML. The result of ExportToXML is not read, so the closing message reports only the
    ''' folder.
    ''' </summary>
    Public Sub Export2XML(idRet As String)
        ' Declining the gc4618 question ends the method without any message.
        If MessageBox.Show(gc4618, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim fldr As New FolderBrowserDialog()

            Dim Index As Integer, j As Integer
            fldr.ShowDialog()
            Dim selFolder As String = fldr.SelectedPath
            Dim ids() As Integer
            ' Id parsing shared in shape by most methods here. Text containing gc00012 is split
            ' and each piece parsed: "12", separator, "15" gives ids = {12, 15}, and a bare "12"
            ' gives {12}. An empty piece, such as one left by a trailing separator, makes
            ' Integer.Parse throw.
            If idRet.Contains(gc00012) Then
                Dim ReportID() As String = idRet.Split(gc00012)
                ' ReDim gives the array exactly one slot per piece, with an upper bound of Length
                ' - 1.
                ReDim ids(ReportID.Length - 1)
                For Index = 0 To ReportID.Length - 1
                    ids(Index) = Integer.Parse(ReportID(Index))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idRet)
            End If
            Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
            Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            ' Each id is exported on its own, with empty strings for the last two arguments. An
            ' exception from any export ends the loop and skips the final message, because this
            ' method has no Try.
            For j = 0 To ids.Length - 1
                bol4.ExportToXML(ids(j), selFolder, String.Empty, String.Empty)
            Next
            MessageBox.Show(gc0000 & selFolder, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Opens the print preview selector for one payment. GetComplementoByNumDoc finds the payment
    ''' by its id, and the payment's ComprobanteId and ComprobanteBookId locate the comprobante.
    ''' </summary>
    Public Sub ViewReport(idPAG As Integer)
        Dim boCompania As New eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
        Dim oCompania As New eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
        Dim Comp As New CLS_ComprobanteInfo
        Dim BolCom As New CLS_ComprobanteBAL
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
        Dim Pago As New Facturak.EntityObjects.Complementos.CLS_Pago
        Dim ids As New ArrayList
        ids.Add(idPAG)

        Pago = bol4.GetComplementoByNumDoc(idPAG)
        Comp = BolCom.GetComprobanteByBookIdNum_Doc(Pago.ComprobanteId, Pago.ComprobanteBookId)
        ' If FaltanValoresEnComprobante reports missing values, the comprobante is saved first
        ' with DateTime.MinValue as the date argument, so the preview reads the completed record.
        If BolCom.FaltanValoresEnComprobante(Comp) Then
            BolCom.Save(Comp, DateTime.MinValue)
        End If
        oCompania = boCompania.GetCompaniaInfo
        ' When the receiver RFC equals the company's own RFC, the in-memory series becomes
        ' gc11020. This runs after the save above, so that save does not store the substituted
        ' series; only the preview uses it.
        If Comp.ReceptorRfc = oCompania.Rfc Then
            Comp.FolioSeries = gc11020
        End If

        ' This overload passes the payment id itself. The dated overload passes the
        ' GetComplementoByNumDocP result in its place.
        CLS_FacturaPreview.ShowPreviewSelector(Comp, idPAG)
    End Sub
    ''' <summary>
    ''' Renders one Crystal Reports PDF per payment id into the chosen folder. For each id it loads
    ''' the payment, then the comprobante, saves the comprobante if values are missing, picks the
    ''' published .rpt, loads it with the payment id as parameter, adds QR parameters, and exports
    ''' to disk. Errors inside the Try are shown per id and the loop moves on.
    ''' </summary>
    Public Sub Export2PDF(idPAG As String)
        If MessageBox.Show(gc0004, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' The initial empty document is replaced by LoadRPT on the first id that reaches it.
            Dim rptHT As ReportDocument = New ReportDocument()
            Dim Index As Integer, j As Integer
            Dim Comp As CLS_ComprobanteInfo
            Dim Rpt As CLS_ComprobanteBAL
            Dim selFolder As String
            Dim diskOpts As DiskFileDestinationOptions = Nothing
            Dim fldr As New FolderBrowserDialog()
            fldr.ShowDialog()
            Dim Template As CLS_PrintTemplateInfo
            Dim CBol As CLS_ComprobanteBAL
            Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim Pago As New Facturak.EntityObjects.Complementos.CLS_Pago
            ' SelectedPath is read after the dialog closes and is used as the output folder for
            ' every id.
            selFolder = fldr.SelectedPath
            Dim ids() As Integer
            Dim file As String
            Dim RPTFile As String, fileName2 As String
            Dim tpcmbnte As CLS_TipoComprobanteInfo
            Dim reportParams As Hashtable
            If idPAG.Contains(gc00012) Then
                Dim ReportID() As String = idPAG.Split(gc00012)
                ReDim ids(ReportID.Length - 1)
                For Index = 0 To ReportID.Length - 1
                    ids(Index) = Integer.Parse(ReportID(Index))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idPAG)
            End If
            Comp = New CLS_ComprobanteInfo
            Rpt = New CLS_ComprobanteBAL
            bol4 = New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Pago = New Facturak.EntityObjects.Complementos.CLS_Pago

            For j = 0 To ids.Length - 1
                Dim ParamList As New ArrayList
                ' The payment lookup, the comprobante lookup and the save all run outside the Try.
                ' An exception in any of them ends the whole export and skips the final message.
                Pago = bol4.GetComplementoByNumDoc(ids(j))
                Comp = Rpt.GetComprobanteByBookIdNum_Doc(Pago.ComprobanteId, Pago.ComprobanteBookId)

                If Rpt.FaltanValoresEnComprobante(Comp) Then
                    Rpt.Save(Comp, DateTime.MinValue)
                End If

                Try

                    ' The print rule takes precedence. file first gets the document type's
                    ' ReportType and is overwritten by the template's ReportType when a template
                    ' exists.
                    Template = Rpt.GetComprobantePrintRule(Comp)
                    ' The series record is loaded by the comprobante's FolioSeries and passed to
                    ' GetReportDataSource below.
                    Dim Serie As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Comp.FolioSeries)
                    tpcmbnte = New CLS_TipoComprobanteBAL().GetTipoComprobante(Comp.OperationType)
                    If tpcmbnte IsNot Nothing Then
                        file = tpcmbnte.ReportType
                    End If
                    If Template IsNot Nothing Then
                        file = Template.ReportType
                    End If
                    CBol = New CLS_ComprobanteBAL
                    CBol.GetReportDataSource(Comp, Serie)        'ESTO ES EL DATASOURCE

                    ' The .rpt path is the system temp directory plus the name from
                    ' LookForRPTPublished. That name comes from the template when a print rule
                    ' exists and from the comprobante otherwise.
                    RPTFile = String.Empty
                    If Template IsNot Nothing Then
                        Dim tplBol As New CLS_PrintTemplateBAL
                        RPTFile = gSystemConfig.TempDirectory & tplBol.LookForRPTPublished(Template)
                    Else
                        RPTFile = gSystemConfig.TempDirectory & CBol.LookForRPTPublished(Comp)
                    End If
                    fileName2 = String.Empty
                    ' At this point missing values only raise message gc00209 and the export
                    ' continues. Any save already happened before the Try.
                    If CBol.FaltanValoresEnComprobante(Comp) Then
                        MessageBox.Show(gc00209)
                    End If
                    reportParams = New Hashtable
                    ' The single report parameter, keyed gc00206, carries the payment id as an
                    ' Integer in this overload. The dated overload passes the payment lookup
                    ' result instead.
                    reportParams.Add(gc00206, ids(j))
                    rptHT = LORVAVEX.MINETRA.WinForms.eBook.CLS_Report.LoadRPT(RPTFile, reportParams)
                    ' QR code parameters are applied to the document just loaded, before export.
                    Rpt.LoadQRCodeParameters(rptHT, Comp)

                    ' When the global gGeneralConfig exists and its FormatOutputName is not blank,
                    ' the name from GetComprobanteOutputFileName is formatted with gc00239.
                    ' Otherwise series and folio are formatted with gc0013. A Nothing
                    ' gGeneralConfig takes the second path, because AndAlso stops before
                    ' FormatOutputName is read.
                    If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.FormatOutputName.Trim() <> String.Empty Then
                        fileName2 = String.Format(gc00239, CBol.GetComprobanteOutputFileName(Comp))
                    Else
                        fileName2 = String.Format(gc0013, Comp.FolioSeries, Comp.FolioNumber)
                    End If
                    diskOpts = New DiskFileDestinationOptions()
                    ' The full path combines the selected folder and the name above through
                    ' gc00141.
                    diskOpts.DiskFileName = String.Format(gc00141, selFolder, fileName2)
                    rptHT.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    ' The format type is set twice, and the later PortableDocFormat assignment is
                    ' the one in effect, so the file is a PDF using the PdfRtfWordFormatOptions
                    ' set in between.
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.WordForWindows
                    rptHT.ExportOptions.ExportFormatOptions = New PdfRtfWordFormatOptions()
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                    rptHT.ExportOptions.DestinationOptions = diskOpts
                    rptHT.Export()
                    ' The options are cleared so the next id builds a fresh
                    ' DiskFileDestinationOptions.
                    diskOpts = Nothing
                Catch ex As Exception
                    MessageBox.Show(String.Format(gc00006, ex.Message))
                End Try
            Next
            ' Shown after the loop whatever each id's outcome, with the folder appended to
            ' gc00208.
            MessageBox.Show(gc00208 & selFolder, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Emails the payment complement for each id after one confirmation and sums the
    ''' EnvioCorreoPago results in Ctrl. Declining shows gc6070 instead.
    ''' </summary>
    Public Sub EvioPagoF(idPAG As String)
        Dim Index As Integer, j As Integer, Ctrl As Integer
        Dim ids() As Integer
        If MessageBox.Show(String.Format(gc8017, idPAG), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim bol4 As Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                ' Here the separator is referenced as Facturak.gc00012. Because parsing runs
                ' inside the Try, parse errors are shown as an error message rather than thrown.
                If idPAG.Contains(Facturak.gc00012) Then
                    Dim ReportID() As String = idPAG.Split(Facturak.gc00012)
                    ReDim ids(ReportID.Length - 1)
                    For Index = 0 To ReportID.Length - 1
                        ids(Index) = Integer.Parse(ReportID(Index))
                    Next
                Else
                    ReDim ids(0)
                    ids(0) = Integer.Parse(idPAG)
                End If
                Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
                bol4 = New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                For j = 0 To ids.Length - 1
                    ' Ctrl adds each return value. Results 1, 0, 1 give Ctrl = 2 and the success
                    ' message, while all zeros give no message at all. Each mail is sent with
                    ' empty strings and False flags, the same arguments used after a cancellation.
                    Ctrl = Ctrl + bol4.EnvioCorreoPago(ids(j), String.Empty, False, False, False, String.Empty, String.Empty)
                Next
                If Ctrl > 0 Then
                    MessageBox.Show(gc00210, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                ' One failing id ends the loop; mails already sent for earlier ids are not undone.
                MessageBox.Show(ex.Message, gc6040, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show(gc6070, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Exports the monthly table from GetRepSubPagosAnt to an Excel file the user names, then opens
    ''' it. Year and month are passed as unpadded strings, so a March date gives Month "3".
    ''' </summary>
    Public Sub ExportToExcelLineal(FechaAlta As DateTime)
        Try
            Dim bol As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim FileName As String
            Dim DT As DataTable
            Dim Year As String = FechaAlta.Year.ToString
            Dim Month As String = FechaAlta.Month.ToString

            DT = bol.GetRepSubPagosAnt(Year, Month)
            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                FileName = String.Empty
                ' The row count picks the save dialog. Up to 65000 rows use
                ' AskForExcelFileNameToSave, and 65001 or more use AskForExcelFileNameToSave2; a
                ' 70000-row table takes the second.
                If DT.Rows.Count > 65000 Then
                    FileName = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.AskForExcelFileNameToSave2()
                Else
                    FileName = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.AskForExcelFileNameToSave()
                End If
                ' An empty or Nothing file name, as from a cancelled dialog, skips both the save
                ' and the open.
                If String.IsNullOrEmpty(FileName) = False Then
                    LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(DT, FileName)
                    LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.OpenExcelFile(FileName)
                End If

            Else
                ' A Nothing table and an empty table both end here with gc00211.
                MessageBox.Show(gc00211, gc6040, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Any failure in loading, saving or opening is shown as its bare exception message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as ExportToExcelLineal, except the table comes from GetRepSubPagosAntRECPAG for
    ''' the same year and month strings.
    ''' </summary>
    Public Sub ExportToExcelLinealRECPAG(FechaAlta As DateTime)
        Try
            Dim bol As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim FileName As String
            Dim DT As DataTable
            Dim Year As String = FechaAlta.Year.ToString
            Dim Month As String = FechaAlta.Month.ToString

            DT = bol.GetRepSubPagosAntRECPAG(Year, Month)
            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                FileName = String.Empty
                If DT.Rows.Count > 65000 Then
                    FileName = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.AskForExcelFileNameToSave2()
                Else
                    FileName = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.AskForExcelFileNameToSave()
                End If
                If String.IsNullOrEmpty(FileName) = False Then
                    LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(DT, FileName)
                    LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.OpenExcelFile(FileName)
                End If

            Else
                MessageBox.Show(gc00211, gc6040, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prompts for a new email for the client with the given RFC, prefilled with the current
    ''' address, and stores the answer through UpdateClientEmail. When GetClienteByRfc returns
    ''' Nothing, nothing happens.
    ''' </summary>
    Public Sub UpdateEmail(RFC As String)
        Try
            Dim BolCliente As New Facturak.BusinessLayer.CLS_ClienteBAL
            Dim oClient As CLS_ClienteInfo = BolCliente.GetClienteByRfc(RFC)

            If oClient IsNot Nothing Then
                ' InputBox returns an empty string when the user cancels, and that value is passed
                ' to UpdateClientEmail like any other answer.
                Dim email = InputBox(gc00219, gc8022, oClient.Email)
                BolCliente.UpdateClientEmail(oClient.Id, email)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes one payment through the business-layer SuprimirPago and passes Pregunta on to it.
    ''' Text with several ids is refused with gc6050; when Pregunta is set, the gc8016 question is
    ''' then shown and the method exits whatever the answer.
    ''' </summary>
    Public Sub SuprimirPago(idPAG As String, Pregunta As Boolean)
        Dim Continuar As DialogResult = Windows.Forms.DialogResult.Yes
        If idPAG.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc6050, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If Pregunta Then
                Continuar = MessageBox.Show(String.Format(gc8016, idPAG), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Exit Sub
            End If
        Else
            ' Continuar starts as Yes and only the list branch changes it, so a single id goes
            ' straight to the delete call.
            If Continuar = Windows.Forms.DialogResult.Yes Then
                ' CInt converts the id text. Non-numeric text throws to the caller, because this
                ' method has no Try.
                Dim id As Integer = CInt(idPAG)
                Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
                Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                bol4.SuprimirPago(id, Pregunta)
            Else
                If Pregunta Then
                    MsgBox(gc6070)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancels the comprobante behind one payment. Then, depending on the GetSeCancelo flag and the
    ''' configuration, it books the cancellation accounting entry, notifies the configured project
    ''' database and emails the acknowledgment. Pregunta controls the confirmation and the per-step
    ''' messages; the list refusal and the not-found message appear regardless.
    ''' </summary>
    Public Sub CancelarPago(Num_Doc As String, Pregunta As Boolean)
        Dim Comp As New CLS_ComprobanteInfo
        If Num_Doc.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc00229, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else

            Dim bol2 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim Pagos As List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
            Pagos = New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
            ' Payments are fetched by document number. Only Pagos(0) is read afterwards, and its
            ' Id must be positive for the cancellation to go ahead.
            Pagos = bol2.GetComplementoByNumDocMulti(CInt(Num_Doc))
            If Pagos IsNot Nothing AndAlso Pagos(0).Id > 0 Then
                Dim BolComp As New CLS_ComprobanteBAL
                ' The first payment's ComprobanteId and ComprobanteBookId are the key
                ' GetComprobante uses, and the object it returns replaces Comp.
                Comp.Id = Pagos(0).ComprobanteId
                Comp.ComprobanteBookId = Pagos(0).ComprobanteBookId
                Comp = BolComp.GetComprobante(Comp)

                Dim Continuar As DialogResult = Windows.Forms.DialogResult.Yes
                If Pregunta Then
                    ' The question joins gc8017, the series, gc00241 and the folio. With Pregunta
                    ' False, Continuar stays Yes and the cancellation runs without asking.
                    Continuar = MessageBox.Show(String.Format(gc8017 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & ", ¿Desea continuar?"), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                End If

                If Continuar = Windows.Forms.DialogResult.Yes Then
                    ' Holds the result of whichever cancellation call runs. Only a value above
                    ' zero later triggers the acknowledgment mail.
                    Dim Delta As Integer = 0
                    ' For a comprobante already flagged as cancelled, versions gfCFDVersion33,
                    ' gfCFDVersion40 and gfCFDVersion4 let the SAT state decide. If SAT already
                    ' shows it cancelled, only the cancel flag is set; otherwise CancelaCFDIRetry
                    ' retries. Any other version only reports gc6089 and leaves Delta at 0.
                    If Comp.IsCancelled Then
                        If (Comp.Version = gfCFDVersion33) OrElse (Comp.Version = gfCFDVersion40) OrElse (Comp.Version = gfCFDVersion4) Then
                            If Comp.isCancelledSAT Then
                                If Pregunta Then
                                    MessageBox.Show(gc8022 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc01787, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                ' SetCanceloDocumento is called on the class itself, so the flag
                                ' it sets is not tied to the BolComp instance.
                                CLS_ComprobanteBAL.SetCanceloDocumento(True)
                            Else
                                If Pregunta Then
                                    MessageBox.Show(gc8022 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc01786, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                CLS_ComprobanteBAL.SetCanceloDocumento(True)
                                ' This retry runs for a document cancelled locally but not yet at
                                ' SAT. A positive count in Delta shows gc6096.
                                Delta = BolComp.CancelaCFDIRetry(Comp, True)      'Protocolo de intento de canelacion
                                If Delta > 0 Then
                                    If Pregunta Then
                                        MessageBox.Show(gc6096, gc01796, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                End If
                                ' The gc00242 text appears here only when the retry returned 0 and
                                ' the comprobante has no UUID.
                                If (Delta = 0) AndAlso (String.IsNullOrEmpty(Comp.UUID)) Then
                                    If Pregunta Then
                                        MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                End If
                            End If
                        Else
                            If Pregunta Then
                                MessageBox.Show(gc6089 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00328, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Else
                        ' For a comprobante not yet cancelled locally, CancelaComprobante does the
                        ' work. A positive Delta and the Delta-zero-without-UUID case both show
                        ' the same gc00242 text.
                        Delta = BolComp.CancelaComprobante(Comp, True)

                        If Delta > 0 Then
                            If Pregunta Then
                                MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If

                        If (Delta = 0) AndAlso (String.IsNullOrEmpty(Comp.UUID)) Then
                            If Pregunta Then
                                MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                        End If

                    End If

                    Dim cbl As New Facturak.DataLayer.CLS_Invoices
                    ' The flag is read from a new CLS_Invoices instance after the cancellation
                    ' calls above. It gates the accounting entry and, below, the project notice.
                    Dim SeCancelo As Boolean = cbl.GetSeCancelo()
                    Dim gbol As New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    ' The configuration is loaded fresh here rather than taken from the global
                    ' gGeneralConfig, and it is also used for the project and mail steps further
                    ' down.
                    Dim oConfig As eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = gbol.LoadGeneralConfiguracion()

                    ' In this overload the accounting entry also needs CxCContabilizaAutomatica.
                    ' The dated overload only requires SeCancelo.
                    If SeCancelo AndAlso oConfig.CxCContabilizaAutomatica Then
                        Dim FolioSerie As String = Comp.FolioSeries
                        Dim oSerie As New CLS_SerieInfo
                        ' The series record supplies the book used in the operation lookup below.
                        oSerie = New CLS_SerieBAL().GetSeriesBySerie(FolioSerie)

                        If oConfig Is Nothing Then
                            oConfig = gbol.LoadGeneralConfiguracion()
                        End If

                        Dim boOperacion As New CLS_OperacionBAL
                        Dim OpCom As CLS_OperacionInfo

                        ' Without a UUID, the operation is found by the first payment's
                        ' OperacionId in the series' book. With a UUID,
                        ' GetOperacionPolizaCXCByUUID finds it.
                        If Comp.UUID = String.Empty Then
                            OpCom = boOperacion.GetOperacionByComprobante(oSerie, oSerie.BookId, Pagos(0).OperacionId)
                        Else
                            OpCom = boOperacion.GetOperacionPolizaCXCByUUID(oSerie, Comp.UUID)
                        End If
                        If OpCom IsNot Nothing Then
                            Dim NewAVI As String = String.Empty
                            ' A cancellation folio is generated only when none is stored or the
                            ' stored one equals gc6087. Any other stored folio is reported with
                            ' gc6090 and nothing is booked.
                            If String.IsNullOrEmpty(OpCom.cxcFolioPolizaCanc) OrElse OpCom.cxcFolioPolizaCanc = gc6087 Then
                                ' NewAVI becomes the cancellation folio saved below. In the
                                ' Aldevia case each payment is booked separately and only the
                                ' last folio survives. In the DorlaTix case nothing is booked
                                ' and an empty folio is saved, so a later run passes the check
                                ' above again.
                                Select Case oConfig.idCxCProcesoDeContabilizacion
                                    Case eCxCProcesoDeContabilizacion.Tradicional
                                        ' Tradicional, like Case Else, books all payments in one
                                        ' call with client id 0 and no auxiliary invoice table.
                                        NewAVI = bol2.GenerarPolizaPagoMulti(Pagos, True, 0, Nothing)
                                    Case eCxCProcesoDeContabilizacion.Aldevia
                                        For Each Pago In Pagos
                                            NewAVI = bol2.GenerarPolizaPago_Aldevia(Pago, True)
                                        Next
                                    Case eCxCProcesoDeContabilizacion.DorlaTix

                                    Case Else
                                        NewAVI = bol2.GenerarPolizaPagoMulti(Pagos, True, 0, Nothing)
                                End Select

                                OpCom.cxcFolioPolizaCanc = NewAVI
                                ' Persisting the folio on the operation means that, once it is
                                ' non-empty and not gc6087, a later run takes the gc6090 branch
                                ' instead of booking again.
                                boOperacion.UpdateFolioPolizaCXC(OpCom, True)
                            Else
                                If Pregunta Then
                                    MessageBox.Show(gc6090 & OpCom.cxcFolioPolizaCanc, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                        Else
                            If Pregunta Then
                                ' Shown when neither operation lookup returned a record.
                                MessageBox.Show(gc00347, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                    If SeCancelo Then
                        ' The project notice requires a stamped document (non-empty UUID), a
                        ' configuration with IdGuardataProject above zero, and
                        ' IsAutomaticSending2Guardata turned on.
                        If Not String.IsNullOrEmpty(Comp.UUID) Then
                            'Cancelar Guardata
                            If oConfig IsNot Nothing Then
                                If oConfig.IdGuardataProject > 0 Then
                                    If oConfig.IsAutomaticSending2Guardata = True Then
                                        Dim biz As New CHK_Net.BusinessLayer.CLS_LicenseServiceProxy
                                        ' LicenseServiceActive is called before either project
                                        ' lookup. The locally stored project from
                                        ' GetProjectFromSys is preferred, and the license
                                        ' service's GetProject is the fallback.
                                        biz.LicenseServiceActive()
                                        Dim gBiz As New CHK_Net.BusinessLayer.CLS_Project
                                        Dim gPrj As CHK_Net.EntityObjects.CLS_ProjectInfo = gBiz.GetProjectFromSys(oConfig.IdGuardataProject)
                                        If gPrj Is Nothing Then
                                            gPrj = biz.GetProject(oConfig.IdGuardataProject)
                                        End If
                                        Dim StrConnSys As String

                                        ' The project's Ebook server, user, password and database
                                        ' are combined into the connection string that
                                        ' StartCancelacion receives.
                                        StrConnSys = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(gPrj.EbookServer, gPrj.EbookUser, gPrj.EbookPassword, gPrj.EbookDatabase)
                                        Dim CoreCFDi As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                                        Dim Gua As New CLS_Interface2Guardata
                                        Dim nTot As Integer = 0
                                        Try
                                            Dim SplashMngr As New DevExpress.XtraSplashScreen.SplashScreenManager
                                            ' Any error from StartCancelacion is absorbed by the
                                            ' empty Catch, so the cancellation already done stands
                                            ' and the method continues to the mail step.
                                            Gua.StartCancelacion(Comp.UUID, StrConnSys, SplashMngr, "Su CFDI fue cancelado.", nTot)
                                        Catch
                                        End Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The acknowledgment mail requires a positive Delta and IsAutoSendAcuse. The
                    ' comprobante is reloaded so that AcuseCancelado reflects the cancellation
                    ' just made, and the mail goes out only when that field is neither DBNull nor
                    ' empty.
                    If Delta > 0 Then
                        If oConfig.IsAutoSendAcuse = True Then
                            If Comp IsNot Nothing Then
                                If Comp.Id > 0 Then
                                    Comp = BolComp.GetComprobante(Comp)
                                    If If(IsDBNull(Comp.AcuseCancelado), String.Empty, Comp.AcuseCancelado) <> String.Empty Then
                                        Dim bolCorreo As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                                        ' The payment is mailed by the original Num_Doc converted
                                        ' with CInt, with the same empty and False arguments
                                        ' EvioPagoF uses.
                                        bolCorreo.EnvioCorreoPago(CInt(Num_Doc), String.Empty, False, False, False, String.Empty, String.Empty)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Else
                ' Reached when no payment list was returned or when the first payment's Id is zero
                ' or below.
                MessageBox.Show(gc00220, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Collects the operation behind every invoice listed for a payment. PagoActual returns one
    ''' DataRow, but the loop walks every row of its owning Table. For each row, the comprobante is
    ''' loaded from ID_Doc and BookID, and its OperationBookId and OperationId locate the operation,
    ''' which is added as returned. A table with two invoice rows gives a two-element list in row
    ''' order.
    ''' </summary>
    Public Function GetOperations(ID As Integer) As List(Of CLS_OperacionInfo)
        Dim GOperacion As New CLS_OperacionBAL
        Dim GSerie As New CLS_SerieBAL
        Dim BolCom As New CLS_ComprobanteBAL
        Dim Comp As CLS_ComprobanteInfo
        Dim Operaciones As New List(Of CLS_OperacionInfo)
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
        Dim DrowListFacturas As DataRow = bol4.PagoActual(ID)
        For Each row As DataRow In DrowListFacturas.Table.Rows
            ' ID_Doc and BookID are assigned to Integer through implicit conversion, so a DBNull
            ' in either column throws.
            Dim IDCOM As Integer = row("ID_Doc")
            Dim ComBokID As Integer = row("BookID")
            Dim SerieNam As String = String.Empty
            SerieNam = row("Serie").ToString
            Dim oSerie As New CLS_SerieInfo
            Comp = New CLS_ComprobanteInfo
            ' The series record is looked up by the row's Serie text and passed to the operation
            ' lookup with the comprobante's operation keys.
            oSerie = GSerie.GetSeriesBySerie(SerieNam)
            Comp.Id = IDCOM
            Comp.ComprobanteBookId = ComBokID
            Comp = BolCom.GetComprobante(Comp)
            Operaciones.Add(GOperacion.GetOperacionByComprobante(oSerie, Comp.OperationBookId, Comp.OperationId))
        Next
        Return Operaciones
    End Function
    ''' <summary>
    ''' Stamps one payment. It refuses lists with gc00225, asks with gc00226, reloads the global
    ''' configuration, ensures the sinf connection string exists, gathers the invoice operations
    ''' through GetOperations, and calls TimbrarPagoOASIS or TimbrarPago. Declining shows gc00232.
    ''' </summary>
    Public Sub TimbradoPagos(idPAG As String)
        If idPAG.Contains(gc00012) Then
            MsgBox(gc00225)
            Exit Sub
        End If
        If MessageBox.Show(String.Format(gc00226, idPAG), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim obol As Facturak.BusinessLayer.CLS_GeneralConfigBAL
            Dim oOperacion As List(Of CLS_OperacionInfo)
            Dim oOperacion2 As CLS_OperacionInfo
            ' CInt runs before the Try, so non-numeric text throws to the caller instead of being
            ' shown by the Catch below.
            Dim id As Integer = CInt(idPAG)
            Try
                obol = New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                ' This overwrites the global gGeneralConfig, which the PDF exports in this class
                ' read to build output file names.
                gGeneralConfig = obol.LoadGeneralConfiguracion
                If gGeneralConfig IsNot Nothing Then
                    ' GetSinfConnectionString runs only while the global string is empty, so it is
                    ' loaded once and then reused.
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    ' Thrown into the Catch below, which shows gc00228 as a plain message.
                    Throw New Exception(gc00228)
                End If

                Dim idPago As Integer = id
                Dim Pago As New CLS_RecepcionPagos
                oOperacion = GetOperations(idPago)
                oOperacion2 = Nothing
                ' TipoPagoClientes selects the stamping routine: ClienteEsCXC uses TimbrarPago,
                ' and any other value uses TimbrarPagoOASIS. Both receive the same arguments. An
                ' empty operation list stamps nothing and shows nothing.
                If gGeneralConfig.TipoPagoClientes <> eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.ClienteEsCXC Then
                    If oOperacion IsNot Nothing AndAlso oOperacion.Count > 0 Then

                        If Pago.TimbrarPagoOASIS(oOperacion, oOperacion2, idPago) Then
                            ' oOperacion2 is set to Nothing before the call. If it is no longer
                            ' Nothing afterwards, its series and folio are formatted with gc8008
                            ' into the success text; otherwise the text gets an empty string.
                            Dim oComprobante As String = If(oOperacion2 IsNot Nothing, String.Format(gc8008, oOperacion2.FolioSerie, oOperacion2.FolioNumber), String.Empty)
                            MessageBox.Show(String.Format(gc00231, oComprobante), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    If oOperacion IsNot Nothing AndAlso oOperacion.Count > 0 Then
                        If Pago.TimbrarPago(oOperacion, oOperacion2, idPago) Then
                            Dim oComprobante As String = If(oOperacion2 IsNot Nothing, String.Format(gc8008, oOperacion2.FolioSerie, oOperacion2.FolioNumber), String.Empty)
                            MessageBox.Show(String.Format(gc00231, oComprobante), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' If yields an empty string when Message is Nothing.
                MessageBox.Show(If(ex.Message, String.Empty))
            End Try
        Else
            MsgBox(gc00232)
        End If
    End Sub

    ''' <summary>
    ''' Preview for a payment found by document number and FechaAlta. A comprobante without a UUID
    ''' is refused with gc8021 before any save happens.
    ''' </summary>
    Public Sub ViewReport(idPAG As Integer, FechaAlta As DateTime)
        Dim boCompania As New eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
        Dim oCompania As New eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
        Dim Comp As New CLS_ComprobanteInfo
        Dim BolCom As New CLS_ComprobanteBAL
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
        Dim Report As Object
        Dim ids As New ArrayList
        ids.Add(idPAG)
        Comp = BolCom.GetComprobanteByNum_DocFecha(CStr(idPAG), FechaAlta)
        If String.IsNullOrEmpty(Comp.UUID) Then
            MessageBox.Show(String.Format(gc8021, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If BolCom.FaltanValoresEnComprobante(Comp) Then
            BolCom.Save(Comp, DateTime.MinValue)
        End If
        ' The GetComplementoByNumDocP result, looked up in the comprobante's book, is handed to
        ' the preview in place of the raw id.
        Report = bol4.GetComplementoByNumDocP(idPAG, Comp.ComprobanteBookId)
        oCompania = boCompania.GetCompaniaInfo
        ' As in the undated preview, the gc11020 series substitution happens after the save, so it
        ' only affects what is displayed.
        If Comp.ReceptorRfc = oCompania.Rfc Then
            Comp.FolioSeries = gc11020
        End If
        CLS_FacturaPreview.ShowPreviewSelector(Comp, Report)

    End Sub

    ''' <summary>
    ''' Dated XML viewer. The XML comes from the comprobante's own CFDXML rather than from the
    ''' payment DAO, and both CFDXML and UUID must be present. A missing UUID shows gc8021, and the
    ''' next check then keeps the dialog closed.
    ''' </summary>
    Public Sub ViewXML(idRet As String, FechaAlta As DateTime)
        If idRet.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc00207, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            Dim ID As Object
            ' As in the undated viewer, Integer.Parse throws on non-numeric text with no handler
            ' here.
            ID = Integer.Parse(idRet)
            If ID > 0 Then
                Dim DAO As New Facturak.DataLayer.Complementos.CLS_RecepcionPagosDAO
                Dim Comp As New CLS_ComprobanteInfo
                Dim BolCom As New CLS_ComprobanteBAL
                Comp = BolCom.GetComprobanteByNum_DocFecha(idRet, FechaAlta)
                If String.IsNullOrEmpty(Comp.UUID) Then
                    MessageBox.Show(String.Format(gc8021, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                If Comp IsNot Nothing AndAlso String.IsNullOrEmpty(Comp.CFDXML) = False AndAlso String.IsNullOrEmpty(Comp.UUID) = False Then
                    Using frm As New xFEC750010(Comp)
                        frm.ShowDialog()
                    End Using
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Dated PDF export. Ids whose comprobante has no UUID are counted in Ctrl and skipped,
    ''' successful exports are counted in Index, and the final message reports both. For ids 10, 11
    ''' and 12, with 11 unstamped and 12 failing inside the Try, Index = 1 and Ctrl = 1; the failure
    ''' appears only as its own error message.
    ''' </summary>
    Public Sub Export2PDF(idPAG As String, FechaAlta As DateTime)
        If MessageBox.Show(gc0004, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim rptHT As ReportDocument = New ReportDocument()
            Dim Index As Integer, j As Integer, Ctrl As Integer
            Dim Comp As CLS_ComprobanteInfo
            Dim Rpt As CLS_ComprobanteBAL
            Dim selFolder As String
            Dim diskOpts As DiskFileDestinationOptions = Nothing
            Dim fldr As New FolderBrowserDialog()
            fldr.ShowDialog()
            Dim Template As CLS_PrintTemplateInfo
            Dim CBol As CLS_ComprobanteBAL
            Dim bol4 As Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim Pago As Object
            Dim ids() As Integer
            Dim file As String
            Dim RPTFile As String, fileName2 As String
            Dim tpcmbnte As CLS_TipoComprobanteInfo
            Dim reportParams As Hashtable
            selFolder = fldr.SelectedPath
            ' Index serves as the success counter in this overload, so the id parsing below uses j
            ' as its loop variable.
            Ctrl = 0
            Index = 0

            If idPAG.Contains(gc00012) Then
                Dim ReportID() As String = idPAG.Split(gc00012)
                ReDim ids(ReportID.Length - 1)
                For j = 0 To ReportID.Length - 1
                    ids(j) = Integer.Parse(ReportID(j))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idPAG)
            End If
            Comp = New CLS_ComprobanteInfo
            Rpt = New CLS_ComprobanteBAL
            bol4 = New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Pago = New Facturak.EntityObjects.Complementos.CLS_Pago
            For j = 0 To ids.Length - 1
                Dim ParamList As New ArrayList
                ' The comprobante is looked up by the id as text and FechaAlta. This lookup and
                ' the save that follows run outside the Try, so their exceptions end the export.
                Comp = Rpt.GetComprobanteByNum_DocFecha(CStr(ids(j)), FechaAlta)
                If String.IsNullOrEmpty(Comp.UUID) Then
                    Ctrl = Ctrl + 1
                    Continue For
                End If
                If Rpt.FaltanValoresEnComprobante(Comp) Then
                    Rpt.Save(Comp, DateTime.MinValue)
                End If
                ' This lookup result, not the raw id, becomes the gc00206 report parameter below.
                Pago = bol4.GetComplementoByNumDocP(ids(j), Comp.ComprobanteBookId)
                Try

                    ' The template, .rpt path and file-name choices follow the same rules as the
                    ' undated Export2PDF.
                    Template = Rpt.GetComprobantePrintRule(Comp)
                    Dim Serie As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Comp.FolioSeries)
                    tpcmbnte = New CLS_TipoComprobanteBAL().GetTipoComprobante(Comp.OperationType)
                    If tpcmbnte IsNot Nothing Then
                        file = tpcmbnte.ReportType
                    End If
                    If Template IsNot Nothing Then
                        file = Template.ReportType
                    End If
                    CBol = New CLS_ComprobanteBAL
                    CBol.GetReportDataSource(Comp, Serie)        'ESTO ES EL DATASOURCE

                    RPTFile = String.Empty
                    If Template IsNot Nothing Then
                        Dim tplBol As New CLS_PrintTemplateBAL
                        RPTFile = gSystemConfig.TempDirectory & tplBol.LookForRPTPublished(Template)
                    Else
                        RPTFile = gSystemConfig.TempDirectory & CBol.LookForRPTPublished(Comp)
                    End If
                    fileName2 = String.Empty
                    If CBol.FaltanValoresEnComprobante(Comp) Then
                        MessageBox.Show(gc00209)
                    End If
                    reportParams = New Hashtable
                    reportParams.Add(gc00206, Pago)
                    rptHT = LORVAVEX.MINETRA.WinForms.eBook.CLS_Report.LoadRPT(RPTFile, reportParams)
                    Rpt.LoadQRCodeParameters(rptHT, Comp)

                    If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.FormatOutputName.Trim() <> String.Empty Then
                        fileName2 = String.Format(gc00239, CBol.GetComprobanteOutputFileName(Comp))
                    Else
                        fileName2 = String.Format(gc0013, Comp.FolioSeries, Comp.FolioNumber)
                    End If
                    diskOpts = New DiskFileDestinationOptions()
                    diskOpts.DiskFileName = String.Format(gc00141, selFolder, fileName2)
                    rptHT.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.WordForWindows
                    rptHT.ExportOptions.ExportFormatOptions = New PdfRtfWordFormatOptions()
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                    rptHT.ExportOptions.DestinationOptions = diskOpts
                    rptHT.Export()
                    diskOpts = Nothing
                    Index = Index + 1
                    ' Each exported document is disposed right after its export. A failure before
                    ' this point skips both the Index increment and the dispose.
                    rptHT.Dispose()
                Catch ex As Exception
                    MessageBox.Show(String.Format(gc00006, ex.Message))
                End Try
            Next
            ' The final tally combines gc00221, the folder, gc00231, the exported count, gc00984
            ' and the skipped count.
            MessageBox.Show(gc00221 & selFolder & gc00231 & Index & gc00984 & Ctrl, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Dated XML export. ExportToXML2 is called once per id with the selected folder and FechaAlta,
    ''' and the path it returns decides which of the two counters grows. Both counters appear in the
    ''' final message between gc11101 and gc11102.
    ''' </summary>
    Public Sub Export2XML(idRet As String, FechaAlta As DateTime)
        If MessageBox.Show(gc4618, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim sw_success As Integer = 0
            Dim sw_error As Integer = 0
            Dim Index As Integer, j As Integer
            Dim fldr As New FolderBrowserDialog()
            fldr.ShowDialog()
            Dim selFolder As String = fldr.SelectedPath
            Dim ids() As Integer
            If idRet.Contains(gc00012) Then
                Dim ReportID() As String = idRet.Split(gc00012)
                ReDim ids(ReportID.Length - 1)
                For Index = 0 To ReportID.Length - 1
                    ids(Index) = Integer.Parse(ReportID(Index))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idRet)
            End If
            Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
            Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            For j = 0 To ids.Length - 1
                ' Each call is independent, but an exception from any call ends the loop because
                ' this method has no Try.
                Dim xmlPath As String = bol4.ExportToXML2(ids(j), selFolder, FechaAlta)
                If String.IsNullOrEmpty(xmlPath) Then
                    sw_success = sw_success + 1
                Else
                    sw_error = sw_error + 1
                End If
            Next
            MessageBox.Show(gc11101 & selFolder & gc00231 & sw_error & gc11102 & sw_success, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the undated SuprimirPago, except that FechaAlta is passed to the three-argument
    ''' business-layer SuprimirPago.
    ''' </summary>
    Public Sub SuprimirPago(idPAG As String, Pregunta As Boolean, FechaAlta As DateTime)
        Dim Continuar As DialogResult = Windows.Forms.DialogResult.Yes
        If idPAG.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc6050, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If Pregunta Then
                Continuar = MessageBox.Show(String.Format(gc8016, idPAG), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Exit Sub
            End If
        Else
            If Continuar = Windows.Forms.DialogResult.Yes Then
                Dim id As Integer = CInt(idPAG)
                Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
                Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                bol4.SuprimirPago(id, Pregunta, FechaAlta)
            Else
                If Pregunta Then
                    MsgBox(gc6070)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Dated mass mailing. Ids are parsed first so the confirmation can show how many there are.
    ''' Each stamped comprobante's payment is then mailed, provided the SMTP login in the client
    ''' configuration is usable. correctos counts returns of exactly 1; unstamped ids and every
    ''' other return count as incorrectos.
    ''' </summary>
    Public Sub EvioPagoF(idPAG As String, FechaAlta As DateTime)
        Try
            Dim ids() As Integer
            Dim correctos As Integer = 0
            Dim incorrectos As Integer = 0
            Dim Index As Integer

            Dim unasola As Boolean

            If idPAG.Contains(Facturak.gc00012) Then
                Dim ReportID() As String = idPAG.Split(Facturak.gc00012)
                ReDim ids(ReportID.Length - 1)
                For Index = 0 To ReportID.Length - 1
                    ids(Index) = Integer.Parse(ReportID(Index))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idPAG)
            End If

            ' gc8017 receives the id count here, while the undated overload formats it with the
            ' raw id text.
            If MessageBox.Show(String.Format(gc8017, ids.Length), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                unasola = False
                Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
                Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                Dim oComp As New CLS_ComprobanteInfo
                Dim boComp As New CLS_ComprobanteBAL
                Dim oConfig As New Estuder.EntityObjects.CLS_EstuderConfigurationInfo
                ' The client configuration is read fresh on each call and replaces the empty
                ' instance created just above.
                oConfig = (New Estuder.BusinessLayer.CLS_ClientConfiguration).GetConfig
                ' The SMTP login must be non-empty and must differ from the fixed default login.
                ' Otherwise the whole send is refused with a message and no comprobante is read.
                If Not oConfig.SmtpLogin = "default@lorvavex.com.mx" And Not String.IsNullOrEmpty(oConfig.SmtpLogin) Then

                    For Index = 0 To ids.Length - 1
                        ' Each id is resolved by number and FechaAlta. A comprobante without a
                        ' UUID is counted as incorrect and skipped without mailing.
                        oComp = boComp.GetComprobanteByNum_DocFecha(CStr(ids(Index)), FechaAlta)
                        If String.IsNullOrEmpty(oComp.UUID) Then
                            incorrectos = incorrectos + 1
                            Continue For
                        End If
                        ' unasola is True only when the request held exactly one id, and it is
                        ' passed as the fifth EnvioCorreoPago argument.
                        If ids.Length = 1 Then
                            unasola = True
                        Else
                            unasola = False
                        End If
                        Dim Report As Object = bol4.GetComplementoByNumDocP(ids(Index), oComp.ComprobanteBookId)
                        ' Only a return of exactly 1 counts as sent. Returns 1, 0 and 2 give
                        ' correctos = 1 and incorrectos = 2.
                        If bol4.EnvioCorreoPago(Report, String.Empty, False, False, unasola, String.Empty, String.Empty) = 1 Then
                            correctos += 1
                        Else
                            incorrectos += 1
                            'No se envio
                        End If
                    Next
                    ' The totals are gc8064, correctos, gc8065 and incorrectos, shown once after
                    ' the loop.
                    MessageBox.Show(gc8064 & correctos & gc8065 & incorrectos, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("El correo electrónico para el envio de facturas se encuentra vacío.", "Envio masivo de facturas por correo", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show(gc6070, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Any exception, including a parse error, ends the method here, and mails already sent
            ' stay sent.
            MessageBox.Show(ex.Message, gc6040, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Dated cancellation. The comprobante is found by document number and FechaAlta and must be
    ''' stamped. The invoices of its first payment are collected into dtFacturasPagos for the
    ''' Tradicional accounting entry. The cancellation itself follows the same local, version and
    ''' SAT checks as the undated overload.
    ''' </summary>
    Public Sub CancelarPago(Num_Doc As String, Pregunta As Boolean, FechaAlta As DateTime)
        Dim Comp As New CLS_ComprobanteInfo
        If Num_Doc.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc00229, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            Dim BolCom As New CLS_ComprobanteBAL
            Dim bol2 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim Pagos As List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
            Dim oOperacion As CLS_OperacionInfo
            Dim Guardata_ClientID As Integer = 0
            Pagos = New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
            Comp = BolCom.GetComprobanteByNum_DocFecha(Num_Doc, FechaAlta)
            ' The auxiliary table is rebuilt before anything else, so rows from an earlier
            ' cancellation never carry over into this one.
            createTableAuxPago()
            ' Unlike the undated overload, a missing UUID stops here with a message even when
            ' Pregunta is False.
            If String.IsNullOrEmpty(Comp.UUID) Then
                MessageBox.Show("El CFDI relacionado al comprobante: " & Comp.FolioSeries & "-" & Comp.FolioNumber & " no ha sido timbrado.", gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Payments are fetched by the comprobante's Id and book. Documentos on the first
            ' payment lists the invoices it covers.
            Pagos = bol2.GetComplementoByNumDocMulti(Comp.Id, Comp.ComprobanteBookId)
            For Each doc In Pagos(0).Documentos
                Dim compAUX As CLS_ComprobanteInfo
                compAUX = New CLS_ComprobanteInfo
                ' Each related invoice is looked up by series and folio and added as one row.
                ' AddFactAux drops the row silently if anything fails.
                compAUX = BolCom.GetComprobanteBySerieFolio(doc.Serie, doc.Folio)
                AddFactAux(compAUX)
            Next

            Dim Continuar As DialogResult = Windows.Forms.DialogResult.Yes
            If Pregunta Then
                Continuar = MessageBox.Show(String.Format(gc8017 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & ", ¿Desea continuar?"), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If

            If Continuar = Windows.Forms.DialogResult.Yes Then
                Dim Delta As Integer = 0
                ' The same branches as the undated overload decide between marking, retrying with
                ' CancelaCFDIRetry and calling CancelaComprobante, and all of them leave the
                ' result in Delta.
                If Comp.IsCancelled Then
                    If Comp.Version = gfCFDVersion33 OrElse Comp.Version = gfCFDVersion40 OrElse Comp.Version = gfCFDVersion4 Then
                        If Comp.isCancelledSAT Then
                            If Pregunta Then
                                MessageBox.Show(gc8022 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc01787, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            CLS_ComprobanteBAL.SetCanceloDocumento(True)
                        Else
                            If Pregunta Then
                                MessageBox.Show(gc8022 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc01786, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            CLS_ComprobanteBAL.SetCanceloDocumento(True)
                            Delta = BolCom.CancelaCFDIRetry(Comp, True)      'Protocolo de intento de canelacion
                            If Delta > 0 Then
                                If Pregunta Then
                                    MessageBox.Show(gc6096, gc01796, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                            If (Delta = 0) AndAlso (String.IsNullOrEmpty(Comp.UUID)) Then
                                If Pregunta Then
                                    MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                        End If
                    Else
                        If Pregunta Then
                            MessageBox.Show(gc6089 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00328, gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    Delta = BolCom.CancelaComprobante(Comp, True)
                    If Delta > 0 Then
                        If Pregunta Then
                            MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    If (Delta = 0) AndAlso (String.IsNullOrEmpty(Comp.UUID)) Then
                        If Pregunta Then
                            MessageBox.Show(gc8011 & Comp.FolioSeries & gc00241 & Comp.FolioNumber & gc00242, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If

                ' The comprobante's client id reaches GenerarPolizaPagoMulti only when it is
                ' positive; otherwise the initial 0 is passed.
                If Comp.IDCliente > 0 Then
                    Guardata_ClientID = Comp.IDCliente
                End If


                Dim cbl As New Facturak.DataLayer.CLS_Invoices
                ' The flag is read after the cancellation calls, exactly as in the undated
                ' overload, and gates both the accounting step and the project notice.
                Dim SeCancelo As Boolean = cbl.GetSeCancelo()
                Dim gbol As New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                Dim oConfig As eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = gbol.LoadGeneralConfiguracion()


                ' Here SeCancelo alone starts the accounting step; CxCContabilizaAutomatica is not
                ' consulted.
                If SeCancelo Then
                    Dim FolioSerie As String = Comp.FolioSeries
                    Dim oSerie As New CLS_SerieInfo
                    oSerie = New CLS_SerieBAL().GetSeriesBySerie(FolioSerie)

                    If oConfig Is Nothing Then
                        oConfig = gbol.LoadGeneralConfiguracion()
                    End If

                    Dim boOperacion As New CLS_OperacionBAL
                    ' Operation lookup as in the undated overload: by the first payment's
                    ' OperacionId without a UUID, and by UUID otherwise.
                    If Comp.UUID = String.Empty Then
                        oOperacion = boOperacion.GetOperacionByComprobante(oSerie, oSerie.BookId, Pagos(0).OperacionId)
                    Else
                        oOperacion = boOperacion.GetOperacionPolizaCXCByUUID(oSerie, Comp.UUID)
                    End If

                    If oOperacion IsNot Nothing Then
                        Dim NewAVI As String = String.Empty
                        ' Only an empty stored folio allows booking. Any stored value, gc6087
                        ' included, is shown with gc6090 instead.
                        If String.IsNullOrEmpty(oOperacion.cxcFolioPolizaCanc) Then
                            ' Only the Tradicional and DorlaTix cases save a cancellation
                            ' folio. Aldevia books each payment but leaves cxcFolioPolizaCanc
                            ' unchanged, and Case Else books nothing.
                            Select Case oConfig.idCxCProcesoDeContabilizacion
                                Case eCxCProcesoDeContabilizacion.Tradicional
                                    ' Tradicional passes the positive client id, or 0, and the
                                    ' auxiliary invoice table filled earlier in this method, then
                                    ' stores the returned folio on the operation.
                                    NewAVI = bol2.GenerarPolizaPagoMulti(Pagos, True, Guardata_ClientID, dtFacturasPagos)
                                    oOperacion.cxcFolioPolizaCanc = NewAVI
                                    boOperacion.UpdateFolioPolizaCXC(oOperacion, True)
                                Case eCxCProcesoDeContabilizacion.Aldevia
                                    For Each Pago In Pagos
                                        NewAVI = bol2.GenerarPolizaPago_Aldevia(Pago, True)
                                    Next
                                Case eCxCProcesoDeContabilizacion.DorlaTix
                                    ' DorlaTix reverses the original entry by its folio and
                                    ' then stores that same original folio as the cancellation
                                    ' folio. NewAVI is not saved.
                                    NewAVI = bol2.GenerarPolizaPagoCancela_DorlaTix(oOperacion.cxcFolioPoliza)
                                    oOperacion.cxcFolioPolizaCanc = oOperacion.cxcFolioPoliza
                                    boOperacion.UpdateFolioPolizaCXC(oOperacion, True)

                                Case Else

                            End Select

                        Else
                            If Pregunta Then
                                MessageBox.Show(gc6090 & oOperacion.cxcFolioPolizaCanc, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If

                    Else
                        If Pregunta Then
                            MessageBox.Show(gc00347, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
                ' The project notice repeats the undated overload's rules: stamped document,
                ' positive IdGuardataProject, automatic sending on, and any StartCancelacion error
                ' absorbed.
                If SeCancelo Then
                    If Not String.IsNullOrEmpty(Comp.UUID) Then
                        If oConfig IsNot Nothing Then
                            If oConfig.IdGuardataProject > 0 Then
                                If oConfig.IsAutomaticSending2Guardata = True Then
                                    Dim biz As New CHK_Net.BusinessLayer.CLS_LicenseServiceProxy
                                    biz.LicenseServiceActive()
                                    Dim gBiz As New CHK_Net.BusinessLayer.CLS_Project
                                    Dim gPrj As CHK_Net.EntityObjects.CLS_ProjectInfo = gBiz.GetProjectFromSys(oConfig.IdGuardataProject)
                                    If gPrj Is Nothing Then
                                        gPrj = biz.GetProject(oConfig.IdGuardataProject)
                                    End If
                                    Dim StrConnSys As String

                                    StrConnSys = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(gPrj.EbookServer, gPrj.EbookUser, gPrj.EbookPassword, gPrj.EbookDatabase)
                                    Dim CoreCFDi As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                                    Dim Gua As New CLS_Interface2Guardata
                                    Dim nTot As Integer = 0
                                    Try
                                        Dim SplashMngr As New DevExpress.XtraSplashScreen.SplashScreenManager
                                        Gua.StartCancelacion(Comp.UUID, StrConnSys, SplashMngr, "Su CFDI fue cancelado.", nTot)
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                    End If
                End If
                ' The acknowledgment mail follows the same rule as the undated overload and mails
                ' the payment by CInt(Num_Doc).
                If Delta > 0 Then
                    If oConfig.IsAutoSendAcuse = True Then
                        If Comp IsNot Nothing Then
                            If Comp.Id > 0 Then
                                Comp = BolCom.GetComprobante(Comp)
                                If If(IsDBNull(Comp.AcuseCancelado), String.Empty, Comp.AcuseCancelado) <> String.Empty Then
                                    Dim bolCorreo As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                                    bolCorreo.EnvioCorreoPago(CInt(Num_Doc), String.Empty, False, False, False, String.Empty, String.Empty)
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the license serial equals gc6085 or the project code equals 94646, and
    ''' False otherwise. If reading the configuration throws, the message is shown and the function
    ''' ends without a Return, which yields False, the Boolean default.
    ''' </summary>
    Private Function IsRegPat() As Boolean
        Try
            Dim x As String = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseCode
            If LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseSerial = gc6085 Or LORVAVEX.PROCNASA.[GLOBAL].CONFIG.ProjectCode = 94646 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(gc6030 & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Dated stamping. The comprobante is found by number and FechaAlta and refused with gc00227 if
    ''' it already has a UUID. The payment id comes from GetComplementoByNumDocP, and the
    ''' configuration, operation gathering and routine choice match the undated overload.
    ''' </summary>
    Public Sub TimbradoPagos(idPAG As String, FechaAlta As DateTime)
        If idPAG.Contains(gc00012) Then
            MsgBox(gc00225)
            Exit Sub
        End If
        ' The question here uses gc8079, while the undated overload asks with gc00226.
        If MessageBox.Show(String.Format(gc8079, idPAG), gc00217, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim oOperacion As List(Of CLS_OperacionInfo)
            Dim oOperacion2 As CLS_OperacionInfo
            Dim id As Integer = CInt(idPAG)
            Try
                Dim bol5 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                Dim Cbol As New Facturak.BusinessLayer.CLS_ComprobanteBAL
                Dim ID_Doc As Object
                Dim Comp As New CLS_ComprobanteInfo
                Comp = Cbol.GetComprobanteByNum_DocFecha(CStr(id), FechaAlta)
                ' The payment lookup runs before the UUID check, so a failing lookup is reported
                ' by the Catch even for a document that is already stamped.
                ID_Doc = bol5.GetComplementoByNumDocP(id, Comp.ComprobanteBookId)
                If Not String.IsNullOrEmpty(Comp.UUID) Then
                    MsgBox(gc00227)
                    Exit Sub
                End If
                Dim obol As New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                gGeneralConfig = obol.LoadGeneralConfiguracion
                If gGeneralConfig IsNot Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception(gc00228)
                End If

                ' CInt must convert the lookup result to an Integer; if it cannot, the Catch shows
                ' the conversion error.
                Dim idPago As Integer = CInt(ID_Doc)
                Dim Pago As New CLS_RecepcionPagos
                ' GetOperations receives the payment id derived above, not the document number
                ' typed by the user.
                oOperacion = GetOperations(idPago)
                oOperacion2 = Nothing
                If gGeneralConfig.TipoPagoClientes <> eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.ClienteEsCXC Then
                    If oOperacion IsNot Nothing AndAlso oOperacion.Count > 0 Then
                        If Pago.TimbrarPagoOASIS(oOperacion, oOperacion2, idPago) Then
                            Dim oComprobante As String = If(oOperacion2 IsNot Nothing, String.Format(gc8008, oOperacion2.FolioSerie, oOperacion2.FolioNumber), String.Empty)
                            MessageBox.Show(String.Format(gc00231, oComprobante), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    If oOperacion IsNot Nothing AndAlso oOperacion.Count > 0 Then
                        If Pago.TimbrarPago(oOperacion, oOperacion2, idPago) Then
                            Dim oComprobante As String = If(oOperacion2 IsNot Nothing, String.Format(gc8008, oOperacion2.FolioSerie, oOperacion2.FolioNumber), String.Empty)
                            MessageBox.Show(String.Format(gc00231, oComprobante), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(If(ex.Message, String.Empty))
            End Try
        Else
            MsgBox(gc00232)
        End If
    End Sub

    ''' <summary>
    ''' Creates a fresh dtFacturasPagos with four String columns named by constants, in the order
    ''' AddFactAux fills them: folio number, series, operation book id and operation id. Errors
    ''' while building it are absorbed.
    ''' </summary>
    Public Sub createTableAuxPago()
        Try
            dtFacturasPagos = New DataTable(gc622931)
            dtFacturasPagos.Columns.Add(gc621652, GetType(String))
            dtFacturasPagos.Columns.Add(gc621655, GetType(String))
            dtFacturasPagos.Columns.Add(gc622932, GetType(String))
            dtFacturasPagos.Columns.Add(gc622933, GetType(String))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one invoice row by column position. It must run after createTableAuxPago; with a
    ''' Nothing table, or on any other failure, the empty Catch drops the row without notice.
    ''' </summary>
    Public Sub AddFactAux(Comp As CLS_ComprobanteInfo)
        Try
            dtFacturasPagos.Rows.Add(Comp.FolioNumber, Comp.FolioSeries, Comp.OperationBookId, Comp.OperationId)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends stamped payment records to the database of the project named by IdGuardataProject
    ''' through Save_Pago. NumDoc and UUID are parallel lists split by gc00012 and matched by
    ''' position. The Save_Pago results are summed as successes, and empty or missing UUIDs are
    ''' counted as errors. A missing configuration, or one with Id of zero or below, does nothing.
    ''' </summary>
    Public Sub Export2Guardata(NumDoc As String, UUID As String, RFC As String)
        Dim MsgX As String = String.Empty
        Dim sw_succes As Integer = 0
        Dim sw_error As Integer = 0
        Dim Ends() As String
        Dim Ends2() As String
        Dim oConfig As eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
        Dim oPrj As CHK_Net.EntityObjects.CLS_ProjectInfo
        Dim oCMPB As New CLS_CompaniaBAL
        Dim oCPI As New CLS_CompaniaInfo
        Try
            oConfig = New Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            oCPI = oCMPB.GetCompaniaInfo()
            '//// Cargamos el proyecto.
            If oConfig IsNot Nothing AndAlso oConfig.Id > 0 Then
                If oConfig.IdGuardataProject > 0 Then
                    ' Stored in the class field, so the value remains after the call ends.
                    Guardata_ProjectID = oConfig.IdGuardataProject
                    Dim biz As New CHK_Net.BusinessLayer.CLS_LicenseServiceProxy
                    biz.LicenseServiceActive()
                    Dim gBiz As New CHK_Net.BusinessLayer.CLS_Project
                    oPrj = gBiz.GetProjectFromSys(Guardata_ProjectID)
                    If oPrj Is Nothing Then
                        oPrj = biz.GetProject(Guardata_ProjectID)
                    End If
                    ' The connection string, kept in the class field, is built from the Ebook
                    ' fields of whichever project lookup answered.
                    Guardata_ConnectionString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(oPrj.EbookServer, oPrj.EbookUser, oPrj.EbookPassword, oPrj.EbookDatabase)
                    Dim oExp As New CLS_Interface2Guardata
                    '//// Evaluamos para exportar multiples archivos XML.
                    If oPrj IsNot Nothing AndAlso oPrj.Id > 0 Then
                        If NumDoc.Contains(gc00012) Then
                            Ends = NumDoc.Split(gc00012)
                            ' UUIDs are split with the same separator and paired by index. NumDoc
                            ' 5, 6, 7 with UUIDs A, empty, C saves 5 and 7 and counts 6 as an
                            ' error. A UUID list with only two pieces makes index 2 raise
                            ' IndexOutOfRangeException, which is also counted as an error.
                            Ends2 = UUID.Split(gc00012)
                            ' gc65754 shows the number of pieces. Declining skips the loop but
                            ' still reaches the result message with zero counts.
                            If MessageBox.Show(String.Format(gc65754, Ends.Length), String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                For I As Integer = 0 To (Ends.Length - 1)
                                    Try
                                        If Not String.IsNullOrEmpty(Ends2(I)) Then
                                            ' The first argument is gc652466 when RFC is non-empty
                                            ' and differs from the company RFC, and the fixed
                                            ' cancellation text otherwise. Save_Pago's integer
                                            ' result is added to sw_succes.
                                            sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(RFC) AndAlso RFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, Ends(I), Ends2(I))
                                        Else
                                            sw_error += 1
                                        End If
                                    Catch ex As IndexOutOfRangeException
                                        sw_error += 1
                                    End Try
                                Next
                            End If

                        Else 'Archivo unico
                            ' A single record gets one confirmation with gc65752, then one
                            ' Save_Pago when UUID is non-empty.
                            If MessageBox.Show(gc65752, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                If Not String.IsNullOrEmpty(UUID) Then
                                    sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(RFC) AndAlso RFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, NumDoc, UUID)
                                Else
                                    sw_error += 1
                                End If
                            End If
                        End If

                        ' Errors only add the gc652469 fragment to the message. Successes are
                        ' always reported, zero included.
                        If sw_error > 0 Then
                            MsgX = String.Format(gc652469, sw_error)
                        End If
                        '//// Informamos el resultado de la operacion.
                        MessageBox.Show(String.Format(gc652468, sw_succes, "Facturas - Pagos", MsgX), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' A configuration without a positive project id is turned into the gc34574
                    ' error and shown through gc652467 below.
                    Throw New Exception(gc34574)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(gc652467, ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Dated variant of Export2Guardata that takes only document numbers. Each number is resolved
    ''' by number and FechaAlta to its comprobante, whose UUID and EmisorRFC take the place of the
    ''' UUID and RFC arguments. The record sent is the GetComplementoByNumDocP result rather than
    ''' the raw number.
    ''' </summary>
    Public Sub Export2Guardata2(NumDoc As String, FechaAlta As DateTime)
        Dim MsgX As String = String.Empty
        Dim sw_succes As Integer = 0
        Dim sw_error As Integer = 0
        Dim Ends() As String
        Dim oConfig As eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
        Dim oPrj As CHK_Net.EntityObjects.CLS_ProjectInfo
        Dim oCMPB As New CLS_CompaniaBAL
        Dim oCPI As New CLS_CompaniaInfo
        Dim bol3 As New CLS_ComprobanteBAL
        Dim oCFDi As New CLS_ComprobanteInfo
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
        Dim ID_PAGO As Object
        Try
            oConfig = New Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            oCPI = oCMPB.GetCompaniaInfo()
            '//// Cargamos el proyecto.
            If oConfig IsNot Nothing AndAlso oConfig.Id > 0 Then
                If oConfig.IdGuardataProject > 0 Then
                    Guardata_ProjectID = oConfig.IdGuardataProject
                    Dim biz As New CHK_Net.BusinessLayer.CLS_LicenseServiceProxy
                    biz.LicenseServiceActive()
                    Dim gBiz As New CHK_Net.BusinessLayer.CLS_Project
                    oPrj = gBiz.GetProjectFromSys(Guardata_ProjectID)
                    If oPrj Is Nothing Then
                        oPrj = biz.GetProject(Guardata_ProjectID)
                    End If
                    Guardata_ConnectionString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(oPrj.EbookServer, oPrj.EbookUser, oPrj.EbookPassword, oPrj.EbookDatabase)
                    Dim oExp As New CLS_Interface2Guardata
                    '//// Evaluamos para exportar multiples archivos XML.
                    If oPrj IsNot Nothing AndAlso oPrj.Id > 0 Then
                        If NumDoc.Contains(gc00012) Then
                            Ends = NumDoc.Split(gc00012)
                            If MessageBox.Show(String.Format(gc65754, Ends.Length), String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                For I As Integer = 0 To (Ends.Length - 1)

                                    ' Only IndexOutOfRangeException is counted per item. Any other
                                    ' exception, such as a failed CInt, leaves the loop for the
                                    ' outer Catch, and the tally message is not shown.
                                    Try
                                        oCFDi = bol3.GetComprobanteByNum_DocFecha(Ends(I), FechaAlta)
                                        ID_PAGO = bol4.GetComplementoByNumDocP(CInt(Ends(I)), oCFDi.ComprobanteBookId)
                                        If Not String.IsNullOrEmpty(oCFDi.UUID) Then

                                            ' Here the issuer RFC of the comprobante is compared
                                            ' with the company RFC, where Export2Guardata compares
                                            ' its RFC argument.
                                            sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(oCFDi.EmisorRFC) AndAlso oCFDi.EmisorRFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, ID_PAGO, oCFDi.UUID)
                                        Else
                                            sw_error += 1
                                        End If
                                    Catch ex As IndexOutOfRangeException
                                        sw_error += 1
                                    End Try
                                Next
                            End If

                        Else 'Archivo unico

                            If MessageBox.Show(gc65752, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                ' The single-record path does the same lookups as the loop body,
                                ' but outside the inner Try, so any exception goes straight to the
                                ' outer Catch.
                                oCFDi = bol3.GetComprobanteByNum_DocFecha(NumDoc, FechaAlta)
                                ID_PAGO = bol4.GetComplementoByNumDocP(CInt(NumDoc), oCFDi.ComprobanteBookId)
                                If Not String.IsNullOrEmpty(oCFDi.UUID) Then
                                    sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(oCFDi.EmisorRFC) AndAlso oCFDi.EmisorRFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, ID_PAGO, oCFDi.UUID)
                                Else
                                    sw_error += 1
                                End If
                            End If
                        End If

                        '//// Informamos el resultado de la operacion.
                        If sw_error > 0 Then
                            MsgX = String.Format(gc652469, sw_error)
                        End If
                        MessageBox.Show(String.Format(gc652468, sw_succes, "Facturas - Pagos", MsgX), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    Throw New Exception(gc34574)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(gc652467, ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Shows the XML of a comprobante searched by number in the Facturas book, without going
    ''' through the payment DAO. Lists are refused with gc00207, and non-numeric text throws from
    ''' Integer.Parse.
    ''' </summary>
    Public Sub ViewXMLREC(idRet As String)
        If idRet.Contains(gc00012) Then
            MessageBox.Show(String.Format(gc00207, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            Dim ID As Object
            ID = Integer.Parse(idRet)
            If ID > 0 Then
                Dim DAO As New Facturak.DataLayer.Complementos.CLS_RecepcionPagosDAO
                Dim boComp1 As New Facturak.BusinessLayer.CLS_ComprobanteBAL
                ' The book repository is read with the system connection string, and the Id of the
                ' Facturas book becomes the search book for GetComprobanteByBookIdNum_Doc.
                Dim boRecBook As New eBook.BusinessLayer.CLS_Book With {.ConnectionString = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString}
                Dim Repository As eBook.EntityObjects.CLS_BookInfo = boRecBook.GetBook(eDefaultBook.Facturas)
                Dim Comp As New CLS_ComprobanteInfo
                Dim HeaderTableName As String = Repository.HeaderTableName
                Dim BokID As Integer = Repository.Id
                Comp = boComp1.GetComprobanteByBookIdNum_Doc(ID, BokID)
                ' The XML dialog opens only when the comprobante has XML; no UUID check is made in
                ' this viewer.
                If Comp IsNot Nothing AndAlso String.IsNullOrEmpty(Comp.CFDXML) = False Then
                    Using frm As New xFEC750010(Comp)
                        frm.ShowDialog()
                    End Using
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same confirmation, folder choice and id parsing as Export2XML, exporting each id with
    ''' ExportToXMLRECPAG. The final message names the folder only.
    ''' </summary>
    Public Sub Export2XMLRECPAG(idRet As String)
        If MessageBox.Show(gc4618, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim fldr As New FolderBrowserDialog()
            Dim Index As Integer, j As Integer
            fldr.ShowDialog()
            Dim selFolder As String = fldr.SelectedPath
            Dim ids() As Integer
            If idRet.Contains(gc00012) Then
                Dim ReportID() As String = idRet.Split(gc00012)
                ReDim ids(ReportID.Length - 1)
                For Index = 0 To ReportID.Length - 1
                    ids(Index) = Integer.Parse(ReportID(Index))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idRet)
            End If

            Dim bol As New eBook.BusinessLayer.CLS_ReportBAL
            Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL

            For j = 0 To ids.Length - 1
                bol4.ExportToXMLRECPAG(ids(j), selFolder)
            Next
            MessageBox.Show(gc0000 & selFolder, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Preview for a number in the Facturas book. A comprobante without a UUID is refused with
    ''' gc8021. When an attachment file name exists for the operation (field gc00921, key gc11417),
    ''' ShowPreviewPDF is used; otherwise the preview selector gets the comprobante and the payment
    ''' lookup result.
    ''' </summary>
    Public Sub ViewReportRECPAG(idPAG As Integer)
        Dim boCompania As New eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
        Dim oCompania As New eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
        Dim Comp As New CLS_ComprobanteInfo
        Dim BolCom As New CLS_ComprobanteBAL
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL

        Dim Report As Object
        Dim ids As New ArrayList
        ids.Add(idPAG)
        Dim boRecBook As New eBook.BusinessLayer.CLS_Book With {.ConnectionString = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString}
        Dim Repository As eBook.EntityObjects.CLS_BookInfo = boRecBook.GetBook(eDefaultBook.Facturas)
        Dim HeaderTableName As String = Repository.HeaderTableName
        Dim BokID As Integer = Repository.Id
        ' Unlike ViewReport, no save is attempted here for missing values before previewing.
        Comp = BolCom.GetComprobanteByBookIdNum_Doc(idPAG, BokID)
        If String.IsNullOrEmpty(Comp.UUID) Then
            MessageBox.Show(String.Format(gc8021, "Facturas - Pagos"), gtIsLorvavexText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Report = bol4.GetComplementoByNumDocP(idPAG, Comp.ComprobanteBookId)
        oCompania = boCompania.GetCompaniaInfo
        If Comp.ReceptorRfc = oCompania.Rfc Then
            Comp.FolioSeries = gc11020
        End If
        Dim boFileFied3 As New eBook.BusinessLayer.CLS_FileFieldAttachmentBAL
        ' The attachment name is looked up by the operation's book and id, so comprobantes sharing
        ' an operation share the stored file.
        Dim RuteXML = boFileFied3.GetFileName(Comp.OperationBookId, gc00921, Comp.OperationId, gc11417)
        If RuteXML.Trim() = String.Empty Then
            CLS_FacturaPreview.ShowPreviewSelector(Comp, Report)
        Else
            CLS_FacturaPreview.ShowPreviewPDF(Comp, False)

        End If

    End Sub
    ''' <summary>
    ''' PDF export for numbers in the Facturas book. Unstamped comprobantes are counted in Ctrl and
    ''' skipped. When the receiver RFC is the company's own and an attachment is stored for the
    ''' operation, its bytes are written straight to the folder instead of rendering a report;
    ''' otherwise the same Crystal Reports path as Export2PDF runs. index counts both kinds of
    ''' output.
    ''' </summary>
    Public Sub Export2PDFRECPAG(idPAG As String)
        If MessageBox.Show(gc0004, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim rptHT As ReportDocument = New ReportDocument()
            Dim Ctrl As Integer
            Dim j As Integer
            Dim Comp As CLS_ComprobanteInfo
            Dim Rpt As CLS_ComprobanteBAL
            Dim diskOpts As DiskFileDestinationOptions = Nothing
            Dim fldr As New FolderBrowserDialog()
            fldr.ShowDialog()
            Dim Template As CLS_PrintTemplateInfo
            Dim CBol As CLS_ComprobanteBAL
            Dim bol4 As Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim Pago As Object
            Dim selFolder As String = fldr.SelectedPath
            Dim oCompania As eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
            Dim ids() As Integer
            Dim file As String
            Dim RPTFile As String, fileName2 As String
            Dim tpcmbnte As CLS_TipoComprobanteInfo
            Dim reportParams As Hashtable
            Dim boCompania As New eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
            oCompania = New eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
            Ctrl = 0
            Dim index As Integer = 0
            If idPAG.Contains(gc00012) Then
                Dim ReportID() As String = idPAG.Split(gc00012)
                ReDim ids(ReportID.Length - 1)
                For j = 0 To ReportID.Length - 1
                    ids(j) = Integer.Parse(ReportID(j))
                Next
            Else
                ReDim ids(0)
                ids(0) = Integer.Parse(idPAG)
            End If
            Comp = New CLS_ComprobanteInfo
            Rpt = New CLS_ComprobanteBAL
            bol4 = New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Pago = New Facturak.EntityObjects.Complementos.CLS_Pago
            For j = 0 To ids.Length - 1
                Dim ParamList As New ArrayList
                ' The book repository is read again on every iteration, always with the system
                ' connection string.
                Dim boRecBook As New eBook.BusinessLayer.CLS_Book With {.ConnectionString = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString}
                Dim Repository As eBook.EntityObjects.CLS_BookInfo = boRecBook.GetBook(eDefaultBook.Facturas)
                Dim HeaderTableName As String = Repository.HeaderTableName
                Dim BokID As Integer = Repository.Id
                Comp = Rpt.GetComprobanteByBookIdNum_Doc(CStr(ids(j)), BokID)
                If String.IsNullOrEmpty(Comp.UUID) Then
                    Ctrl = Ctrl + 1
                    Continue For
                End If
                Pago = bol4.GetComplementoByNumDocP(ids(j), Comp.ComprobanteBookId)
                oCompania = boCompania.GetCompaniaInfo
                ' Both RFC checks compare the same values, and the series substitution runs first,
                ' so the attachment's output name below is already built with gc11020.
                If Comp.ReceptorRfc = oCompania.Rfc Then
                    Comp.FolioSeries = gc11020
                End If
                If Comp.ReceptorRfc = oCompania.Rfc Then
                    Dim boFileFied3 As New eBook.BusinessLayer.CLS_FileFieldAttachmentBAL
                    If Not String.IsNullOrEmpty(boFileFied3.GetFileName(Comp.OperationBookId, gc00921, Comp.OperationId, gc11417)) Then
                        Dim xDATA As Byte() = boFileFied3.GetFileData(Comp.OperationBookId, gc00921, Comp.OperationId, gc11417)
                        ' When no attachment bytes come back, the id is skipped without being
                        ' counted in either index or Ctrl.
                        If xDATA Is Nothing Then
                            Continue For
                        End If
                        Dim FileNameOutput As String = String.Format(gc11420, Rpt.GetComprobanteOutputFileName(Comp))

                        ' The bytes are written unchanged under the name formatted with gc11420,
                        ' and no report is loaded for this id.
                        LORVAVEX.PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile(String.Format(gc00141, selFolder, FileNameOutput), xDATA)
                        index = index + 1
                        Continue For
                    End If
                End If
                Try

                    Template = Rpt.GetComprobantePrintRule(Comp)
                    Dim Serie As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Comp.FolioSeries)
                    tpcmbnte = New CLS_TipoComprobanteBAL().GetTipoComprobante(Comp.OperationType)
                    If tpcmbnte IsNot Nothing Then
                        file = tpcmbnte.ReportType
                    End If
                    If Template IsNot Nothing Then
                        file = Template.ReportType
                    End If
                    CBol = New CLS_ComprobanteBAL
                    CBol.GetReportDataSource(Comp, Serie)        'ESTO ES EL DATASOURCE
                    RPTFile = String.Empty
                    If Template IsNot Nothing Then
                        Dim tplBol As New CLS_PrintTemplateBAL
                        RPTFile = gSystemConfig.TempDirectory & tplBol.LookForRPTPublished(Template)
                    Else
                        RPTFile = gSystemConfig.TempDirectory & CBol.LookForRPTPublished(Comp)
                    End If
                    fileName2 = String.Empty
                    ' In this variant missing values are saved inside the Try, after the .rpt path
                    ' is chosen, instead of only producing a warning.
                    If CBol.FaltanValoresEnComprobante(Comp) Then
                        Rpt.Save(Comp, DateTime.MinValue)
                    End If
                    reportParams = New Hashtable
                    ' As in the dated Export2PDF, the payment lookup result is the gc00206
                    ' parameter.
                    reportParams.Add(gc00206, Pago)
                    rptHT = LORVAVEX.MINETRA.WinForms.eBook.CLS_Report.LoadRPT(RPTFile, reportParams)
                    Rpt.LoadQRCodeParameters(rptHT, Comp)

                    If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.FormatOutputName.Trim() <> String.Empty Then
                        fileName2 = String.Format(gc00239, CBol.GetComprobanteOutputFileName(Comp))
                    Else
                        fileName2 = String.Format(gc0013, Comp.FolioSeries, Comp.FolioNumber)
                    End If
                    diskOpts = New DiskFileDestinationOptions()
                    diskOpts.DiskFileName = String.Format(gc00141, selFolder, fileName2)
                    rptHT.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.WordForWindows
                    rptHT.ExportOptions.ExportFormatOptions = New PdfRtfWordFormatOptions()
                    rptHT.ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                    rptHT.ExportOptions.DestinationOptions = diskOpts
                    rptHT.Export()
                    diskOpts = Nothing
                    index = index + 1
                Catch ex As Exception
                    MessageBox.Show(String.Format(gc00006, ex.Message))
                End Try
            Next
            ' The tally has the same layout as the dated Export2PDF: exported count, then skipped
            ' count.
            MessageBox.Show(gc00221 & selFolder & gc00231 & index & gc00984 & Ctrl, gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Facturas-book variant of Export2Guardata2. Each number is resolved with
    ''' GetComprobanteByBookIdNum_Doc against the Facturas book id, and the prompts, counters and
    ''' messages otherwise match that method.
    ''' </summary>
    Public Sub Export2GuardataRECPAG(NumDoc As String)
        Dim MsgX As String = String.Empty
        Dim sw_succes As Integer = 0
        Dim sw_error As Integer = 0
        Dim Ends() As String
        Dim oConfig As eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
        Dim oPrj As CHK_Net.EntityObjects.CLS_ProjectInfo
        Dim oCMPB As New CLS_CompaniaBAL
        Dim oCPI As New CLS_CompaniaInfo
        Dim bol3 As New CLS_ComprobanteBAL
        Dim oCFDi As New CLS_ComprobanteInfo
        Dim bol4 As New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
        Dim ID_PAGO As Object
        Try
            oConfig = New Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            oCPI = oCMPB.GetCompaniaInfo()
            '//// Cargamos el proyecto.
            If oConfig IsNot Nothing AndAlso oConfig.Id > 0 Then
                If oConfig.IdGuardataProject > 0 Then
                    Guardata_ProjectID = oConfig.IdGuardataProject
                    Dim biz As New CHK_Net.BusinessLayer.CLS_LicenseServiceProxy
                    biz.LicenseServiceActive()
                    Dim gBiz As New CHK_Net.BusinessLayer.CLS_Project
                    oPrj = gBiz.GetProjectFromSys(Guardata_ProjectID)
                    If oPrj Is Nothing Then
                        oPrj = biz.GetProject(Guardata_ProjectID)
                    End If
                    Guardata_ConnectionString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(oPrj.EbookServer, oPrj.EbookUser, oPrj.EbookPassword, oPrj.EbookDatabase)
                    ' Unlike the viewer methods, CLS_Book is created here without setting
                    ' ConnectionString before GetBook is called.
                    Dim M As New eBook.BusinessLayer.CLS_Book()
                    Dim Rep As eBook.EntityObjects.CLS_BookInfo = M.GetBook(eDefaultBook.Facturas)
                    Dim HeaderTableName As String = Rep.HeaderTableName
                    Dim ID_Facturas As Integer = Rep.Id
                    Dim oExp As New CLS_Interface2Guardata
                    '//// Evaluamos para exportar multiples archivos XML.
                    If oPrj IsNot Nothing AndAlso oPrj.Id > 0 Then
                        If NumDoc.Contains(gc00012) Then
                            Ends = NumDoc.Split(gc00012)
                            If MessageBox.Show(String.Format(gc65754, Ends.Length), String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                For I As Integer = 0 To (Ends.Length - 1)

                                    Try
                                        ' Only IndexOutOfRangeException is counted per item; any
                                        ' other exception leaves the loop for the outer Catch and
                                        ' skips the tally message.
                                        oCFDi = bol3.GetComprobanteByBookIdNum_Doc(Ends(I), ID_Facturas)
                                        ID_PAGO = bol4.GetComplementoByNumDocP(CInt(Ends(I)), oCFDi.ComprobanteBookId)
                                        If Not String.IsNullOrEmpty(oCFDi.UUID) Then

                                            sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(oCFDi.EmisorRFC) AndAlso oCFDi.EmisorRFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, ID_PAGO, oCFDi.UUID)
                                        Else
                                            sw_error += 1
                                        End If
                                    Catch ex As IndexOutOfRangeException
                                        sw_error += 1
                                    End Try
                                Next
                            End If

                        Else 'Archivo unico

                            If MessageBox.Show(gc65752, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                oCFDi = bol3.GetComprobanteByBookIdNum_Doc(NumDoc, ID_Facturas)
                                ID_PAGO = bol4.GetComplementoByNumDocP(CInt(NumDoc), oCFDi.ComprobanteBookId)
                                If Not String.IsNullOrEmpty(oCFDi.UUID) Then
                                    sw_succes += oExp.Save_Pago(IIf(Not String.IsNullOrEmpty(oCFDi.EmisorRFC) AndAlso oCFDi.EmisorRFC <> oCPI.Rfc, gc652466, "Su CFDI fue cancelado."), Guardata_ConnectionString, ID_PAGO, oCFDi.UUID)
                                Else
                                    sw_error += 1
                                End If
                            End If
                        End If

                        '//// Informamos el resultado de la operacion.
                        If sw_error > 0 Then
                            MsgX = String.Format(gc652469, sw_error)
                        End If
                        MessageBox.Show(String.Format(gc652468, sw_succes, "Facturas - Pagos", MsgX), gc0002, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    Throw New Exception(gc34574)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(gc652467, ex.Message))
        End Try
    End Sub
End Class
