' Handles the ribbon buttons of a form that lists issued invoices, with rows picked through a
' check-mark grid selection. Most handlers follow one pattern: bEnableEvents blocks reentry, a
' wait cursor and status text are shown, the work is delegated with the current selection to the
' CLS_Invoices object, and the Finally block restores the form's state. Other handlers resync
' cancellation status with SAT row by row, and validate accounting before generating a payment.
' The remaining members resolve project connection data, map document descriptions to codes, and
' enable or hide buttons from the user's permissions and the shared gGeneralConfig.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.EVRERA.Classes
Imports LORVAVEX.MINETRA.Common
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports System.Xml
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports System.ServiceModel
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CFDLib
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Partial Public Class xFEC540110
    Inherits eBookGeneralRibbonForm
    ''' <summary>
    ''' Check-mark selection over the invoice grid; every handler reads its rows through
    ''' SelectedCount and GetSelectedRow, in index order.
    ''' </summary>
    Private mfrmGridCheckMarksSellection As GridCheckMarksSelection
    'Permisos del Usuario
    Private mclsPermisos As CLS_PERMISOS
    ''' <summary>
    ''' Export, print, send and acuse work is delegated to this CLS_Invoices instance, always
    ''' together with the current selection.
    ''' </summary>
    Private mblnGetPermissions As CLS_Invoices
    ''' <summary>
    ''' Only read in btnRecuperar_Click, right after ActualizaEnGuardata, where its value is copied
    ''' into the comprobante's IsCancelledInGuardata before that status is saved.
    ''' </summary>
    Dim IsParcialCancelled As Boolean
    ''' <summary>
    ''' Filled by checkGeneralConfig only when the configured Guardata project id is positive;
    ''' otherwise it keeps its default of 0.
    ''' </summary>
    Dim IdGuardataProject As Integer
    ''' <summary>
    ''' Evento del Boton imprimir PDF
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imprimirPDF(sender As Object, e As ItemClickEventArgs)
        ' Reentry guard: clicks arriving while another guarded handler runs are ignored, and the
        ' Finally block resets the flag so that an exception cannot leave the form ignoring
        ' clicks.
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando a PDF")

                ' Errors from the export surface as a message box; the Finally block still clears
                ' the status text and restores the cursor.
                mblnGetPermissions.ExportPDF(mfrmGridCheckMarksSellection)
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Evento del Boton Imprimir PDF
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imprimirPDFs(sender As Object, e As ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Imprimiendo PDF")

                ' Prints the checked rows; progress is reported only through the status text set
                ' just before.
                mblnGetPermissions.PrintPDF(mfrmGridCheckMarksSellection)
            Catch ex As Exception
                MessageBox.Show(String.Format("Hubo el siguiente error al tratar de imprimir PDF: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default

                ' Runs inside Finally, so the check marks are cleared whether printing succeeded
                ' or failed; the export handlers keep the selection.
                mfrmGridCheckMarksSellection.ClearSelection()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Evento del Boton imprimir Word
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imprimirWord(sender As Object, e As ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando a Word")

                mblnGetPermissions.ExportWord(mfrmGridCheckMarksSellection)
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses only the first checked row (index 0) and does nothing when none is checked; the chain
    ''' goes comprobante, then serie, then operation, then addenda, then the addenda's document
    ''' table, and each lookup feeds the next.
    ''' </summary>
    Private Sub BtnExportarXMLAddenda_ItemClick(sender As Object, e As ItemClickEventArgs)

        Try
            If mfrmGridCheckMarksSellection.SelectedCount > 0 Then
                Dim objComprobanteInfo As CLS_ComprobanteInfo
                Dim objComprobanteBal As CLS_ComprobanteBAL
                Dim objOperationInfo As CLS_OperacionInfo
                Dim objSerieInfo As CLS_SerieInfo
                Dim objOperationBal As CLS_OperacionBAL
                ' Id, book id and folio series all come from the same first selected row,
                ' addressed through column-name constants.
                Dim objComprobanteId As Integer = CType(mfrmGridCheckMarksSellection.GetSelectedRow(0), DataRowView)(cNombreColumnaID)
                Dim objComprobanteBookId As Integer = CType(mfrmGridCheckMarksSellection.GetSelectedRow(0), DataRowView)(cNombreColumnaComprobanteBookId)
                Dim objFolioSeries As String = CType(mfrmGridCheckMarksSellection.GetSelectedRow(0), DataRowView)(cNombreColumnaFolioSeries).ToString
                Dim objSerieBal As CLS_SerieBAL
                Dim objAddenda As CLS_AddendaInfo
                Dim objAddendaBAL As CLS_AddendaBAL
                Dim objDocuments As DataTable

                objComprobanteBal = New CLS_ComprobanteBAL
                objComprobanteInfo = New CLS_ComprobanteInfo
                objComprobanteInfo.Id = objComprobanteId
                objComprobanteInfo.ComprobanteBookId = objComprobanteBookId
                objComprobanteInfo.FolioSeries = objFolioSeries

                ' The partially filled object is only a lookup key; the stored record returned
                ' replaces it.
                objComprobanteInfo = objComprobanteBal.GetComprobante(objComprobanteInfo)

                objSerieInfo = New CLS_SerieInfo
                objSerieBal = New CLS_SerieBAL
                objSerieInfo = objSerieBal.GetSerie(objComprobanteInfo.SerieId)

                objOperationInfo = New CLS_OperacionInfo
                objOperationBal = New CLS_OperacionBAL
                ' The operation is located through the serie plus the operation book and id stored
                ' on the comprobante.
                objOperationInfo = objOperationBal.GetOperacionByComprobante(objSerieInfo, objComprobanteInfo.OperationBookId, objComprobanteInfo.OperationId)

                'Obtiene la Addenda
                objAddenda = CLS_Addenda.SelectAddenda(objOperationInfo.Receptor.Rfc, objOperationInfo.TipoComprobante.TipoOperacion, objOperationInfo.NumeroOrden)

                objAddendaBAL = New CLS_AddendaBAL
                objDocuments = New DataTable

                ' Documents are keyed by the addenda's book and the operation's id and book.
                objDocuments = objAddendaBAL.GetAddendaDocumentIdTable(objAddenda.AddendaBookId, objOperationInfo.Id, objOperationInfo.BookId)

            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnEnviarFacturasFijas_ItemClick(sender As Object, e As ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                ' Only a Yes answer sends; on No nothing is called and Finally just restores the
                ' form state.
                If MessageBox.Show(String.Format("Se enviará a Facturación Fijas al cliente '{0}' el comprobante número de folio '{1}'", gridView1.GetFocusedRowCellValue(cNombreColumnaReceptorRfc), gridView1.GetFocusedRowCellValue(cNombreColumnaFolioNumber)), "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    SetProgramMessage("Exportando a Facturas Fijas")
                    ' The status bar item is passed along with the selection.
                    mblnGetPermissions.SendInvoiceToFacturasFijas(mfrmGridCheckMarksSellection, ProgramTextsStaticItem)
                    ' Reached only if the send raised no exception, so the success message never
                    ' follows a failure.
                    MessageBox.Show("Se creó el Acuse de entrega de Facturas Fijas correctamente.", "Factura enviada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnShowAcuse_ItemClick(sender As Object, e As ItemClickEventArgs)

        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando a PDF el Acuse")

                ' The form itself is passed to the call together with the selection.
                mblnGetPermissions.ShowAcuse(mfrmGridCheckMarksSellection, Me)

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Evento del Boton imprimir PDF
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imprimirPDFCancelado(sender As Object, e As ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Exportando a PDF")

                ' Same guarded pattern as the other exports, here for the cancellation acuse of
                ' the checked rows.
                mblnGetPermissions.ExportAcuseCancelado(mfrmGridCheckMarksSellection)

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resynchronizes each checked invoice with its SAT status, then shows counts and refreshes the
    ''' grid.
    ''' </summary>
    Private Sub btnRecuperar_Click(sender As Object, e As ItemClickEventArgs)
        Dim Cfd_Info As CLS_ComprobanteInfo
        Dim Cfd_Bal As CLS_ComprobanteBAL
        Dim i As Integer
        ' Counts rows whose SAT answer is neither cancellation string (reported as "vigentes").
        Dim qty_total As Integer = 0
        ' Counts rows already cancelled locally before the SAT query.
        Dim qty_cancelados As Integer = 0
        ' Counts rows answered "No Cancelable", the ones marked cancelled here (reported as
        ' "sincronizaron ... CANCELADAS").
        Dim qty_pendientes As Integer = 0
        Try
            ' With nothing checked, this returns early, so the grid refresh at the end is also
            ' skipped.
            If mfrmGridCheckMarksSellection.SelectedCount = 0 Then
                MessageBox.Show("No se ha seleccionado ninguna factura")
                Exit Sub
            End If
            If mfrmGridCheckMarksSellection.SelectedCount > 0 Then

                For i = 0 To mfrmGridCheckMarksSellection.SelectedCount - 1

                    ' Each row is found by its ClaveRef column, read by literal name.
                    Dim ClaveRef As String = CType(mfrmGridCheckMarksSellection.GetSelectedRow(i), DataRowView)("ClaveRef").ToString()

                    Cfd_Bal = New CLS_ComprobanteBAL
                    Cfd_Info = New CLS_ComprobanteInfo

                    Cfd_Info = Cfd_Bal.GetComprobante(ClaveRef)

                    ' Rows not found or with Id 0 are skipped and not counted in any total.
                    If Cfd_Info IsNot Nothing Then
                        If Cfd_Info.Id > 0 Then
                            If Cfd_Info.IsCancelled = True Then qty_cancelados += 1
                            Dim DoIt As Boolean = False

                            DoIt = True
                            Dim RespuestaSAT As String
                            Dim ValidaCancel As Boolean = False
                            Dim xmlgy As XmlDocument = New XmlDocument()
                            Dim ds As New DataSet
                            Dim dt As New DataTable
                            Dim Total As Decimal
                            ' Invalid or empty XML throws here; the outer Catch then ends the
                            ' whole loop, leaving later rows unprocessed and skipping the summary
                            ' message.
                            xmlgy.LoadXml(Cfd_Info.CFDXML)
                            Dim nodeReader As XmlNodeReader = New XmlNodeReader(xmlgy)
                            ' ReadXml infers tables from the XML; the Total column of the first
                            ' row of the first table is converted implicitly from text, e.g.
                            ' "116.00" becomes 116.
                            ds.ReadXml(nodeReader)
                            dt = ds.Tables(0)
                            Total = dt.Rows.Item(0)("Total").ToString

                            ' SAT is queried with issuer RFC, receiver RFC, total as Double and
                            ' UUID.
                            RespuestaSAT = Cfd_Bal.EstatusAnteSAT(Cfd_Info.EmisorRFC, Cfd_Info.ReceptorRfc, Convert.ToDouble(Total), Cfd_Info.UUID)

                            ' Only these two exact strings count; any other answer, including
                            ' empty, leaves ValidaCancel False and the row is counted as vigente
                            ' without saving.
                            If RespuestaSAT = "Cancelado" Or RespuestaSAT = "No Cancelable" Then
                                ValidaCancel = True
                                If RespuestaSAT = "Cancelado" Then DoIt = True
                                If RespuestaSAT = "No Cancelable" Then DoIt = False
                            End If

                            If ValidaCancel = True Then
                                ' "No Cancelable" takes this branch; "Cancelado" takes the Else
                                ' branch, which only clears isCancelledSAT before saving.
                                If DoIt = False Then
                                    qty_pendientes += 1
                                    ' Dates are stamped only when the flag was not yet set, so
                                    ' repeated syncs keep the first timestamp.
                                    If Cfd_Info.isCancelledSAT = False Then
                                        Cfd_Info.CancelledOnSAT = DateTime.Now
                                    End If

                                    If Cfd_Info.IsCancelled = False Then
                                        Cfd_Info.CancelledOn = DateTime.Now
                                    End If

                                    Cfd_Info.IsCancelled = True
                                    Cfd_Info.isCancelledSAT = True

                                Else
                                    Cfd_Info.isCancelledSAT = False
                                End If

                                ' Follow-up steps run only when the save reports affected rows;
                                ' the record is reloaded by UUID so that the Guardata update works
                                ' on the stored state.
                                If Cfd_Bal.SetComprobanteEmitidoVigente(Cfd_Info) > 0 Then

                                    Cfd_Info = Cfd_Bal.GetComprobante(Cfd_Info.UUID)

                                    ActualizaEnGuardata(Cfd_Info)

                                    ' Copies the value of IsParcialCancelled as it stands after
                                    ' ActualizaEnGuardata returns.
                                    Cfd_Info.IsCancelledInGuardata = IsParcialCancelled

                                    Cfd_Bal.SetEstatusDeComprobanteRespectoAGuardata(Cfd_Info)

                                End If
                            Else
                                qty_total += 1
                            End If



                        End If
                    End If
                Next
                '  Show Warning About All This

                MessageBox.Show("Se sincronizaron " & qty_pendientes.ToString & " facturas CANCELADAS." & vbCrLf & "Existen " & qty_cancelados.ToString & " cancelados y " & qty_total.ToString & " facturas vigentes.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Errors from any row land here once; rows processed before the error keep their saved
            ' changes.
            MsgBox(ex.Message.ToString())
        End Try
        ' Runs after normal completion and after a caught error, but not after the early exit for
        ' an empty selection.
        btnActualizar.PerformClick()
    End Sub

    ''' <summary>
    ''' Validates every selected invoice against accounting before generating its payment policy in
    ''' one call.
    ''' </summary>
    Private Sub btnActualizarPolizaPago_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If bEnableEvents Then

            ' This branch delegates and returns before the guard flag is cleared, so the guard is
            ' not held on this path.
            If HasExistingConfig() = True Then
                GeneratePaymentFromSelectedInvoices()
                Exit Sub
            End If

            bEnableEvents = False

            Try
                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormDescription("Iniciando el proceso de recepción de pagos")

                ' The global configuration is loaded lazily on first use; if it is still Nothing
                ' the process stops with an error.
                If gGeneralConfig Is Nothing Then gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion
                If gGeneralConfig IsNot Nothing Then
                    ' The connection string is fetched only when still empty, and it is then
                    ' reused by every CLS_PolizaBAL below.
                    If String.IsNullOrEmpty(gSinfConnectionString) Then GetSinfConnectionString()
                Else
                    Throw New Exception("No se ha definido la configuración general")
                End If

                SplashScreenManager1.SetWaitFormDescription("Validando datos contables")

                Dim oParcialidades As New CLS_RecepcionPagos With {.SplashScreenManager1 = Me.SplashScreenManager1, .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem}
                ' This call shows the wait form itself and leaves it open; the Finally below
                ' closes it.
                Dim oOperaciones As List(Of CLS_OperacionInfo) = GetOperacionesFromSelection()
                Dim oPoliza As CLS_OperacionInfo = Nothing

                'Validación de Contabilidad
                Dim oClientBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
                Dim oClientInfo As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = Nothing
                Dim oPolizaBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL

                ' Any failing invoice throws and aborts the whole batch before GenerarPagoOASIS
                ' runs. Per invoice the order is: client account, then balance query, then CxC
                ' policy check, then balance check.
                For i = 0 To oOperaciones.Count - 1
                    oClientInfo = oClientBAL.GetClient(oOperaciones.Item(i).Receptor.Rfc)

                    If oClientInfo Is Nothing OrElse String.IsNullOrEmpty(oClientInfo.CveCtaContable) Then Throw New Exception(String.Format("No se ha definido la cuenta contable del cliente con rfc '{0}'", oOperaciones.Item(i).Receptor.Rfc))

                    oPolizaBAL = New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}

                    Dim dblSaldo As Double = oPolizaBAL.GetSaldoFactura(oClientInfo.CveCtaContable, oOperaciones.Item(i).FolioNumber)

                    ' The "-NO EXISTE CXC-" marker is treated the same as an empty CxC folio.
                    If String.IsNullOrEmpty(oOperaciones.Item(i).cxcFolioPoliza) OrElse oOperaciones.Item(i).cxcFolioPoliza = "-NO EXISTE CXC-" Then Throw New Exception(String.Format("La Factura con folio '{0}' no se ha generado correctamente en Contabilidad", oOperaciones.Item(i).FolioNumber))
                    ' A balance of 0 or less stops the batch; for example, a saldo of 0 shows
                    ' "Primero realice el pago...".
                    If dblSaldo <= 0 Then Throw New Exception("Primero realice el pago de las facturas seleccionadas en Contabilidad")
                Next

                ' AndAlso short-circuits, so the payment is generated only for a non-empty list.
                If oOperaciones IsNot Nothing AndAlso oOperaciones.Count > 0 AndAlso oParcialidades.GenerarPagoOASIS(oOperaciones, oPoliza, False, 0) Then
                    ' The flag is re-enabled before the refresh click, so that click is not
                    ' blocked by the guard.
                    bEnableEvents = True
                    btnActualizar.PerformClick()

                    If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                    ' Builds a suffix such as "de tipo P-15" from serie "P" and number 15.
                    Dim strDescPoliza As String = CStr(IIf(oPoliza IsNot Nothing, String.Format("de tipo {0}-{1}", oPoliza.FolioSerie, oPoliza.FolioNumber), String.Empty))
                    MessageBox.Show(String.Format("Se actualizó la póliza {0} {1}, la cual se generó de manera satisfactoria.", oPoliza.cxcFolioPoliza, strDescPoliza), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                ' Closes the wait form on every path, including validation errors thrown in the
                ' loop.
                If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                Cursor = Cursors.Default
                bEnableEvents = True

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds one operation per checked row, in selection order. The serie comes from the row's
    ''' folio-series text and the operation from the comprobante's stored book and id. The wait form
    ''' it opens is left for the caller to close.
    ''' </summary>
    Private Function GetOperacionesFromSelection() As List(Of CLS_OperacionInfo)
        Dim intContador As Integer
        Dim oComprobanteBAL As New BusinessLayer.CLS_ComprobanteBAL
        Dim oOperacionesBAL As New CLS_OperacionBAL
        Dim oSerieBAL As New BusinessLayer.CLS_SerieBAL
        Dim ObjSerieInfo As CLS_SerieInfo
        Dim objComprobanteInfo As CLS_ComprobanteInfo
        Dim oResults As List(Of CLS_OperacionInfo) = New List(Of CLS_OperacionInfo)()
        Dim objComprobanteId As Integer
        Dim objComprobanteBookId As Integer
        Dim objFolioSeries As String

        If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
        SplashScreenManager1.SetWaitFormDescription("Generando póliza...")


        ' With no checked rows the loop body never runs and an empty list is returned.
        For intContador = 0 To mfrmGridCheckMarksSellection.SelectedCount - 1
            objComprobanteId = CType(mfrmGridCheckMarksSellection.GetSelectedRow(intContador), DataRowView)(cNombreColumnaID)
            objComprobanteBookId = CType(mfrmGridCheckMarksSellection.GetSelectedRow(intContador), DataRowView)(cNombreColumnaComprobanteBookId)
            objFolioSeries = CType(mfrmGridCheckMarksSellection.GetSelectedRow(intContador), DataRowView)(cNombreColumnaFolioSeries).ToString

            ObjSerieInfo = New CLS_SerieInfo
            objComprobanteInfo = New CLS_ComprobanteInfo

            ObjSerieInfo = oSerieBAL.GetSeriesBySerie(objFolioSeries)

            objComprobanteInfo.Id = objComprobanteId
            objComprobanteInfo.ComprobanteBookId = objComprobanteBookId

            objComprobanteInfo = oComprobanteBAL.GetComprobante(objComprobanteInfo)

            oResults.Add(oOperacionesBAL.GetOperacionByComprobante(ObjSerieInfo, objComprobanteInfo.OperationBookId, objComprobanteInfo.OperationId))
        Next

        Return oResults
    End Function


    ''' <summary>
    ''' For "SINF" it returns the project's database name; for "Guardata" it returns a full
    ''' connection string. Any other input, an empty project list or any exception yields Nothing.
    ''' </summary>
    Function FindProjectSinfGuardata(Proyecto As String) As String
        FindProjectSinfGuardata = Nothing
        Dim ConfigProject As CLS_ProjectInfo
        Try

            Dim Projects As List(Of CLS_ProjectInfo) = New CLS_Project().DeserializeProjects()

            If Projects IsNot Nothing AndAlso Projects.Count > 0 Then
                Select Case Proyecto
                    Case "SINF"
                        For Each ConfigProject In Projects
                            ' A configured project id of 0 falls back to the global ProjectCode.
                            ' When several projects match, the last one in the list wins.
                            If gGeneralConfig.IdSINFProject = 0 Then
                                If ConfigProject.Id = EVRERA.GLOBAL.CONFIG.ProjectCode Then
                                    FindProjectSinfGuardata = ConfigProject.EbookDatabase
                                End If
                            Else
                                If ConfigProject.Id = gGeneralConfig.IdSINFProject Then
                                    FindProjectSinfGuardata = ConfigProject.EbookDatabase
                                End If
                            End If

                        Next
                    Case "Guardata"
                        For Each ConfigProject In Projects
                            ' Same selection rule as the SINF branch, but using the Guardata
                            ' project id and building the string from the project's server, user,
                            ' password and database.
                            If gGeneralConfig.IdGuardataProject = 0 Then
                                If ConfigProject.Id = EVRERA.GLOBAL.CONFIG.ProjectCode Then
                                    FindProjectSinfGuardata = EVRERA.DataAccess.SqlHelper.BuildSQLConnectionString(ConfigProject.EbookServer, ConfigProject.EbookUser, ConfigProject.EbookPassword, ConfigProject.EbookDatabase)
                                End If
                            Else
                                If ConfigProject.Id = gGeneralConfig.IdGuardataProject Then
                                    FindProjectSinfGuardata = EVRERA.DataAccess.SqlHelper.BuildSQLConnectionString(ConfigProject.EbookServer, ConfigProject.EbookUser, ConfigProject.EbookPassword, ConfigProject.EbookDatabase)
                                End If


                            End If

                        Next
                End Select
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' The match ignores case through ToLower, so "PDF" returns 2. Both spellings "addenda" and
    ''' "adenda" give 7, and any unknown text gives 0.
    ''' </summary>
    Private Function FindByDescription(pstrDescripcion As String) As Integer
        Select Case pstrDescripcion.ToLower
            Case "xml"
                Return 1
            Case "pdf"
                Return 2
            Case "validacion xml"
                Return 3
            Case "cbb"
                Return 4
            Case "acuse de cancelacion"
                Return 5
            Case "xml cancelado"
                Return 6
            Case "addenda"
                Return 7
            Case "adenda"
                Return 7
            Case "poliza"
                Return 8
            Case "documento adjunto"
                Return 9
            Case "cad"
                Return 10
            Case "seguimiento asiento publicacion"
                Return 11
            Case "documento publicado"
                Return 12
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Loads the user's permissions once into mclsPermisos and maps fixed indexes onto button
    ''' Enabled states; if none are returned, the buttons keep their current state.
    ''' </summary>
    Private Sub CheckPermissions()
        Try
            Dim objBal As CLS_PermissionBAL
            objBal = New CLS_PermissionBAL
            mclsPermisos = objBal.GetUserPermissionsOverFacturak
            If mclsPermisos IsNot Nothing Then
                bbiVoid.Enabled = mclsPermisos(10)
                BtnExportarXMLYCBB.Enabled = mclsPermisos(11)
                btnShowAcuse.Enabled = mclsPermisos(15)
                btnProduccionBeta.Enabled = mclsPermisos(16)
                ButtonImportComp.Enabled = mclsPermisos(13)
                btnRecuperar.Enabled = mclsPermisos(14)
                btnEnviarFacturasFijas.Enabled = mclsPermisos(17)
                btnActualizarPolizaPago.Enabled = mclsPermisos(18)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al obtener los permisos: {0}", ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Checa la configuración general para determinar qué campos estarán diponibles y cuáles no
    ''' </summary>
    Private Sub checkGeneralConfig()
        ' Errors are shown to the user rather than propagated, so the form still opens with the
        ' designer's visibility.
        Try
            ' Nothing changes unless a configuration with a positive Id is loaded.
            If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.Id > 0 Then

                ' CFDVersion 0 hides three CFDI buttons.
                If gGeneralConfig.CFDVersion = 0 Then
                    btnRelacionCfdis.Visible = False
                    btnGenerarCfdiPagos.Visible = False
                    btnGenerarCfdiSustitucion.Visible = False
                End If

                ' Runs after the CFDVersion check, so a positive Guardata project shows the
                ' substitution button again even when that check hid it.
                If gGeneralConfig.IdGuardataProject > 0 Then
                    IdGuardataProject = gGeneralConfig.IdGuardataProject
                    btnGenerarCfdiSustitucion.Visible = True
                Else
                    btnActualizarCfdi.Visible = False
                End If

                ' The digitalizer setting toggles the submenu and the XML attachment item
                ' together, in both directions.
                If gGeneralConfig.IsDigitalizadorFacturak Then
                    BarSubItem1.Visible = True
                    bbiAdjuntoXMLPasivo.Visibility = BarItemVisibility.Always
                Else
                    BarSubItem1.Visible = False
                    bbiAdjuntoXMLPasivo.Visibility = BarItemVisibility.Never
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al checar la configuración general: {0}", ex.Message))
        End Try
    End Sub

End Class
