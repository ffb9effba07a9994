' Gathers the actions a form runs over electronic invoice records (comprobantes) picked in a grid:
' previewing, emailing, cancelling, copying, sending to FacturasFijas, exporting XML, PDF and
' Word, printing, keeping the grid layout on disk, and checking received records against the SAT.
' Most grid actions follow one path: read Id, BookId and Serie from each selected DataRowView, put
' them on a new CLS_ComprobanteInfo, reload it through CLS_ComprobanteBAL.GetComprobante, and hand
' the loaded record to a preview, mail, cancel or report call. A Boolean result is True only when
' a method reaches its Return True; an early Exit Function or a caught exception leaves the
' default False. Shared state sits outside the methods: gSystemConfig supplies directories and the
' document name, CONFIG holds connection strings that ChangeConfig99Connection rewrites and
' VerFormato depends on, and the Shared m_ErrorMessage carries the last cancellation-mail error.
Imports System.IO
Imports System.Xml
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.QuickInvoices

''' <summary>
''' Instances keep no state of their own between calls, because methods create the business-layer
''' objects they need on each call, so one instance can serve several grids. Only the ErrorMessage
''' property, backed by a Shared field, carries anything from one call to the next.
''' </summary>
Public Class CLS_Invoices

    ''' <summary>
    ''' Written by SendByMailSelectorRequestForCancellation when its send throws, and read back
    ''' through ErrorMessage. Because it is Shared, a message stored through one instance is visible
    ''' through every other. This class writes it only on failure, so it keeps the last failure
    ''' until the next one overwrites it or a caller sets ErrorMessage.
    ''' </summary>
    Public Shared m_ErrorMessage As String

    ''' <summary>
    ''' The numeric values matter. VerFormato adds these members to a List(Of String), where they
    ''' become the texts "0" to "3", and its Select Case matches those texts and uses the same
    ''' numbers as keys into ProjectsIds, so renumbering a member would send it to another branch.
    ''' The preview calls also pass a member to CLS_FacturaPreview.ShowPreviewSelector.
    ''' </summary>
    Public Enum eCFDModules
        Guardata = 0
        AuditaNet = 1
        ValidaNet = 2
        Facturak = 3
    End Enum
#Region "Properties"
    ''' <summary>
    ''' An instance property over the Shared m_ErrorMessage, so reading it on any instance returns
    ''' the value stored through any other.
    ''' </summary>
    Public Property ErrorMessage As String
        Get
            Return m_ErrorMessage
        End Get
        Set(ByVal value As String)
            m_ErrorMessage = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Previews the first selected row only, whatever the selection count. Unlike the other
    ''' PrintPreview, it neither refuses a multiple selection nor saves the record when values are
    ''' missing. It first points the global module name and directories at this application, then
    ''' reloads the record and opens the preview selector for the Guardata module. Returns False on
    ''' an empty selection or when anything throws, and in the latter case the grid selection is
    ''' cleared.
    ''' </summary>
    Function PrintPreview33(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            ' These globals are read by other code after this call. TempDirectory is the startup
            ' folder plus "\Temp" with no trailing separator, and ExportPDF, ExportWord and
            ' PrintPDF append LookForRPTPublished results straight onto it.
            gSystemConfig.ModuleName = "Facturas Electronicas"
            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\Temp"

            ' Exit Function leaves the Boolean result at its default, False, so callers can tell
            ' this case from a preview that ran.
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    ' If the selected object is not a DataRowView, TryCast gives Nothing and the
                    ' indexing throws; the Catch below then shows the message and clears the
                    ' selection. A DBNull Id fails the same way, in CInt.
                    Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                    Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                    Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString
                    Dim ComprobanteBAL As New CLS_ComprobanteBAL
                    Dim ComprobanteInfo As New CLS_ComprobanteInfo
                    ComprobanteInfo.Id = ComprobanteId
                    ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                    ComprobanteInfo.FolioSeries = FolioSeries
                    ' The new CLS_ComprobanteInfo only carries the keys (Id, book and series).
                    ' GetComprobante returns the loaded record, which replaces the local, so later
                    ' code sees the stored values rather than the seed.
                    ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)


                    ' The module passed is fixed at Guardata here, whichever grid the row came
                    ' from.
                    CLS_FacturaPreview.ShowPreviewSelector(ComprobanteInfo, eCFDModules.Guardata)

                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function


    ''' <summary>
    ''' Previews exactly one selected record. Zero rows shows a prompt, and more than one shows an
    ''' alert and clears the selection; both return False. Before previewing, it asks the business
    ''' layer whether the loaded record lacks values and saves it if so, so the preview opens on the
    ''' record as it stands after that save. Exceptions are shown and the selection is cleared.
    ''' </summary>
    Function PrintPreview(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            gSystemConfig.ModuleName = "Facturas Electronicas"
            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\Temp"

            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede visualizar un docuemnto a la ves, por favor no seleccione más de un {0}s.", gSystemConfig.DocumentName), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TempGridCheckMarksSelection.ClearSelection()
                    Exit Function
                Else
                    ' At this point the count is 1, since zero and several were handled above.
                    If TempGridCheckMarksSelection.SelectedCount > 0 Then
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString
                        Dim ComprobanteBAL As New CLS_ComprobanteBAL
                        Dim ComprobanteInfo As New CLS_ComprobanteInfo
                        ComprobanteInfo.Id = ComprobanteId
                        ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                        ComprobanteInfo.FolioSeries = FolioSeries
                        ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                        ' FaltanValoresEnComprobante and Save run on the same BAL instance, and
                        ' Save gets Nothing as its second argument. When nothing is missing, the
                        ' record is previewed without being written.
                        If ComprobanteBAL.FaltanValoresEnComprobante(ComprobanteInfo) Then
                            ComprobanteBAL.Save(ComprobanteInfo, Nothing)
                        End If
                        CLS_FacturaPreview.ShowPreviewSelector(ComprobanteInfo, eCFDModules.Guardata)

                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Overload for callers that already hold the DataRow rather than a grid selection. A Nothing
    ''' row does nothing and still returns True. Otherwise it reads Id, BookId and Serie from the
    ''' row, reloads the record and opens the Guardata preview, without the missing-values save the
    ''' grid overload performs. Errors are shown and return False.
    ''' </summary>
    Function PrintPreview(ByVal InvoiceRow As DataRow) As Boolean
        Try
            If InvoiceRow IsNot Nothing Then
                Dim ComprobanteId As Integer = CInt(InvoiceRow("Id"))
                Dim ComprobanteBookId As Integer = CInt(InvoiceRow("BookId"))
                Dim FolioSeries As String = InvoiceRow("Serie").ToString
                Dim ComprobanteBAL As New CLS_ComprobanteBAL
                Dim ComprobanteInfo As New CLS_ComprobanteInfo
                ComprobanteInfo.Id = ComprobanteId
                ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                ComprobanteInfo.FolioSeries = FolioSeries
                ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                CLS_FacturaPreview.ShowPreviewSelector(ComprobanteInfo, eCFDModules.Guardata)
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
        End Try
    End Function

    ''' <summary>
    ''' Emails every selected record after one Yes/No confirmation. For each row it reloads the
    ''' record, replaces its Email with the row's EmailReceptor column, and sends it through
    ''' SendByMailSelector; on a positive result it marks the row's EmailEnviados column. When
    ''' IsRefact is True the progress control is not touched at all, here or in Finally. Returns
    ''' True whenever the confirmation was answered, Yes or No, and nothing threw.
    ''' </summary>
    Function ReSendByEmail(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal XtraProgressControl1 As XtraProgressControl, Optional ByVal IsRefact As Boolean = False) As Boolean
        Try
            Dim i As Integer
            Dim ComprobanteInfo As CLS_ComprobanteInfo
            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            Dim Result As Integer

            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro.")
                Exit Function
            End If

            Dim R = MessageBox.Show(String.Format("¿Desea realizar el envio por correo de {0} documento(s) seleccionado(s)?", TempGridCheckMarksSelection.SelectedCount), "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If R = System.Windows.Forms.DialogResult.Yes Then
                ' With IsRefact False, the bar is sized to the selection so that one PerformStep
                ' per row brings it to its maximum; for example, 3 selected rows give MaxValue 3
                ' and three steps.
                If Not IsRefact Then
                    XtraProgressControl1.Visible = True
                    XtraProgressControl1.BringToFront()
                    XtraProgressControl1.Reset()
                    XtraProgressControl1.MaxValue = TempGridCheckMarksSelection.SelectedCount
                    ' The loop runs on the UI thread, so DoEvents is what lets the progress
                    ' control repaint between rows.
                    System.Windows.Forms.Application.DoEvents()
                End If
                For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                    Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                    Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                    Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                    ' Read from the grid rather than from the loaded record, and assigned after
                    ' GetComprobante. The address shown in the grid is therefore the one used,
                    ' even if the stored record holds another.
                    Dim EmailReceptor As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EmailReceptor").ToString

                    ComprobanteInfo = New CLS_ComprobanteInfo
                    ComprobanteInfo.Id = ComprobanteId
                    ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                    ComprobanteInfo.FolioSeries = FolioSeries
                    ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)
                    ComprobanteInfo.Email = EmailReceptor

                    ' SendByMailSelector rethrows failures, so one failing row ends the loop
                    ' through the Catch below. Rows sent before it keep their EmailEnviados mark,
                    ' and the remaining rows are not sent.
                    Result = SendByMailSelector(ComprobanteInfo)

                    If Result > 0 Then
                        ' Only the in-memory row view changes here; this method does not write the
                        ' mark to the database.
                        TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EmailEnviados") = 1
                    End If

                    If Not IsRefact Then
                        XtraProgressControl1.PerformStep()
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Next

                If Not IsRefact Then
                    XtraProgressControl1.Visible = False
                End If

                ' Result holds only the last row's outcome, so the message reflects the last
                ' record sent. For example, results 1, 0, 1 show success, while 1, 1, 0 show the
                ' error.
                If Result > 0 Then
                    MessageBox.Show("Envio realizado exitosamente.", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo realizar el envio del comprobante fiscal", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al enviar el comprobante fiscal.{0}", ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not IsRefact Then
                XtraProgressControl1.Visible = False
            End If
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Sends a record by mail, choosing between the two BAL send methods by report type in the same
    ''' way as SendByMailSelector; only the failure handling differs. Instead of rethrowing, the
    ''' Catch asks the user whether to continue. Whichever button is pressed, the function ends with
    ''' its default 0, so a failure and a send that returned 0 look the same to the caller.
    ''' </summary>
    Function SendAcuseByMailSelector(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        Try

            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo
            ' Print rule for this record. It may be Nothing, in which case only the document type
            ' can supply the report type, and Nothing is still passed on to the send call.
            PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo)

            Dim TipoComprobanteBal As New CLS_TipoComprobanteBAL
            Dim TipoComprobante As CLS_TipoComprobanteInfo = TipoComprobanteBal.GetTipoComprobante(ComprobanteInfo.OperationType)

            ' Report type precedence: start empty, take the document type's ReportType when
            ' present, then let a non-empty print template ReportType override it. For example,
            ' type "A1" with template "" gives "A1"; type "A1" with template "FEC77001S" gives
            ' "FEC77001S"; both missing leaves "" and takes the SendByMailEx branch.
            Dim ReportType As String = String.Empty
            If (TipoComprobante IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(TipoComprobante.ReportType)) Then
                ReportType = TipoComprobante.ReportType
            End If

            If (PrintTemplateInfo IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(PrintTemplateInfo.ReportType)) Then
                ReportType = PrintTemplateInfo.ReportType
            End If

            Dim Result As Integer
            ' String.Compare with ignoreCase True, so "fec77001s" also selects this branch. Only
            ' this report type sends with the client configuration; every other value, including
            ' empty, renders through a new XtraReportFactura.
            If String.Compare(ReportType, "FEC77001S", True) = 0 Then
                ' Loaded through a new CLS_ClientConfiguration on each call and passed to
                ' SendByMail together with the print rule.
                Dim ClientConfig As CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo = (New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration).GetConfig
                Result = ComprobanteBAL.SendByMail(ComprobanteInfo, ClientConfig, PrintTemplateInfo)
            Else
                Result = ComprobanteBAL.SendByMailEx(ComprobanteInfo, New XtraReportFactura, PrintTemplateInfo)
            End If

            Return Result
        Catch ex As Exception
            Dim Sw As DialogResult = MessageBox.Show(String.Format("El documento {0} del {1} con serie {2} no se envio por correo, desea continuar?", ComprobanteInfo.FolioNumber, gSystemConfig.DocumentName, ex.Message), "No enviado", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Sw = System.Windows.Forms.DialogResult.No Then
                Exit Function
            End If
        End Try
    End Function

    ''' <summary>
    ''' Uses the same report-type selection and send as SendAcuseByMailSelector and returns the
    ''' BAL's Integer result. ReSendByEmail treats a value above 0 as sent.
    ''' </summary>
    Function SendByMailSelector(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        Try

            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo
            PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo)

            Dim TipoComprobanteBal As New CLS_TipoComprobanteBAL
            Dim TipoComprobante As CLS_TipoComprobanteInfo = TipoComprobanteBal.GetTipoComprobante(ComprobanteInfo.OperationType)

            Dim ReportType As String = String.Empty
            If (TipoComprobante IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(TipoComprobante.ReportType)) Then
                ReportType = TipoComprobante.ReportType
            End If

            If (PrintTemplateInfo IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(PrintTemplateInfo.ReportType)) Then
                ReportType = PrintTemplateInfo.ReportType
            End If

            Dim Result As Integer

            If String.Compare(ReportType, "FEC77001S", True) = 0 Then
                Dim ClientConfig As CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo = (New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration).GetConfig
                Result = ComprobanteBAL.SendByMail(ComprobanteInfo, ClientConfig, PrintTemplateInfo)
            Else
                Result = ComprobanteBAL.SendByMailEx(ComprobanteInfo, New XtraReportFactura, PrintTemplateInfo)
            End If

            Return Result

        Catch ex As Exception
            ' Rethrows as a new Exception carrying only the message, so the caller's Catch sees
            ' the text but not the original exception type, stack or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Variant for cancellation requests. The BAL is created with EsSolicitudCancelacion set before
    ''' any call, so GetComprobantePrintRule and the send both run with that flag. Failures never
    ''' reach the caller as exceptions: the message goes to the Shared ErrorMessage and 0 is
    ''' returned, so a caller that gets 0 should read ErrorMessage.
    ''' </summary>
    Function SendByMailSelectorRequestForCancellation(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        Try

            ' The With initializer sets the flag on this instance only; the other methods here
            ' create their BAL without it.
            Dim ComprobanteBAL As New CLS_ComprobanteBAL With {.EsSolicitudCancelacion = True}
            Dim PrintTemplateInfo As CLS_PrintTemplateInfo
            PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo)

            Dim TipoComprobanteBal As New CLS_TipoComprobanteBAL
            Dim TipoComprobante As CLS_TipoComprobanteInfo = TipoComprobanteBal.GetTipoComprobante(ComprobanteInfo.OperationType)

            Dim ReportType As String = String.Empty
            If (TipoComprobante IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(TipoComprobante.ReportType)) Then
                ReportType = TipoComprobante.ReportType
            End If

            If (PrintTemplateInfo IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(PrintTemplateInfo.ReportType)) Then
                ReportType = PrintTemplateInfo.ReportType
            End If

            Dim Result As Integer
            If String.Compare(ReportType, "FEC77001S", True) = 0 Then
                Dim ClientConfig As CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo = (New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration).GetConfig
                Result = ComprobanteBAL.SendByMail(ComprobanteInfo, ClientConfig, PrintTemplateInfo)
            Else
                Result = ComprobanteBAL.SendByMailEx(ComprobanteInfo, New XtraReportFactura, PrintTemplateInfo)
            End If

            Return Result

        Catch ex As Exception
            ErrorMessage = ex.Message
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Copies each selected record into a new operation through
    ''' CopyAndCreateOperationFromComprobante, advancing the progress bar one step per row. The
    ''' completion message only appears when the loop ends without an exception. A failure stops the
    ''' loop, and copies made before it stay in place. Finally hides the bar and clears the
    ''' selection on every exit, the empty-selection one included.
    ''' </summary>
    Function CopyOperation(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal XtraProgressControl1 As XtraProgressControl) As Boolean
        Try

            Dim i As Integer
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    XtraProgressControl1.Visible = True
                    XtraProgressControl1.BringToFront()
                    XtraProgressControl1.Reset()
                    XtraProgressControl1.MaxValue = TempGridCheckMarksSelection.SelectedCount
                    System.Windows.Forms.Application.DoEvents()
                    For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                        ' Serie is trimmed here before being passed to the copy; the other grid
                        ' methods pass the Serie column untrimmed.
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString.Trim
                        Dim ComprobanteBAL As New CLS_ComprobanteBAL

                        ComprobanteBAL.CopyAndCreateOperationFromComprobante(ComprobanteId, ComprobanteBookId, FolioSeries)

                        XtraProgressControl1.PerformStep()
                        System.Windows.Forms.Application.DoEvents()
                    Next
                    XtraProgressControl1.Visible = False
                    MessageBox.Show("Proceso Finalizado", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al copiar documento.{0}", ex.Message))
        Finally
            XtraProgressControl1.Visible = False
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function


    ''' <summary>
    ''' Creates the re-invoicing copy of one record and returns the new operation id from
    ''' CopyAndCreateOperationFromComprobanteRefacturacion. The relation type, related UUID and the
    ''' FHAFacturaOriginalRefact date are passed straight through. On an exception the error is
    ''' shown and the Integer result stays at its default 0.
    ''' </summary>
    Function CopyOperationRefacturacion(ByVal SelectedCount As Integer, ByVal ComprobanteId As Integer, ByVal ComprobanteBookId As Integer, ByVal Serie As String, ByVal TipoRelacion As String, ByVal UUIDRelacionado As String, ByVal FHAFacturaOriginalRefact As DateTime) As Integer
        Try
            Dim CUR_OperationId As Integer
            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            CUR_OperationId = ComprobanteBAL.CopyAndCreateOperationFromComprobanteRefacturacion(ComprobanteId, ComprobanteBookId, Serie, TipoRelacion, UUIDRelacionado, FHAFacturaOriginalRefact)
            Return CUR_OperationId
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al copiar documento.{0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Sends each selected record to FacturasFijas with a single start date, asked for once before
    ''' the loop and applied to every row. A failure on a row stops the remaining ones. Finally
    ''' hides the progress bar and clears the selection on every exit.
    ''' </summary>
    Function SendInvoiceToFacturasFijas(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal XtraProgressControl1 As XtraProgressControl) As Boolean
        Try

            Dim i As Integer


            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro", "Alerta")
                Exit Function
            Else
                ' Asked for only when rows are selected, since it sits in the Else of the empty
                ' check. If the value the dialog returns cannot be converted, CDate throws and the
                ' Catch reports it before any row is sent.
                Dim DateSend As Date = CDate(CLS_OpenCommonDialogs.PerformDateParameterDialog("Proporcione la fecha  y hora de Inicio", "yyyy-MM-dd"))

                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    XtraProgressControl1.Visible = True
                    XtraProgressControl1.BringToFront()
                    XtraProgressControl1.Reset()
                    XtraProgressControl1.MaxValue = TempGridCheckMarksSelection.SelectedCount
                    System.Windows.Forms.Application.DoEvents()
                    For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                        Dim ComprobanteBAL As New CLS_ComprobanteBAL

                        ComprobanteBAL.SendOperationToFacturasFijas(ComprobanteId, ComprobanteBookId, FolioSeries, DateSend)

                        XtraProgressControl1.PerformStep()
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al intentar enviar el acumulador.{0}", ex.Message))
        Finally
            XtraProgressControl1.Visible = False
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function


    ''' <summary>
    ''' Follows the same flow as SendInvoiceToFacturasFijas but for pre-invoices: it reads the
    ''' PrefacturaId column instead of Id, calls SendOperationToFacturasFijas2, and shows no
    ''' progress. Finally clears the selection on every exit, including the empty-selection one.
    ''' </summary>
    Function SendPreFacToFacturasFijas(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            Dim i As Integer

            ' In a single-line If, every colon-separated statement belongs to Then, so Exit
            ' Function runs only when nothing is selected.
            If TempGridCheckMarksSelection.SelectedCount = 0 Then MessageBox.Show("Debe seleccionar al menos un registro", "Alerta") : Exit Function

            Dim DateSend As Date = CDate(CLS_OpenCommonDialogs.PerformDateParameterDialog("Proporcione la fecha  y hora de Inicio", "yyyy-MM-dd"))

            If TempGridCheckMarksSelection.SelectedCount > 0 Then
                For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1

                    ' The grid feeding this method must expose a PrefacturaId column. A missing
                    ' column makes the DataRowView indexer throw, and the Catch ends the batch.
                    Dim PrefacturaID As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("PrefacturaId"))
                    Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                    Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString

                    Dim ComprobanteBAL As New CLS_ComprobanteBAL

                    ComprobanteBAL.SendOperationToFacturasFijas2(PrefacturaID, ComprobanteBookId, FolioSeries, DateSend)

                Next
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al intentar enviar el acumulador.{0}", ex.Message))
        Finally
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Reads the cancellation flag through a fresh CLS_ComprobanteBAL, with CBool converting
    ''' whatever type CanceloDocumento has. In this file the flag is written only through the Shared
    ''' call CLS_ComprobanteBAL.SetCanceloDocumento, in Cancel and in CancelarFacturaImportada.
    ''' </summary>
    Function GetSeCancelo() As Boolean
        Dim ComprobanteBAL As New CLS_ComprobanteBAL
        Return CBool(ComprobanteBAL.CanceloDocumento)
    End Function
    ''' <summary>
    ''' Cancels one selected record; zero or several selected rows end early with False.
    ''' Confirmation is asked only for a plain cancel, since SeCancelaPago or IsRefact skip it and
    ''' proceed as if Yes. A record not yet cancelled goes through CancelaComprobante, and a
    ''' positive result copies its flags into the grid row and shows a confirmation. A record
    ''' already cancelled locally is re-sent to the SAT only when its version is 3.3, 4.0 or 4.1 and
    ''' its SAT flag is unset. Returns True only after a successful CancelaComprobante.
    ''' </summary>
    Function Cancel(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal XtraProgressControl1 As XtraProgressControl, Optional ByVal SeCancelaPago As Boolean = False, Optional ByVal IsRefact As Boolean = False) As Boolean
        Try
            Dim Result As Integer
            Dim seCanceloElCFDI As Boolean
            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro", "Alerta")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede cancelar un docuemnto a la ves, por favor no seleccione más de un {0}s.", gSystemConfig.DocumentName), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TempGridCheckMarksSelection.ClearSelection()
                    Exit Function
                Else
                    Dim ComprobanteInfo As CLS_ComprobanteInfo
                    Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                    Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                    Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString

                    ComprobanteInfo = New CLS_ComprobanteInfo
                    ComprobanteInfo.Id = ComprobanteId
                    ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                    ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)
                    ' Starts as Yes so that the SeCancelaPago and IsRefact paths continue without
                    ' a dialog.
                    Dim R As DialogResult = System.Windows.Forms.DialogResult.Yes

                    If Not SeCancelaPago AndAlso Not IsRefact Then
                        R = MessageBox.Show(String.Format("¿Desea cancelar el documento con FOLIO: " & ComprobanteInfo.FolioSeries & " y serie: " & ComprobanteInfo.FolioNumber & " ?", TempGridCheckMarksSelection.SelectedCount), "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    End If

                    If R = System.Windows.Forms.DialogResult.Yes Then
                        If Not IsRefact Then
                            XtraProgressControl1.Visible = True
                            XtraProgressControl1.BringToFront()
                            XtraProgressControl1.Reset()
                            XtraProgressControl1.MaxValue = TempGridCheckMarksSelection.SelectedCount
                            System.Windows.Forms.Application.DoEvents()
                        End If

                        ' IsCancelled is the local flag, while isCancelledSAT tells whether the
                        ' SAT side is cancelled too. A record cancelled only locally gets its SAT
                        ' cancellation retried instead of a second local cancel.
                        If ComprobanteInfo.IsCancelled Then
                            Dim tmpComprobanteVersion As String = ComprobanteInfo.Version
                            ' The SAT retry applies to these three version texts only; any other
                            ' version, such as "3.2", just shows the already-cancelled notice.
                            If tmpComprobanteVersion = "3.3" OrElse tmpComprobanteVersion = "4.0" OrElse tmpComprobanteVersion = "4.1" Then
                                If ComprobanteInfo.isCancelledSAT Then
                                    MessageBox.Show("El " & gSystemConfig.DocumentName & ": " & ComprobanteInfo.FolioSeries & " " & ComprobanteInfo.FolioNumber & " ya ha sido cancelado antes en el SAT.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' Stores the SAT-cancelled state in the flag GetSeCancelo
                                    ' reads, although nothing was cancelled in this call.
                                    CLS_ComprobanteBAL.SetCanceloDocumento(True)
                                Else
                                    MessageBox.Show("El " & gSystemConfig.DocumentName & ": " & ComprobanteInfo.FolioSeries & " " & ComprobanteInfo.FolioNumber & " ya ha sido cancelado antes en la base de datos, mas no en el SAT.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' The second argument is False here, as in the other
                                    ' CancelaCFDIRetry and CancelaComprobante calls in this file.
                                    ' A positive result is reported to the user as a sent request.
                                    Result = ComprobanteBAL.CancelaCFDIRetry(ComprobanteInfo, False)
                                    If Result > 0 Then
                                        MessageBox.Show("Solicitud de cancelación enviada exitosamente", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                End If
                            Else
                                MessageBox.Show("El " & gSystemConfig.DocumentName & ": " & ComprobanteInfo.FolioSeries & " " & ComprobanteInfo.FolioNumber & " ya ha sido cancelado antes.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                        Else
                            Result = ComprobanteBAL.CancelaComprobante(ComprobanteInfo, False)
                            If Result > 0 Then
                                ' The grid flags are taken from ComprobanteInfo as it stands after
                                ' CancelaComprobante, written as 1 or 0, so the row shows whatever
                                ' state that call left on the record.
                                TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("EsCancelado") = If(ComprobanteInfo.IsCancelled, 1, 0)
                                TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("EsCanceladoSAT") = If(ComprobanteInfo.isCancelledSAT, 1, 0)
                                ' Set only after a positive CancelaComprobante result. The
                                ' already-cancelled paths leave it False and therefore end at the
                                ' Exit Function below, returning False.
                                seCanceloElCFDI = True
                            End If
                        End If

                        If Not IsRefact Then
                            XtraProgressControl1.PerformStep()
                            System.Windows.Forms.Application.DoEvents()
                            XtraProgressControl1.Visible = False
                        End If

                        If seCanceloElCFDI Then

                            ' The DirectCast types the new object as
                            ' CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL,
                            ' which fixes which LoadGeneralConfiguracion is called. The configured
                            ' CFD version only chooses the wording of the message.
                            Dim rContabilidad = DirectCast(New CLS_GeneralConfigBAL, CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                            ' For versions 3.3 and 3.2 and the manual 4.0 setting, the user is
                            ' told a cancellation request was sent; any other configured version
                            ' gets the cancelled-successfully text.
                            If rContabilidad.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.FacturaElectronica33 OrElse rContabilidad.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.FacturaElectronica32 OrElse rContabilidad.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.ManualVersion40 Then
                                If Result > 0 Then
                                    MessageBox.Show("Solicitud de cancelación enviada exitosamente", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    MessageBox.Show("El " & gSystemConfig.DocumentName & " se cancelo con exito", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Else
                                MessageBox.Show("El " & gSystemConfig.DocumentName & " se cancelo con exito", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If


                        Else
                            Exit Function
                        End If

                    Else
                        Exit Function
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cancelar el documento.{0}", ex.Message))
        Finally
            ' Guarded like the other progress calls, so an IsRefact caller's control is not
            ' touched here either.
            If Not IsRefact Then
                XtraProgressControl1.Visible = False
            End If
        End Try

    End Function

    ''' <summary>
    ''' Cancels an imported invoice found by UUID and date. It then sets the flag behind
    ''' SetCanceloDocumento to whether CancelaComprobanteImportado returned a non-zero value, so a
    ''' negative value counts as cancelled too. Errors are rethrown with only their message, and in
    ''' that case the flag keeps its previous value.
    ''' </summary>
    Sub CancelarFacturaImportada(ByVal uuid As String, ByVal fecha As Date)
        Try
            Dim objBal As New CLS_ComprobanteBAL
            Dim objCom As New CLS_ComprobanteInfo
            objCom = objBal.GetComprobanteByUuidFecha(uuid, fecha)
            CLS_ComprobanteBAL.SetCanceloDocumento(objBal.CancelaComprobanteImportado(objCom) <> 0)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Cancels every selected record after one confirmation. Per row, records not yet cancelled go
    ''' through CancelaComprobante and, on success, get both grid flags set to 1. Records already
    ''' cancelled with version 3.3 or 4.0 get a SAT retry, and other cancelled versions show a
    ''' notice. The final success message appears once the loop finishes, whatever each row's
    ''' result; an exception stops the loop after the rows before it. Returns True when the dialog
    ''' was answered and nothing threw.
    ''' </summary>
    Function CancelMany(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal XtraProgressControl1 As XtraProgressControl) As Boolean
        Try
            Dim i As Integer
            Dim ComprobanteInfo As CLS_ComprobanteInfo
            Dim ComprobanteBAL As New CLS_ComprobanteBAL
            Dim Result As Integer
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro", "Alerta")
                Exit Function
            Else
                Dim R = MessageBox.Show(String.Format("¿Desea cancelar {0} " & gSystemConfig.DocumentName & "(s)?", TempGridCheckMarksSelection.SelectedCount), "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If R = System.Windows.Forms.DialogResult.Yes Then
                    For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString

                        ComprobanteInfo = New CLS_ComprobanteInfo
                        ComprobanteInfo.Id = ComprobanteId
                        ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                        ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                        ' The progress control is reset to the full selection as maximum inside
                        ' the loop and hidden again at the end of the same iteration, so each row
                        ' shows the bar one step along before it disappears.
                        XtraProgressControl1.Visible = True
                        XtraProgressControl1.BringToFront()
                        XtraProgressControl1.Reset()
                        XtraProgressControl1.MaxValue = TempGridCheckMarksSelection.SelectedCount
                        System.Windows.Forms.Application.DoEvents()
                        If ComprobanteInfo.IsCancelled Then
                            Dim tmpComprobanteVersion = ComprobanteInfo.Version
                            If tmpComprobanteVersion = "3.3" OrElse tmpComprobanteVersion = "4.0" Then
                                Result = ComprobanteBAL.CancelaCFDIRetry(ComprobanteInfo, False)
                                If Result > 0 Then
                                End If
                            Else
                                MessageBox.Show("El " & gSystemConfig.DocumentName & ": " & ComprobanteInfo.FolioSeries & " " & ComprobanteInfo.FolioNumber & " ya ha sido cancelado antes.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End If
                        Else
                            Result = ComprobanteBAL.CancelaComprobante(ComprobanteInfo, False)
                            If Result > 0 Then
                                ' Both flags are set to 1 outright, not copied from
                                ' ComprobanteInfo as Cancel does.
                                TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EsCancelado") = 1
                                TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EsCanceladoSAT") = 1
                            End If
                        End If

                        XtraProgressControl1.PerformStep()
                        System.Windows.Forms.Application.DoEvents()
                        XtraProgressControl1.Visible = False
                    Next
                    MessageBox.Show("Cancelación realizada exitosamente.", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cancelar el documento.{0}", ex.Message))
        Finally
            XtraProgressControl1.Visible = False
        End Try
    End Function

    ''' <summary>
    ''' Shows the stored XML of one selected record in a modal xFEC750010 dialog owned by
    ''' ParentForm. Zero or several selected rows end early with False, and an exception is shown
    ''' and clears the selection. Returns True after the dialog closes.
    ''' </summary>
    Function ShowXML(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal ParentForm As Form) As Boolean
        Try
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede visualizar un docuemnto a la ves, por favor no seleccione más de un {0}s.", gSystemConfig.DocumentName), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TempGridCheckMarksSelection.ClearSelection()
                    Exit Function
                Else
                    If TempGridCheckMarksSelection.SelectedCount > 0 Then
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString
                        Dim ComprobanteBAL As New CLS_ComprobanteBAL
                        Dim ComprobanteInfo As New CLS_ComprobanteInfo
                        ComprobanteInfo.Id = ComprobanteId
                        ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                        ComprobanteInfo.FolioSeries = FolioSeries
                        ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                        Dim frmViewXMLGeneric As New xFEC750010(ComprobanteInfo)
                        frmViewXMLGeneric.ShowDialog(ParentForm)
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Opens the PDF preview for one selected record through CLS_FacturaPreview.ShowPreviewPDF,
    ''' with True as the second argument, whereas VerFormato passes False to the same call. The
    ''' selection rules and error handling match ShowXML.
    ''' </summary>
    Function ShowPDF(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal ParentForm As Form) As Boolean
        Try
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede visualizar un docuemnto a la ves, por favor no seleccione más de un {0}s.", gSystemConfig.DocumentName), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TempGridCheckMarksSelection.ClearSelection()
                    Exit Function
                Else
                    If TempGridCheckMarksSelection.SelectedCount > 0 Then
                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString
                        Dim ComprobanteBAL As New CLS_ComprobanteBAL
                        Dim ComprobanteInfo As New CLS_ComprobanteInfo
                        ComprobanteInfo.Id = ComprobanteId
                        ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                        ComprobanteInfo.FolioSeries = FolioSeries
                        ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                        CLS_FacturaPreview.ShowPreviewPDF(ComprobanteInfo, True)
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Shows the cancellation acknowledgement of one selected record in a modal xFEC770010 dialog
    ''' owned by ParentForm. Two checks guard it: the grid row's EsCanceladoSAT column must be true,
    ''' and the reloaded record must have a non-Nothing AcuseCancelado. Failing the first returns
    ''' False; failing the second shows a notice, clears the selection and still returns True.
    ''' </summary>
    Function ShowAcuse(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal ParentForm As Form) As Boolean
        Try
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede visualizar un docuemnto a la ves, por favor no seleccione más de un {0}s.", gSystemConfig.DocumentName), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TempGridCheckMarksSelection.ClearSelection()
                    Exit Function
                Else
                    If TempGridCheckMarksSelection.SelectedCount > 0 Then
                        ' Checked on the grid value before any database read, so a row the grid
                        ' shows as not SAT-cancelled is refused without loading it. A DBNull in
                        ' that column makes CBool throw, which the Catch reports.
                        If CBool(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("EsCanceladoSAT")) = False Then
                            MessageBox.Show("No hay acuse de cancelado disponible más que para los documentos cancelados, verifique al consolidor el estatus de este documento.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            TempGridCheckMarksSelection.ClearSelection()
                            Exit Function
                        End If


                        Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                        Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                        Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString

                        Dim ComprobanteBAL As New CLS_ComprobanteBAL
                        Dim ComprobanteInfo As New CLS_ComprobanteInfo
                        ComprobanteInfo.Id = ComprobanteId
                        ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                        ComprobanteInfo.FolioSeries = FolioSeries
                        ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                        ' Only Nothing is refused here; an empty string would still open the
                        ' dialog.
                        If ComprobanteInfo.AcuseCancelado IsNot Nothing Then

                            Dim frmViewXMLGeneric As New xFEC770010(ComprobanteInfo)
                            frmViewXMLGeneric.ShowDialog(ParentForm)

                        Else
                            MessageBox.Show("El documento no tiene un acuse de cancelado disponible", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            TempGridCheckMarksSelection.ClearSelection()
                        End If
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Runs CLS_Addenda.VerifyAddenda on the first selected row only, even with several selected.
    ''' The success message is shown once VerifyAddenda returns, and anything it throws goes to the
    ''' Catch instead. Returns False on an empty selection or an error.
    ''' </summary>
    Function AddAddenda(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Id"))
                    Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("BookId"))
                    Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Serie").ToString
                    Dim ComprobanteBAL As New CLS_ComprobanteBAL
                    Dim ComprobanteInfo As New CLS_ComprobanteInfo
                    ComprobanteInfo.Id = ComprobanteId
                    ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                    ComprobanteInfo.FolioSeries = FolioSeries

                    ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                    CLS_Addenda.VerifyAddenda(ComprobanteInfo)

                    MessageBox.Show("Se agrego la addenda exitosamente", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al agregar la addenda.{0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Writes the stored XML of each selected record into a folder the user picks, one file per
    ''' record, named by GetComprobanteOutputFileName plus ".xml". Version 3.2 records are skipped
    ''' without a message, and files that already exist are left untouched. The final message names
    ''' the folder either way.
    ''' </summary>
    Function ExportXML(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            Dim i As Integer


            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim R = MessageBox.Show("¿Desea exportar los XML?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If R = System.Windows.Forms.DialogResult.Yes Then

                        ' The dialog's result is not examined. Cancelling leaves SelectedPath
                        ' empty, and the test below handles that case.
                        Dim FBD As New FolderBrowserDialog
                        FBD.ShowDialog()

                        Dim SelectedPath As String = FBD.SelectedPath
                        If SelectedPath = String.Empty Then
                            MessageBox.Show("Debe selccionar alguna carpeta para exportar")
                            Exit Function
                        End If
                        ' Appends the separator once so that each file name can be concatenated
                        ' directly: for example, C:\Out becomes C:\Out\, giving C:\Out\name.xml.
                        SelectedPath = SelectedPath & "\"
                        For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                            Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                            Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                            Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                            Dim ComprobanteBAL As New CLS_ComprobanteBAL
                            Dim ComprobanteInfo As New CLS_ComprobanteInfo
                            ComprobanteInfo.Id = ComprobanteId
                            ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                            ComprobanteInfo.FolioSeries = FolioSeries

                            ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                            If ComprobanteInfo.Version <> "3.2" Then
                                Dim xmlDoc As New XmlDocument()
                                ' The trimmed text is parsed and then saved through XmlDocument,
                                ' so malformed XML throws here. The Catch then ends the whole
                                ' export, and the files already written are kept.
                                xmlDoc.LoadXml(ComprobanteInfo.CFDXML.Trim)
                                Dim Fn As String = String.Empty

                                Fn = String.Format("{0}.xml", ComprobanteBAL.GetComprobanteOutputFileName(ComprobanteInfo))
                                ' An existing file with the same name is kept and this record is
                                ' skipped without notice, so re-exporting into the same folder
                                ' does not refresh older files.
                                If (Not System.IO.File.Exists(SelectedPath & Fn)) Then
                                    xmlDoc.Save(SelectedPath & Fn)
                                End If
                            End If
                        Next

                        MessageBox.Show("Los XML han sido exportados a la siguiente carpeta:" & vbNewLine & SelectedPath, "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function
    ''' <summary>
    ''' Exports the cancellation acknowledgement XML of each selected record to a chosen folder. The
    ''' row's EsCanceladoSAT column decides eligibility before the reloaded record's AcuseCancelado
    ''' is checked. Ineligible rows get one notice each and the loop continues. The final message
    ''' names the folder whether or not anything was written.
    ''' </summary>
    Function ExportAcuseCancelado(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            Dim i As Integer


            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim R = MessageBox.Show("¿Desea exportar los Acuses de cancelación?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If R = System.Windows.Forms.DialogResult.Yes Then

                        Dim FBD As New FolderBrowserDialog
                        FBD.ShowDialog()

                        Dim SelectedPath As String = FBD.SelectedPath
                        If SelectedPath = String.Empty Then
                            MessageBox.Show("Debe selccionar alguna carpeta para exportar")
                            Exit Function
                        End If
                        SelectedPath = SelectedPath & "\"
                        For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                            Dim EsCanceladoSAT As Boolean = CBool(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EsCanceladoSAT"))
                            Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                            Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                            Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                            Dim ComprobanteBAL As New CLS_ComprobanteBAL
                            Dim ComprobanteInfo As New CLS_ComprobanteInfo
                            ComprobanteInfo.Id = ComprobanteId
                            ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                            ComprobanteInfo.FolioSeries = FolioSeries

                            ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                            ' Uses the grid value read at the top of the iteration, not the
                            ' reloaded record's isCancelledSAT.
                            If EsCanceladoSAT = True Then
                                If ComprobanteInfo.AcuseCancelado IsNot Nothing Then
                                    If ComprobanteInfo.Version <> "3.2" Then
                                        Dim xmlDoc As New XmlDocument()
                                        xmlDoc.LoadXml(ComprobanteInfo.AcuseCancelado)
                                        Dim Fn As String = String.Empty

                                        ' The name is the prefix followed by
                                        ' GetComprobanteOutputFileName's result, with nothing
                                        ' appended; for example, a result of A-15 gives
                                        ' Acuse_de_Cancelado_A-15. As in ExportXML, an existing
                                        ' file of that name is kept.
                                        Fn = String.Format("Acuse_de_Cancelado_{0}", ComprobanteBAL.GetComprobanteOutputFileName(ComprobanteInfo))
                                        If (Not System.IO.File.Exists(SelectedPath & Fn)) Then
                                            xmlDoc.Save(SelectedPath & Fn)
                                        End If

                                    End If
                                Else
                                    MessageBox.Show("El documento con FOLIO: " & ComprobanteInfo.FolioSeries.ToString & ComprobanteInfo.FolioNumber & ", no tiene un acuse de cancelado disponible", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Else
                                MessageBox.Show("El documento con FOLIO: " & ComprobanteInfo.FolioSeries.ToString & ComprobanteInfo.FolioNumber & ", no esta cancelado", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Next

                        MessageBox.Show("Los Acuses y XML han sido exportados a la siguiente carpeta:" & vbNewLine & SelectedPath, "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Convenience overload for issued documents that passes eCFDDirection.Emitido.
    ''' </summary>
    Function ExportPDF(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Return ExportPDF(TempGridCheckMarksSelection, CLS_ComprobanteInfo.eCFDDirection.Emitido)
    End Function

    ''' <summary>
    ''' Renders each selected record into a PDF in a chosen folder. For received documents, a stored
    ''' PDF attachment, when one is named, is copied out as is. Otherwise the record's report data
    ''' is loaded, a layout is chosen from its print rule, and Crystal Reports exports it. Version
    ''' 3.2 records and rows whose data set is empty are skipped without a message. Returns True
    ''' once the confirmation is answered, even with No, but False when no folder is chosen or
    ''' anything throws.
    ''' </summary>
    Function ExportPDF(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection, ByVal CfdDirection As CLS_ComprobanteInfo.eCFDDirection) As Boolean
        Try
            Dim i As Integer
            Dim ComprobanteInfo As CLS_ComprobanteInfo

            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim R = MessageBox.Show("¿Desea exportar sus PDF?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If R = System.Windows.Forms.DialogResult.Yes Then

                        ' One ReportDocument serves every row; each iteration loads its own layout
                        ' and data into it before exporting.
                        Dim ExReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        Dim ComprobanteBAL As CLS_ComprobanteBAL
                        Dim ds As DataSet
                        Dim strReportLayout As String
                        Dim diskOpts As CrystalDecisions.Shared.DiskFileDestinationOptions = Nothing

                        Dim FBD As New FolderBrowserDialog
                        FBD.ShowDialog()

                        Dim SelectedPath As String = FBD.SelectedPath
                        If SelectedPath = String.Empty Then
                            MessageBox.Show("Debe selccionar alguna carpeta para exportar")
                            Exit Function
                        End If
                        SelectedPath = SelectedPath & "\"
                        For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                            Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                            Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                            Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                            ComprobanteBAL = New CLS_ComprobanteBAL
                            ComprobanteInfo = New CLS_ComprobanteInfo
                            ComprobanteInfo.Id = ComprobanteId
                            ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                            ComprobanteInfo.FolioSeries = FolioSeries
                            ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                            If ComprobanteInfo.Version <> "3.2" Then
                                Dim objSerieBAL As New CLS_SerieBAL
                                Dim SerieInfo As New CLS_SerieInfo
                                ' Issued documents use the series from their own row, while
                                ' received documents look up the fixed series "XX", whose settings
                                ' then feed GetReportDataSource.
                                If CfdDirection = CLS_ComprobanteInfo.eCFDDirection.Emitido Then
                                    SerieInfo = objSerieBAL.GetSeriesBySerie(FolioSeries)
                                Else
                                    SerieInfo = objSerieBAL.GetSeriesBySerie("XX")
                                End If

                                ' For received documents, a file named in the eFacturasPDF /
                                ' PDFViewPort attachment takes priority over rendering, and
                                ' Continue For skips the report for that row.
                                If CfdDirection = CLS_ComprobanteInfo.eCFDDirection.Recibido Then
                                    Dim ffaBal As New CLS_FileFieldAttachmentBAL
                                    If String.IsNullOrEmpty(ffaBal.GetFileName(ComprobanteInfo.OperationBookId, "eFacturasPDF", ComprobanteInfo.OperationId, "PDFViewPort")) = False Then
                                        Dim ComprobantePDF() As Byte = ffaBal.GetFileData(ComprobanteInfo.OperationBookId, "eFacturasPDF", ComprobanteInfo.OperationId, "PDFViewPort")
                                        ' A file name with no data skips the row entirely, with no
                                        ' report rendered in its place.
                                        If ComprobantePDF Is Nothing Then Continue For

                                        Dim pdfFileName As String = $"{ComprobanteBAL.GetComprobanteOutputFileName(ComprobanteInfo)}.pdf"

                                        PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile($"{SelectedPath}{pdfFileName}", ComprobantePDF)
                                        Continue For
                                    End If
                                End If

                                ' Nothing, or a data set with no tables, skips the row without a
                                ' message.
                                ds = ComprobanteBAL.GetReportDataSource(ComprobanteInfo, SerieInfo)
                                If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then
                                    Dim PrintTemplateInfo As CLS_PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo, SerieInfo, ds)
                                    strReportLayout = String.Empty

                                    ' A print rule supplies the layout through
                                    ' CLS_PrintTemplateBAL; without one, the BAL picks the
                                    ' record's published layout. Either result is appended to
                                    ' TempDirectory as it stands.
                                    If PrintTemplateInfo IsNot Nothing Then
                                        Dim PrintTemplateBAL As New CLS_PrintTemplateBAL
                                        strReportLayout = gSystemConfig.TempDirectory & PrintTemplateBAL.LookForRPTPublished(PrintTemplateInfo)
                                    Else
                                        strReportLayout = gSystemConfig.TempDirectory & ComprobanteBAL.LookForRPTPublished(ComprobanteInfo)
                                    End If

                                    Dim Fn As String = String.Empty
                                    ' The missing-values save happens only for issued documents,
                                    ' so received records are rendered without being written.
                                    If ComprobanteBAL.FaltanValoresEnComprobante(ComprobanteInfo) AndAlso CfdDirection = CLS_ComprobanteInfo.eCFDDirection.Emitido Then
                                        ComprobanteBAL.Save(ComprobanteInfo, Nothing)
                                    End If
                                    ExReport.Load(strReportLayout)
                                    ExReport.SetDataSource(ds)
                                    Dim QRParametersBAL As New CLS_ComprobanteBAL
                                    ' A separate BAL instance loads the QR code parameters into
                                    ' the report after its data source is set.
                                    QRParametersBAL.LoadQRCodeParameters(ExReport, ComprobanteInfo)

                                    Fn = String.Format("{0}.pdf", ComprobanteBAL.GetComprobanteOutputFileName(ComprobanteInfo))

                                    diskOpts = New CrystalDecisions.Shared.DiskFileDestinationOptions
                                    ' The file name is the one GetComprobanteOutputFileName
                                    ' returns with .pdf, as ExportXML names its files with .xml,
                                    ' so both exports can share a folder.
                                    diskOpts.DiskFileName = String.Format("{0}{1}", SelectedPath, Fn)
                                    ExReport.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                                    ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                                    ExReport.ExportOptions.ExportFormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                                    ' Of the two ExportFormatType assignments, the later one,
                                    ' PortableDocFormat, is the one in effect when Export runs.
                                    ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                                    ExReport.ExportOptions.DestinationOptions = diskOpts
                                    ExReport.Export()
                                    diskOpts = Nothing

                                    Dim QRCodeBAL As New CLS_QRCodeBAL
                                    QRCodeBAL.ConnectionString = CONFIG.SystemConnectionString
                                End If
                            End If
                        Next

                        MessageBox.Show("Los PDF han sido exportados a la siguiente carpeta:" & vbNewLine & SelectedPath, "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' Reached whether the confirmation was answered Yes or No.
                    Return True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function


    ''' <summary>
    ''' Exports a Word document of each selected record to a chosen folder. It follows the same
    ''' data-set and layout steps as ExportPDF, but without the version filter, the
    ''' received-document handling or the missing-values save. After each export it calls
    ''' DeleteQRCode for the record using CONFIG.SystemConnectionString. Returns True once the
    ''' confirmation is answered, and False when no folder is chosen or anything throws.
    ''' </summary>
    Function ExportWord(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            Dim i As Integer


            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim R = MessageBox.Show("¿Desea exportar sus reportes?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If R = System.Windows.Forms.DialogResult.Yes Then

                        Dim ExReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        Dim ComprobanteInfo As CLS_ComprobanteInfo
                        Dim ComprobanteBAL As CLS_ComprobanteBAL
                        Dim SerieInfo As CLS_SerieInfo
                        Dim ds As DataSet
                        Dim strReportLayout As String
                        Dim diskOpts As CrystalDecisions.Shared.DiskFileDestinationOptions = Nothing


                        Dim FBD As New FolderBrowserDialog
                        FBD.ShowDialog()

                        Dim SelectedPath As String = FBD.SelectedPath
                        If SelectedPath = String.Empty Then
                            MessageBox.Show("Debe selccionar alguna carpeta para exportar")
                            Exit Function
                        End If
                        SelectedPath = SelectedPath & "\"
                        For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                            Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                            Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                            Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                            ComprobanteBAL = New CLS_ComprobanteBAL
                            ComprobanteInfo = New CLS_ComprobanteInfo
                            ComprobanteInfo.Id = ComprobanteId
                            ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                            ComprobanteInfo.FolioSeries = FolioSeries
                            ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                            Dim objSerieBAL As New CLS_SerieBAL
                            SerieInfo = New CLS_SerieInfo
                            SerieInfo = objSerieBAL.GetSeriesBySerie(FolioSeries)

                            ds = ComprobanteBAL.GetReportDataSource(ComprobanteInfo, SerieInfo)

                            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then

                                Dim PrintTemplateInfo As CLS_PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo, SerieInfo, ds)
                                strReportLayout = String.Empty

                                If PrintTemplateInfo IsNot Nothing Then
                                    Dim PrintTemplateBAL As New CLS_PrintTemplateBAL
                                    strReportLayout = gSystemConfig.TempDirectory & PrintTemplateBAL.LookForRPTPublished(PrintTemplateInfo)
                                Else
                                    strReportLayout = gSystemConfig.TempDirectory & ComprobanteBAL.LookForRPTPublished(ComprobanteInfo)
                                End If

                                ExReport.Load(strReportLayout)
                                ExReport.SetDataSource(ds)
                                Dim QRParametersBAL As New CLS_ComprobanteBAL
                                QRParametersBAL.LoadQRCodeParameters(ExReport, ComprobanteInfo)

                                Dim Fn As String = String.Empty
                                ' The name is Factura_ plus the trimmed series and trimmed folio
                                ' number: for example, series "A " and folio 15 give
                                ' Factura_A15.doc. Two records in one batch with the same series
                                ' and folio produce the same name.
                                Fn = String.Format("Factura_{0}{1}.doc", ComprobanteInfo.FolioSeries.ToString.Trim, ComprobanteInfo.FolioNumber.ToString.Trim)

                                diskOpts = New CrystalDecisions.Shared.DiskFileDestinationOptions
                                diskOpts.DiskFileName = String.Format("{0}{1}", SelectedPath, Fn)
                                ExReport.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

                                ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                                ExReport.ExportOptions.ExportFormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                                ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows

                                ExReport.ExportOptions.DestinationOptions = diskOpts
                                ExReport.Export()
                                diskOpts = Nothing

                                Dim QRCodeBAL As New CLS_QRCodeBAL
                                QRCodeBAL.ConnectionString = CONFIG.SystemConnectionString
                                ' Runs only for rows that were exported, since it sits inside the
                                ' data-set check.
                                QRCodeBAL.DeleteQRCode(ComprobanteInfo)
                            End If
                        Next

                        MessageBox.Show("Los Word han sido exportados a la siguiente carpeta:" & vbNewLine & SelectedPath, "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Return True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Prints each selected record on the default printer, with one copy count asked once for the
    ''' whole batch. The data-set, print-rule and layout steps follow ExportPDF, and records with
    ''' missing values are saved before printing. An invalid copy count prints nothing and still
    ''' returns True, while an empty selection or an exception returns False.
    ''' </summary>
    Function PrintPDF(ByVal TempGridCheckMarksSelection As GridCheckMarksSelection) As Boolean
        Try
            Dim i As Integer
            Dim ComprobanteInfo As CLS_ComprobanteInfo

            If TempGridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else
                If TempGridCheckMarksSelection.SelectedCount > 0 Then
                    Dim R = MessageBox.Show("¿Desea imprimir sus reportes?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If R = System.Windows.Forms.DialogResult.Yes Then

                        Dim ExReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        Dim ComprobanteBAL As CLS_ComprobanteBAL
                        Dim SerieInfo As CLS_SerieInfo
                        Dim ds As DataSet
                        Dim strReportLayout As String
                        Dim NumberOfCopy As String
                        Dim diskOpts As CrystalDecisions.Shared.DiskFileDestinationOptions = Nothing

                        NumberOfCopy = CLS_OpenCommonDialogs.PerformTextParameterDialog("Numero de copias", "Ingresar el numero de copias por registro", 5, Nothing)

                        ' Accepts text that IsNumeric approves and that CInt turns into a positive
                        ' value. For example, "3" prints 3 copies of each record, while "0" or
                        ' "abc" shows the message and prints nothing. CInt rounds half to even, so
                        ' "1.5" and "2.5" both give 2 copies, and "0.4" becomes 0 and is refused.
                        ' A value too large for Integer throws, and the Catch reports it.
                        If String.IsNullOrEmpty(NumberOfCopy) OrElse Not IsNumeric(NumberOfCopy) OrElse CInt(NumberOfCopy) <= 0 Then
                            MessageBox.Show("Debe proporcionar un numero de copias correcto")
                        Else

                            For i = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                                Dim ComprobanteId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Id"))
                                Dim ComprobanteBookId As Integer = CInt(TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("BookId"))
                                Dim FolioSeries As String = TryCast(TempGridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Serie").ToString
                                ComprobanteBAL = New CLS_ComprobanteBAL
                                ComprobanteInfo = New CLS_ComprobanteInfo
                                ComprobanteInfo.Id = ComprobanteId
                                ComprobanteInfo.ComprobanteBookId = ComprobanteBookId
                                ComprobanteInfo.FolioSeries = FolioSeries
                                ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)

                                Dim objSerieBAL As New CLS_SerieBAL
                                SerieInfo = New CLS_SerieInfo
                                SerieInfo = objSerieBAL.GetSeriesBySerie(FolioSeries)

                                ds = ComprobanteBAL.GetReportDataSource(ComprobanteInfo, SerieInfo)

                                If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then

                                    Dim PrintTemplateInfo As CLS_PrintTemplateInfo = ComprobanteBAL.GetComprobantePrintRule(ComprobanteInfo, SerieInfo, ds)
                                    strReportLayout = String.Empty

                                    If PrintTemplateInfo IsNot Nothing Then
                                        Dim PrintTemplateBAL As New CLS_PrintTemplateBAL
                                        strReportLayout = gSystemConfig.TempDirectory & PrintTemplateBAL.LookForRPTPublished(PrintTemplateInfo)

                                    Else
                                        ' Carta porte documents without a print template use
                                        ' the report record R_AddendaRensavoFacturas, located
                                        ' from the startup path rather than TempDirectory. If
                                        ' that record is missing, the exception aborts the
                                        ' rest of the batch.
                                        If ComprobanteInfo.OperationType = CLS_TipoComprobanteInfo.eTipoComprobante.eCartaPorte Then
                                            Dim ReportBAL As New CLS_ReportBAL
                                            Dim ReportInfo As CLS_ReportInfo = ReportBAL.GetReport("R_AddendaRensavoFacturas")
                                            If ReportInfo Is Nothing Then
                                                Throw New Exception("No se encontro el report R_AddendaRensavoFacturas. Favor de crear el registro con el AUC adecuado.")
                                            End If
                                            Dim strSearchValue As String = String.Format("{0}", Application.StartupPath)
                                            strReportLayout = ReportBAL.GetRPTFilePath(strSearchValue, ReportInfo.Id)
                                        Else
                                            strReportLayout = gSystemConfig.TempDirectory & ComprobanteBAL.LookForRPTPublished(ComprobanteInfo)
                                        End If
                                    End If


                                    ' Unlike in ExportPDF, this save does not depend on the
                                    ' document direction.
                                    If ComprobanteBAL.FaltanValoresEnComprobante(ComprobanteInfo) Then
                                        ComprobanteBAL.Save(ComprobanteInfo, Nothing)
                                    End If

                                    ExReport.Load(strReportLayout)
                                    ExReport.SetDataSource(ds)
                                    Dim QRParametersBAL As New CLS_ComprobanteBAL
                                    QRParametersBAL.LoadQRCodeParameters(ExReport, ComprobanteInfo)

                                    ExReport.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

                                    ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                                    ExReport.ExportOptions.ExportFormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                                    ExReport.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat

                                    ExReport.ExportOptions.DestinationOptions = diskOpts

                                    ' A new PrinterSettings reports the system default printer, so
                                    ' output goes there rather than to a printer the user picks.
                                    Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings
                                    ExReport.PrintOptions.PrinterName = PrinterSettings.PrinterName
                                    ' Collation is off. Each record is sent NumberOfCopy times
                                    ' before the loop loads the next record.
                                    ExReport.PrintToPrinter(CInt(NumberOfCopy), False, 0, 0)

                                    diskOpts = Nothing

                                    Dim QRCodeBAL As New CLS_QRCodeBAL
                                    QRCodeBAL.ConnectionString = CONFIG.SystemConnectionString
                                End If
                            Next

                            MessageBox.Show("La impresión de los documentos se ha enviado exitosamente.", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    ' Reached after Yes or No, and also after an invalid copy count.
                    Return True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error al imprimir su reporte:" & ex.Message & "")
            TempGridCheckMarksSelection.ClearSelection()
        End Try
    End Function

    ''' <summary>
    ''' Loads the grid's saved layout if one exists and returns True. Otherwise it stores the grid's
    ''' current layout as the saved one and returns False, so the first run for a form records its
    ''' initial layout. It resets gSystemConfig's directories first, and ClearDevexpressLayout
    ''' relies on them.
    ''' </summary>
    Function RestoreDevexpressLayout(ByVal ParentForm As Form, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\Temp"
            ' The file sits beside the Temp folder, not inside it, because TempDirectory has no
            ' trailing separator. With the startup path C:\App and a form named FrmInvoices, the
            ' name is C:\App\Temp.frminvoices.xml. Since the form name is lower-cased, names
            ' differing only in case share one file.
            Dim LayoutFileName As String = String.Format("{0}.{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)

            If File.Exists(LayoutFileName) Then
                gv.RestoreLayoutFromXml(LayoutFileName)
                Return True
            Else
                ' CreateDirectory does nothing when the folder already exists, so repeated
                ' first-run calls are harmless.
                System.IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)
                LayoutFileName = String.Format("{0}.{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
                gv.SaveLayoutToXml(LayoutFileName)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Error al restaurar el layout." & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the form's layout file with the grid's current layout. It builds the same path as
    ''' RestoreDevexpressLayout, so the two format strings must stay identical. Returns True on
    ''' success, and False after a message on failure.
    ''' </summary>
    Function SaveDevexpressLayout(ByVal ParentForm As Form, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\Temp"
            If Not System.IO.Directory.Exists(gSystemConfig.TempDirectory) Then
                System.IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)
            End If
            Dim LayoutFileName As String = String.Format("{0}.{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
            gv.SaveLayoutToXml(LayoutFileName)

            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al guardar el layout.{0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Deletes the form's saved layout file and returns True, or returns False when none exists. It
    ''' does not set TempDirectory itself. It looks wherever gSystemConfig.TempDirectory currently
    ''' points, as set by RestoreDevexpressLayout, SaveDevexpressLayout or the PrintPreview methods.
    ''' </summary>
    Function ClearDevexpressLayout(ByVal ParentForm As Form, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            Dim LayoutFileName As String = String.Format("{0}.{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
            If File.Exists(LayoutFileName) Then
                File.Delete(LayoutFileName)
                LayoutFileName = String.Format("{0}.{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
                gv.RestoreLayoutFromXml(LayoutFileName)


                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error al restaurar el layout." & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Checks a comma-separated list of received record ids against the SAT and brings the local
    ''' cancellation flags in line with the answer. For each id it loads the received record and
    ''' reads the total out of its XML text. It then asks EstatusAnteSAT for the status by issuer
    ''' RFC, receiver RFC, total and UUID, and saves the result when the answer is Cancelado or
    ''' Vigente. Any other answer leaves the record untouched. A summary dialog shows the counters,
    ''' while an exception in any row stops the batch and shows only the error.
    ''' </summary>
    Function ValidarContraElSAT(ByVal IdComprobantesRecibidos As String) As Boolean

        ' ariCanceladosSAT counts Cancelado answers. ariCanceladosGuardata counts records already
        ' cancelled locally before the check. ariNoCanceladosSAT counts answers other than
        ' Cancelado or Vigente, including empty ones.
        Dim ariCanceladosSAT As Integer = 0
        Dim ariCanceladosGuardata As Integer = 0
        Dim ariNoCanceladosSAT As Integer = 0
        Dim VComprobanteInfo As CLS_ComprobanteInfo
        Dim VariasComprBAL As CLS_ComprobanteBAL
        Dim StatusSAT As String
        Dim ariIndice As Integer
        Dim ariExiste As Boolean

        Try

            ' Nothing and an empty string both land here, and the function returns False.
            If String.IsNullOrEmpty(IdComprobantesRecibidos) Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Exit Function
            Else

                If Not String.IsNullOrEmpty(IdComprobantesRecibidos) Then

                    ' Ids are split on commas only, so "12,15,20" gives three ids. An empty entry,
                    ' as in "12,,15", makes CInt throw, and the Catch ends the batch before the
                    ' ids after it.
                    Dim aIdComprobantesRecibidos As String() = IdComprobantesRecibidos.Split(","c)
                    For ariIndice = 0 To aIdComprobantesRecibidos.Length - 1
                        Application.DoEvents()
                        Dim Id As Integer = CInt(aIdComprobantesRecibidos(ariIndice))

                        Dim bookid As Integer = New CLS_Book().GetId(ModuleFacturaEName)


                        VariasComprBAL = New CLS_ComprobanteBAL
                        VComprobanteInfo = New CLS_ComprobanteInfo
                        VComprobanteInfo.Id = Id
                        VComprobanteInfo.ComprobanteBookId = bookid

                        ' GetComprobanteRecibido takes only the Id, and its result replaces the
                        ' seed built just above.
                        VComprobanteInfo = VariasComprBAL.GetComprobanteRecibido(Id)

                        ' Ids that load Nothing, or a record with Id 0, are skipped without being
                        ' counted.
                        If VComprobanteInfo IsNot Nothing AndAlso VComprobanteInfo.Id > 0 Then

                            ' Counted from the record as loaded, before the SAT answer changes
                            ' anything.
                            If VComprobanteInfo.IsCancelled = True Then
                                ariCanceladosGuardata += 1 'Importante por si el primero que recibio esta cancelado y en el siguiente lo envia vigente.
                            End If


                            ariExiste = False
                            Dim ariCancelado As Boolean = False


                            ' The search skips the eight characters of " total=" (3.2's total,
                            ' 3.3 and 4.0's Total; the space keeps SubTotal out) and takes a
                            ' 50-character window. The value ends at the next double quote.
                            ' Example: Total="1160.00" followed by more attributes gives
                            ' 1160.00. Substring throws if fewer than 50 characters follow the
                            ' match, and the Catch outside the loop then stops the whole
                            ' batch.
                            Dim sTotal As String = VComprobanteInfo.CFDXML.Substring(VComprobanteInfo.CFDXML.IndexOf(" total=", StringComparison.OrdinalIgnoreCase) + 8, 50)
                            ' CDec parses with the current culture, so the text must use that
                            ' culture's decimal separator. A non-numeric value throws and ends the
                            ' batch.
                            Dim dTotal As Decimal = CDec(sTotal.Substring(0, sTotal.IndexOf("""")))

                            ' The total is passed as a Double, and the status comes back as text.
                            ' Only the exact texts Cancelado and Vigente are acted on below.
                            StatusSAT = VariasComprBAL.EstatusAnteSAT(CStr(VComprobanteInfo.EmisorRFC), VComprobanteInfo.ReceptorRfc, CDbl(dTotal), VComprobanteInfo.UUID)

                            If StatusSAT = "Cancelado" Or StatusSAT = "Vigente" Then
                                ariExiste = True

                                If StatusSAT = "Cancelado" Then
                                    ariCancelado = True
                                End If

                                If StatusSAT = "Vigente" Then
                                    ariCancelado = False
                                End If

                                VComprobanteInfo.EstatusSAT = StatusSAT
                            Else
                                VComprobanteInfo.EstatusSAT = ""
                            End If


                            ' A Cancelado answer marks both flags and stamps each cancellation
                            ' date with Date.Now only where its matching flag was still False, so
                            ' existing dates are kept. A Vigente answer clears both flags.
                            If ariExiste = True Then
                                If ariCancelado = True Then
                                    ariCanceladosSAT += 1
                                    If VComprobanteInfo.isCancelledSAT = False Then
                                        VComprobanteInfo.CancelledOnSAT = Date.Now
                                    End If

                                    If VComprobanteInfo.IsCancelled = False Then
                                        VComprobanteInfo.CancelledOn = Date.Now
                                    End If
                                    VComprobanteInfo.IsCancelled = True
                                    VComprobanteInfo.isCancelledSAT = True

                                Else
                                    VComprobanteInfo.IsCancelled = False
                                    VComprobanteInfo.isCancelledSAT = False
                                End If

                                ' SetComprobanteVigente persists the flags for both answers. A
                                ' positive result reloads the record by UUID from the
                                ' ModuleFacturaEName book and passes it to
                                ' SetEstatusDeComprobanteRespectoAGuardata; any other result skips
                                ' that step.
                                If VariasComprBAL.SetComprobanteVigente(VComprobanteInfo) > 0 Then
                                    VComprobanteInfo = VariasComprBAL.GetComprobante(VComprobanteInfo.UUID, ModuleFacturaEName)
                                    VariasComprBAL.SetEstatusDeComprobanteRespectoAGuardata(VComprobanteInfo)
                                End If
                            Else
                                ariNoCanceladosSAT += 1
                            End If
                        End If

                    Next

                    ' Summary of the counters gathered above, shown only when the loop finishes
                    ' without an exception.
                    MessageBox.Show("Total de documentos seleccionados: " & ariCanceladosSAT.ToString & vbCrLf & "Se encontraron canceladas " & ariCanceladosGuardata.ToString & " de estas canceladas" & vbCrLf & "Se encontraron aun vigentes en el SAT " & ariNoCanceladosSAT.ToString & " documentos" & vbCrLf &
                        "Se liberaron los siguientes Congruentes: " & ariCanceladosSAT.ToString & vbCrLf & "Información cancelada consolidada exitosamente." & vbCrLf & "Se liberaron los siguientes Amortizados: " & ariCanceladosSAT.ToString, "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' Silent counterpart of ValidarContraElSAT for the same comma-separated id list: no prompts,
    ''' no summary, and every exception is swallowed, which also stops the rows after the failing
    ''' one. The function has no Return statement, so callers always receive False, and its effect
    ''' lies only in the records it saves.
    ''' </summary>
    Function ValidarContraElSATSinMsj(ByVal IdComprobantesRecibidos As String) As Boolean

        Dim ariCanceladosSAT As Integer = 0
        Dim ariCanceladosGuardata As Integer = 0
        Dim VComprobanteInfo As CLS_ComprobanteInfo
        Dim VariasComprBAL As CLS_ComprobanteBAL
        Dim StatusSAT As String
        Dim ariIndice As Integer

        Try


            ' Nothing or an empty list does nothing.
            If Not String.IsNullOrEmpty(IdComprobantesRecibidos) Then

                Dim aIdComprobantesRecibidos As String() = IdComprobantesRecibidos.Split(","c)
                For ariIndice = 0 To aIdComprobantesRecibidos.Length - 1
                    Application.DoEvents()
                    Dim Id As Integer = CInt(aIdComprobantesRecibidos(ariIndice))
                    Dim bookid As Integer = New CLS_Book().GetId(ModuleFacturaEName)


                    VariasComprBAL = New CLS_ComprobanteBAL
                    VComprobanteInfo = New CLS_ComprobanteInfo
                    VComprobanteInfo.Id = Id
                    VComprobanteInfo.ComprobanteBookId = bookid

                    VComprobanteInfo = VariasComprBAL.GetComprobanteRecibido(Id)

                    If VComprobanteInfo IsNot Nothing AndAlso VComprobanteInfo.Id > 0 Then

                        If VComprobanteInfo.IsCancelled = True Then
                            ariCanceladosGuardata += 1 'Importante por si el primero que recibio esta cancelado y en el siguiente lo envia vigente.
                        End If


                        Dim ariCancelado As Boolean = True

                        'Este es el total y tb es muy importante para sacar el resultado
                        Dim ariComprobanteInfo As String = VComprobanteInfo.CFDXML.ToLower.Replace("cfdiversion=", "")

                        ' The search and the Substring run on the same lower-cased copy with
                        ' "cfdiversion=" removed, so their offsets agree; the record's CFDXML
                        ' itself is not changed. Lower-casing lets " total=" match Total as well
                        ' as total.
                        Dim sTotal As String = ariComprobanteInfo.Substring(ariComprobanteInfo.IndexOf(" total=") + 8, 50)
                        Dim dTotal As Decimal = CDec(sTotal.Substring(0, sTotal.IndexOf("""")))

                        StatusSAT = VariasComprBAL.EstatusAnteSAT(VComprobanteInfo.EmisorRFC.ToString, VComprobanteInfo.ReceptorRfc.ToString, CDbl(dTotal), VComprobanteInfo.UUID)

                        If StatusSAT = "Cancelado" Or StatusSAT = "Vigente" Then

                            If StatusSAT = "Cancelado" Then
                                ariCancelado = True
                            End If

                            If StatusSAT = "Vigente" Then
                                ariCancelado = False
                            End If

                            VComprobanteInfo.EstatusSAT = StatusSAT
                        Else
                            VComprobanteInfo.EstatusSAT = ""
                        End If


                        If ariCancelado = True Then
                            ariCanceladosSAT += 1
                            If VComprobanteInfo.isCancelledSAT = False Then
                                VComprobanteInfo.CancelledOnSAT = Date.Now
                            End If

                            If VComprobanteInfo.IsCancelled = False Then
                                VComprobanteInfo.CancelledOn = Date.Now
                            End If
                            VComprobanteInfo.IsCancelled = True
                            VComprobanteInfo.isCancelledSAT = True
                        Else
                            VComprobanteInfo.IsCancelled = False
                            VComprobanteInfo.isCancelledSAT = False
                        End If

                        ' The same persistence step as in ValidarContraElSAT: save the flags,
                        ' then, on a positive result, reload by UUID and update the status with
                        ' respect to Guardata.
                        If VariasComprBAL.SetComprobanteVigente(VComprobanteInfo) > 0 Then
                            VComprobanteInfo = VariasComprBAL.GetComprobante(VComprobanteInfo.UUID, ModuleFacturaEName)
                            VariasComprBAL.SetEstatusDeComprobanteRespectoAGuardata(VComprobanteInfo)
                        End If
                    End If
                Next

            End If

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Points the global CONFIG at another project's databases. The project is looked up locally
    ''' first and then through the license service. When it is found with a positive Id, the project
    ''' name, license data, project code and three connection strings are rewritten, and the
    ''' CONN_STRING_ fields are copied from them. Returns True only then. A ProjectId of 0 or less,
    ''' a missing project, or any exception returns False. Because the Catch is empty, an exception
    ''' inside the With block can leave CONFIG partly rewritten.
    ''' </summary>
    Function ChangeConfig99Connection(ByVal ProjectId As Integer) As Boolean
        Try
            If ProjectId > 0 Then
                Dim licenseService As New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
                licenseService.LicenseServiceActive()
                Dim projectInfo As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo = New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(ProjectId)
                If projectInfo Is Nothing Then
                    ' The fallback runs only when the local lookup returns Nothing. A local result
                    ' with Id 0 is not retried remotely and ends with False below.
                    projectInfo = licenseService.GetProject(ProjectId)
                End If
                If projectInfo IsNot Nothing AndAlso projectInfo.Id > 0 Then
                    With CONFIG
                        .ProjectName = projectInfo.ConfigurationName
                        .LicenseSerial = projectInfo.LicenseSerial
                        .LicenseObjectId = projectInfo.LicenseObjectId
                        .ProjectCode = CStr(projectInfo.Id)
                        .SystemConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(projectInfo.EbookServer, projectInfo.EbookUser, projectInfo.EbookPassword, projectInfo.EbookDatabase)
                        .EstuderConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(projectInfo.EstuderServer, projectInfo.EstuderUser, projectInfo.EstuderPassword, projectInfo.EstuderDatabase)
                        .PassConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(projectInfo.PasswordServer, projectInfo.PasswordUser, projectInfo.PasswordPassword, projectInfo.PasswordDatabase)
                        ' The CONN_STRING_ fields are copies: SIST gets the Estuder string, PASS
                        ' the password string, and BOOK the eBook system string.
                        .CONN_STRING_SIST = .EstuderConnectionString
                        .CONN_STRING_PASS = .PassConnectionString
                        .CONN_STRING_BOOK = .SystemConnectionString

                    End With

                    Return True
                End If
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Finds the record with the given UUID in one or more modules' databases and opens its
    ''' printable format. The requested module is searched first and, when FindOnAllModules is True,
    ''' the others follow in enum order; the first module that shows something ends the search. Each
    ''' module switches CONFIG to its project from ProjectsIds (keys 0 to 3), or to the project
    ''' current on entry when there is no entry, and CONFIG stays on the last project tried. An
    ''' empty UUID or a failure outside the loop shows an error and returns False.
    ''' </summary>
    Function VerFormato(ByVal ProjectsIds As Dictionary(Of Integer, Integer), ByVal UUID As String, ByVal BookId As Integer, ByVal CfdModule As eCFDModules, Optional ByVal FindOnAllModules As Boolean = True) As Boolean
        Try
            If String.IsNullOrWhiteSpace(UUID) Then Throw New Exception("El UUID es inválido.")

            Dim CfdModuleSearch As New List(Of String)
            ' Adding the enum to a List(Of String) stores its numeric text; for example, ValidaNet
            ' becomes "2".
            CfdModuleSearch.Add(CfdModule)

            ' The Contains checks keep the requested module from appearing twice. For example,
            ' CfdModule ValidaNet gives the order "2", "0", "1", "3", while with FindOnAllModules
            ' False only "2" is searched.
            If FindOnAllModules Then
                If Not CfdModuleSearch.Contains(eCFDModules.Guardata) Then CfdModuleSearch.Add(eCFDModules.Guardata)
                If Not CfdModuleSearch.Contains(eCFDModules.AuditaNet) Then CfdModuleSearch.Add(eCFDModules.AuditaNet)
                If Not CfdModuleSearch.Contains(eCFDModules.ValidaNet) Then CfdModuleSearch.Add(eCFDModules.ValidaNet)
                If Not CfdModuleSearch.Contains(eCFDModules.Facturak) Then CfdModuleSearch.Add(eCFDModules.Facturak)
            End If

            Dim currentComprobanteInfo As CLS_ComprobanteInfo
            Dim CLS_ComprobanteInfo As CLS_ComprobanteInfo
            Dim found As Boolean = False
            ' Taken before the loop so that modules without a ProjectsIds entry return to the
            ' project active when VerFormato started, rather than the one a previous iteration
            ' switched to. ProjectCode is converted implicitly, so a non-numeric code throws into
            ' the outer Catch.
            Dim projectCode As Integer = CONFIG.ProjectCode

            For Each ModuleCFD As String In CfdModuleSearch
                ' Per-module Try: a failure here only abandons this module, and the loop moves on
                ' to the next.
                Try
                    Select Case ModuleCFD
                        Case "0"
                            ChangeConfig99Connection(If(ProjectsIds IsNot Nothing AndAlso ProjectsIds.ContainsKey(0), ProjectsIds(0), projectCode))
                            ' A non-Nothing result from GetSatelliteAlert for the newly selected
                            ' connection skips this module. Each module checks its own alert
                            ' constant.
                            If GetSatelliteAlert(CONFIG.SystemConnectionString, ConstCfdiVersion40) IsNot Nothing Then Continue For

                            Dim CfdiGuardataBAL As New Satelites.Facturak.Business.CLS_gMaestraBAL
                            Dim ComprobantegFmaestraInfo As Entity.CLS_gMaestraInfo = CfdiGuardataBAL.GetEntityObjectsByUUID(UUID)
                            If ComprobantegFmaestraInfo Is Nothing Then Continue For

                            Dim ReportBAL As New CLS_ReportBAL

                            Dim ReportInfo As CLS_ReportInfo
                            ' Records whose Origen is AuditaNet use the main format report, and
                            ' all others the Tmp variant; the same split appears in the next case.
                            If String.Equals(ComprobantegFmaestraInfo.Origen.Trim, "AuditaNet".Trim) Then
                                ReportInfo = ReportBAL.GetReport(ReportNameGuardataFormato_GFma)
                            Else
                                ReportInfo = ReportBAL.GetReport(ReportNameGuardataFormato_Tmp_GFma)
                            End If

                            ' The parameter list carries one entry, the record's ID as text, which
                            ' PerformReport receives with 0 as its third argument.
                            Dim TmpParamList As New ArrayList

                            Dim TmpParam As String = String.Empty
                            If String.IsNullOrEmpty(TmpParam) Then
                                TmpParam = ComprobantegFmaestraInfo.ID.ToString
                            Else
                                TmpParam = String.Format("{0}, {1}", TmpParam, ComprobantegFmaestraInfo.ID)
                            End If
                            TmpParamList.Add(TmpParam)

                            Dim ReportBusiness As New CLS_Report
                            ' No Nothing check precedes this call. A missing report throws at
                            ' ReportInfo.Id, and the per-module Catch logs it before the next
                            ' module is tried.
                            ReportBusiness.PerformReport(ReportInfo.Id, TmpParamList, 0)

                            found = True
                            Exit For
                        Case "1"
                            ChangeConfig99Connection(If(ProjectsIds IsNot Nothing AndAlso ProjectsIds.ContainsKey(1), ProjectsIds(1), projectCode))
                            If GetSatelliteAlert(CONFIG.SystemConnectionString, ConstAuditaNetAlert) IsNot Nothing Then Continue For

                            Dim CfdiAuditaNetBAL As New Satelites.Facturak.Business.CLS_gMaestraBAL
                            Dim ComprobantegFmaestraInfo As Entity.CLS_gMaestraInfo = CfdiAuditaNetBAL.GetEntityObjectsByUUID(UUID)
                            If ComprobantegFmaestraInfo Is Nothing Then Continue For

                            Dim ReportBAL As New CLS_ReportBAL

                            Dim ReportInfo As CLS_ReportInfo
                            If String.Equals(ComprobantegFmaestraInfo.Origen.Trim, "AuditaNet".Trim) Then
                                ReportInfo = ReportBAL.GetReport(ReportNameAuditaNetFormato_GFma)
                            Else
                                ReportInfo = ReportBAL.GetReport(ReportNameAuditaNetFormato_Tmp_GFma)
                            End If

                            ' A missing report skips this module without throwing.
                            If ReportInfo Is Nothing Then Continue For

                            Dim TmpParamList As New ArrayList

                            Dim TmpParam As String = String.Empty
                            If String.IsNullOrEmpty(TmpParam) Then
                                TmpParam = ComprobantegFmaestraInfo.ID.ToString
                            Else
                                TmpParam = String.Format("{0}, {1}", TmpParam, ComprobantegFmaestraInfo.ID)
                            End If
                            TmpParamList.Add(TmpParam)

                            Dim ReportBusiness As New CLS_Report
                            ReportBusiness.PerformReport(ReportInfo.Id, TmpParamList, 0)
                            found = True
                            Exit For
                        Case "2"
                            ChangeConfig99Connection(If(ProjectsIds IsNot Nothing AndAlso ProjectsIds.ContainsKey(2), ProjectsIds(2), projectCode))
                            If GetSatelliteAlert(CONFIG.SystemConnectionString, ConstCfdModule40Alert) IsNot Nothing Then Continue For

                            Dim ValidanetBAL As New CLS_ComprobanteBAL

                            currentComprobanteInfo = Nothing
                            ' The book id comes from ModuleFacturaEName, not from the BookId
                            ' argument, which only case "3" uses.
                            Dim EBookBookId As Integer = New CLS_Book().GetBookId(ModuleFacturaEName)
                            If EBookBookId > 0 Then
                                Dim ComprobanteBal As New CLS_ReceivedComprobanteBAL
                                currentComprobanteInfo = ValidanetBAL.GetComprobante2(UUID, EBookBookId)
                            End If

                            If currentComprobanteInfo Is Nothing Then Continue For

                            CLS_ComprobanteInfo = currentComprobanteInfo
                            If CLS_ComprobanteInfo Is Nothing Then Continue For

                            ' FolioSeries is overwritten with FolioCFDIRecibido before the
                            ' preview, so records found here show that fixed series.
                            CLS_ComprobanteInfo.FolioSeries = FolioCFDIRecibido
                            ' Version 4.0 records go to ShowPreviewCBB. Other versions open a
                            ' stored attachment through ShowPreviewPDF when FFA_ReportSource /
                            ' FFA_FileField names a file, and otherwise the preview selector for
                            ' ValidaNet. If GetFileName returns Nothing, .Trim throws and the
                            ' Catch ends this module.
                            If CLS_ComprobanteInfo.Version <> CLS_GeneralConfigInfo.eCFDVersionString.Version40 Then

                                Dim FFA_BAL As New CLS_FileFieldAttachmentBAL

                                If String.IsNullOrWhiteSpace(FFA_BAL.GetFileName(CLS_ComprobanteInfo.OperationBookId, FFA_ReportSource, CLS_ComprobanteInfo.OperationId, FFA_FileField).Trim) Then
                                    CLS_FacturaPreview.ShowPreviewSelector(CLS_ComprobanteInfo, eCFDModules.ValidaNet)
                                Else
                                    CLS_FacturaPreview.ShowPreviewPDF(CLS_ComprobanteInfo, False)
                                End If
                            Else
                                CLS_FacturaPreview.ShowPreviewCBB(CLS_ComprobanteInfo)
                            End If
                            found = True
                            Exit For
                        Case "3"
                            ChangeConfig99Connection(If(ProjectsIds IsNot Nothing AndAlso ProjectsIds.ContainsKey(3), ProjectsIds(3), projectCode))
                            ' This inverts the alert test used in the other cases: the body runs
                            ' only when no alert is returned. Otherwise the Select ends and the
                            ' loop moves on.
                            If GetSatelliteAlert(CONFIG.SystemConnectionString, ConstCfdModule33Alert) Is Nothing Then
                                Dim facturakBAL As New CLS_ComprobanteBAL
                                currentComprobanteInfo = Nothing
                                ' A positive BookId narrows the lookup to that book; otherwise the
                                ' record is found by UUID alone.
                                If BookId > 0 Then
                                    currentComprobanteInfo = facturakBAL.GetComprobante2(UUID, BookId)
                                Else
                                    currentComprobanteInfo = facturakBAL.GetComprobanteByUUID(UUID)
                                End If
                                ' A record that is not found leaves found False and the loop
                                ' continues, as the Continue For statements do in the other cases.
                                If currentComprobanteInfo IsNot Nothing Then
                                    If currentComprobanteInfo.Version <> CLS_GeneralConfigInfo.eCFDVersionString.Version40 Then
                                        Dim FFA_BAL As New CLS_FileFieldAttachmentBAL

                                        If String.IsNullOrWhiteSpace(FFA_BAL.GetFileName(currentComprobanteInfo.OperationBookId, FFA_ReportSource, currentComprobanteInfo.OperationId, FFA_FileField).Trim) Then
                                            CLS_FacturaPreview.ShowPreviewSelector(currentComprobanteInfo, eCFDModules.Facturak)
                                        Else
                                            CLS_FacturaPreview.ShowPreviewPDF(currentComprobanteInfo, False)
                                        End If
                                    Else
                                        CLS_FacturaPreview.ShowPreviewCBB(currentComprobanteInfo)
                                    End If

                                    found = True
                                    Exit For
                                End If
                            End If
                    End Select
                Catch ex As Exception
                    ' Module errors go only to the console, so when every module fails the user
                    ' sees just the no-format warning.
                    Console.WriteLine($"Error to CFDI Module: {ModuleCFD} with Message: {ex.Message}")
                End Try
            Next

            ' Shown once, after every listed module was tried without showing a format.
            If Not found Then MessageBox.Show("No hay formato disponible.", "Formato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return found
        Catch ex As Exception
            MessageBox.Show($"Error on View PDF Format to UUID: {UUID} with Message: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
End Class
