' Ribbon form code that acts on invoices picked with check marks in a DevExpress grid: exporting
' them to XML, PDF or Word, printing them, generating payment records for them, and cancelling a
' single one. The invoice actions read their rows from the gvEmisor selection and pass them to the
' gInvoiceFunctions helper or to business-layer classes. The action handlers share the
' bEnableEvents flag as a re-entry guard. Each checks it, lowers it while working and raises it
' again in Finally, so a second click during a long operation is ignored. Payment generation loads
' gGeneralConfig lazily and cancellation checks it before its follow-up steps. Both click the
' refresh button on success so the grid shows the new state.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports DevExpress.XtraGrid.Views.Layout

Partial Public Class xFEC540112
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


#Region "Private Variables"
    '**********************************************************************************************************************                 
    Private gvEmisor As GridCheckMarksSelection

    ''' <summary>
    ''' Invoice helper shared by the export, print and cancel handlers. Cancellation calls its
    ''' Cancel and then reads GetSeCancelo from it, so that pair must stay on the same instance and
    ''' in that order.
    ''' </summary>
    Private gInvoiceFunctions As CLS_Invoices
#End Region

    'Inits
    Private Sub GridViewFindPanel_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        Try
            ' Each click flips the grid's find panel: it is shown if hidden and hidden if shown.
            If GridViewInformation.IsFindPanelVisible Then
                GridViewInformation.HideFindPanel()
            Else
                GridViewInformation.ShowFindPanel()
            End If
        Catch ex As Exception
            MessageBox.Show("Error al buscar. Metodo usado [getParameters]  " & ex.Message)
        End Try
    End Sub

    Private Sub barBtnExportarXML_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        ' bEnableEvents stays False while the handler runs, so a repeated click falls through.
        ' Finally sets it back even when the export throws.
        If Me.bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Inicializando Exportado en XML de Facturas ...")

                ' Passes the check-mark selection object itself rather than row data, so the
                ' helper reads the marked rows at call time.
                gInvoiceFunctions.ExportXML(gvEmisor)

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio un error al exportar las facturas. {0}", ex.Message))
            Finally
                ' Finally clears the status text, the guard and the wait cursor in every outcome,
                ' so a failed export leaves the form usable.
                SetProgramMessage(String.Empty)

                Me.bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same guard-and-restore pattern as the XML export, delegating to ExportPDF.
    ''' </summary>
    Private Sub barBtnExportarPDF_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        If Me.bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Inicializando Exportado PDF de Facturas ...")


                gInvoiceFunctions.ExportPDF(gvEmisor)

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio un error al exportar las facturas. {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)

                Me.bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Prints the marked invoices through the helper. Unlike the exports, it clears the check marks
    ''' in Finally, so after success or failure the next action starts with no rows selected.
    ''' </summary>
    Private Sub barBtnImprimir_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        If Me.bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Imprimiendo Facturas ...")

                gInvoiceFunctions.PrintPDF(gvEmisor)

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio un error al imprimir la(s) factura(s). {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)

                Me.bEnableEvents = True

                Me.Cursor = Cursors.Default
                gvEmisor.ClearSelection()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the helper's Word export for the marked rows, with the same guard, cursor and status
    ''' handling as the other exports.
    ''' </summary>
    Private Sub barBtnExportPDFZIP_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        If Me.bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Inicializando Exportado en Word de Facturas ...")
                gInvoiceFunctions.ExportWord(gvEmisor)
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio un error al exportar las facturas. {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)

                Me.bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Builds payment records for the marked invoices. When IsFlujoTraslado is true, the work goes
    ''' straight to GenerarTraslado without lowering the guard here. Otherwise every invoice is
    ''' validated first, and any failed check throws before a payment is generated.
    ''' </summary>
    Private Sub barBtnGenerarTraslado_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        If Me.bEnableEvents Then


            If IsFlujoTraslado() Then

                GenerarTraslado()
            Else

                bEnableEvents = False

                Try

                    If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()

                    SplashScreenManager1.SetWaitFormDescription("Validando información...")

                    '1. Se verifica que exista confguracion general del sistema
                    If gGeneralConfig Is Nothing Then
                        ' The configuration is loaded once and kept in gGeneralConfig. A Nothing
                        ' result stops the process with the exception below, because the payment
                        ' type and send flag used later come from it.
                        gGeneralConfig = New Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion
                    End If

                    If gGeneralConfig IsNot Nothing Then

                        If String.IsNullOrEmpty(gSinfConnectionString) Then
                            ' The accounting connection string is fetched only while still empty;
                            ' the balance lookup in the loop uses it.
                            GetSinfConnectionString()
                        End If
                    Else
                        Throw New Exception("No se encontraron las configuraciones generales del sistema")
                    End If


                    SplashScreenManager1.SetWaitFormDescription("Generando Pago(s)...")

                    Dim eRecepcionPagos As New CLS_RecepcionPagos With {.SplashScreenManager1 = Me.SplashScreenManager1, .ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem}
                    ' getListOperaciones returns one operation per marked row in selection order,
                    ' which is what lets the loop pair lCDCs(i) with gvEmisor.GetSelectedRow(i).
                    Dim lCDCs As List(Of CLS_OperacionInfo) = getListOperaciones()

                    Dim xOperacion As CLS_OperacionInfo = Nothing
                    Dim serieID As Integer
                    Dim xClient As CLS_ClientInfo
                    Dim oClient As New Client
                    Dim IsSuccess As Boolean


                    For serieID = 0 To lCDCs.Count - 1

                        xClient = New CLS_ClientInfo

                        ' An IDCliente of 0 means the operation carries no client id, so the
                        ' client is looked up by RFC alone; otherwise RFC and id together pick it.
                        If lCDCs(serieID).IDCliente = 0 Then
                            xClient = oClient.GetClient(lCDCs(serieID).Receptor.Rfc)
                        Else
                            xClient = oClient.GetClient(lCDCs(serieID).Receptor.Rfc, lCDCs(serieID).IDCliente)
                        End If

                        ' A missing client or one without an accounting account key stops the
                        ' whole batch, naming the RFC.
                        If xClient Is Nothing OrElse String.IsNullOrEmpty(xClient.CveCtaContable) Then
                            Throw New Exception(String.Format("No se ha configurado una cuenta contable para el cliente con Rfc {0}.", lCDCs(serieID).Receptor.Rfc))
                        End If

                        ' The open balance is read using the client's account key and the invoice
                        ' folio number. For example, folio 1500 with 250.00 outstanding gives
                        ' Saldo = 250; a result of 0 or less is rejected below.
                        Dim Saldo As Double = Convert.ToDouble((New CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}).GetSaldoFactura(xClient.CveCtaContable, lCDCs(serieID).FolioNumber))

                        ' An empty folio and the literal placeholder text are both treated as an
                        ' invoice with no accounting entry, and the batch is stopped.
                        If String.IsNullOrEmpty(lCDCs(serieID).cxcFolioPoliza) OrElse lCDCs(serieID).cxcFolioPoliza = "SIN FOLIO POLIZA CONTABLE" Then
                            Throw New Exception(String.Format("La factura {0}, no ha sido contablizada.", lCDCs(serieID).FolioNumber))
                        End If

                        If Saldo <= 0 Then
                            Throw New Exception("Saldo de la factura en cero. Favor de reportarlo al administrador del sistema.")
                        End If

                        ' A non-empty Correo in the grid row overrides the receiver email carried
                        ' by the operation, so the address shown on screen is what the payment
                        ' generator receives.
                        If TryCast(gvEmisor.GetSelectedRow(serieID), DataRowView)("Correo").ToString <> String.Empty Then
                            lCDCs(serieID).Receptor.Email = TryCast(gvEmisor.GetSelectedRow(serieID), DataRowView)("Correo").ToString
                        End If

                    Next

                    'Si hay operaciones
                    If lCDCs IsNot Nothing AndAlso lCDCs.Count > 0 Then

                        ' The generator is chosen by the configured client payment type. Cliente
                        ' and any unlisted type both use the regular GenerarPago with the
                        ' send-on-generate flag, while Oasis and HotelGenerico use their own
                        ' routines. xOperacion starts as Nothing and is only read afterwards, so
                        ' it holds a result only if the chosen routine sets it.
                        IsSuccess = False

                        Select Case gGeneralConfig.TipoPagoClientes
                            Case CLS_GeneralConfigInfo.eTipoClientePago.Cliente 'Flujo normal de trabajo regular
                                IsSuccess = eRecepcionPagos.GenerarPago(lCDCs, xOperacion, False, 0, gGeneralConfig.SeEnviaAlGenerar, String.Empty)

                            Case CLS_GeneralConfigInfo.eTipoClientePago.Oasis
                                IsSuccess = eRecepcionPagos.GenerarPagoOASIS(lCDCs, xOperacion, False, 0)

                            Case CLS_GeneralConfigInfo.eTipoClientePago.HotelGenerico
                                IsSuccess = eRecepcionPagos.GenerarPagoHotelGenerico(lCDCs, xOperacion, False, 0, False)

                            Case Else
                                IsSuccess = eRecepcionPagos.GenerarPago(lCDCs, xOperacion, False, 0, gGeneralConfig.SeEnviaAlGenerar, String.Empty)
                        End Select

                        If IsSuccess Then

                            ' The guard is restored before the refresh click, so a refresh handler
                            ' that checks bEnableEvents in the same way is not skipped.
                            Me.bEnableEvents = True

                            barBtnActualizar.PerformClick()

                            ' The wait form is closed here, so it is already gone when the folio
                            ' message appears.
                            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                            Dim Operacion As String = String.Empty

                            If xOperacion IsNot Nothing Then
                                ' Serie and number are joined with a dash and shown after the
                                ' accounting folio. For example, serie A and number 25 give
                                ' "A-25".
                                Operacion = String.Format("{0}-{1}", xOperacion.FolioSerie, xOperacion.FolioNumber)

                                MessageBox.Show(String.Format("Folio Poliza: {0}-{1}", xOperacion.cxcFolioPoliza, Operacion), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End If

                        End If
                    End If

                Catch ex As Exception

                    ' Validation failures and errors from the generators are shown as plain text.
                    MessageBox.Show(ex.Message)
                Finally
                    ' Finally closes any wait form still open, including the one opened by
                    ' getListOperaciones, and restores the guard and cursor in every outcome.
                    SetProgramMessage(String.Empty)

                    If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                    Me.Cursor = Cursors.Default

                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Turns each check-marked grid row into its operation record. The row's Serie selects the
    ''' series, ID and ComprobanteBookId load the invoice, and the invoice's OperationBookId and
    ''' OperationId locate the operation. It opens the wait form if needed but does not close it,
    ''' leaving that to the caller.
    ''' </summary>
    Private Function getListOperaciones() As List(Of CLS_OperacionInfo)
        Dim I As Integer
        Dim Comprobante As CLS_ComprobanteInfo
        Dim lOperaciones As List(Of CLS_OperacionInfo)
        Dim serie As CLS_SerieInfo
        Dim mSerieBAL As New CLS_SerieBAL
        Dim mComprobanteBAL As New CLS_ComprobanteBAL
        Dim mOperacionBAL As New CLS_OperacionBAL
        lOperaciones = New List(Of CLS_OperacionInfo)

        If Not SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.ShowWaitForm()
        End If
        SplashScreenManager1.SetWaitFormDescription("guardando información de comprobante")
        For I = 0 To gvEmisor.SelectedCount - 1
            'obtenemos el id del comprobante y la serie book id
            Dim IDComprobante As Integer = TryCast(gvEmisor.GetSelectedRow(I), DataRowView)("ID")
            Dim IDComprobanteBook As Integer = TryCast(gvEmisor.GetSelectedRow(I), DataRowView)("ComprobanteBookId")
            Dim serieComprobante As String = TryCast(gvEmisor.GetSelectedRow(I), DataRowView)("Serie").ToString

            ' The new serie is overwritten by GetSeriesBySerie. The new Comprobante carries the
            ' two keys into GetComprobante and is replaced by its result.
            serie = New CLS_SerieInfo
            Comprobante = New CLS_ComprobanteInfo

            serie = mSerieBAL.GetSeriesBySerie(serieComprobante)
            Comprobante.Id = IDComprobante
            Comprobante.ComprobanteBookId = IDComprobanteBook

            Comprobante = mComprobanteBAL.GetComprobante(Comprobante)

            ' The lookup result is added as returned, giving one entry per marked row.
            lOperaciones.Add(mOperacionBAL.GetOperacionByComprobante(serie, Comprobante.OperationBookId, Comprobante.OperationId))
        Next
        Return lOperaciones
    End Function


    ''' <summary>
    ''' Returns a connection value for the project named by Proyecto, taken from the deserialized
    ''' project list. For "SINF" it returns the matched project's EbookDatabase as stored. For
    ''' "Guardata" it builds a SQL connection string from that project's server, user, password and
    ''' database. Any other name, an empty list or any exception yields Nothing.
    ''' </summary>
    Public Function FindProjectSinfGuardata(Proyecto As String) As String
        Dim ConnectionString As String = Nothing
        Try
            Dim BDProject_BAL As New CoreFoundation.CHK_NET.BusinessLayer.CLS_Project
            Dim lProjects = BDProject_BAL.DeserializeProjects

            If lProjects IsNot Nothing AndAlso lProjects.Count > 0 Then
                Dim Project As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
                Select Case Proyecto
                    Case "SINF"
                        For Each Project In lProjects
                            ' A configured project id of 0 falls back to the project whose Id
                            ' equals the global ProjectCode. The loop does not stop at a match, so
                            ' if several projects match, the last one in the list wins.
                            If gGeneralConfig.IdSINFProject = 0 Then
                                If Project.Id = PROCNASA.GLOBAL.CONFIG.ProjectCode Then
                                    ConnectionString = Project.EbookDatabase
                                End If
                            Else
                                If Project.Id = gGeneralConfig.IdSINFProject Then
                                    ConnectionString = Project.EbookDatabase
                                End If
                            End If
                        Next

                    Case "Guardata"
                        For Each Project In lProjects
                            If gGeneralConfig.IdGuardataProject = 0 Then
                                If Project.Id = PROCNASA.GLOBAL.CONFIG.ProjectCode Then
                                    ConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(Project.EbookServer, Project.EbookUser, Project.EbookPassword, Project.EbookDatabase)
                                End If
                            Else
                                If Project.Id = gGeneralConfig.IdGuardataProject Then
                                    ConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(Project.EbookServer, Project.EbookUser, Project.EbookPassword, Project.EbookDatabase)
                                End If
                            End If
                        Next
                End Select
            End If
        Catch ex As Exception

        End Try

        Return ConnectionString
    End Function


    '2. Eventos Generales de Ribbon 
    Private Sub barBtnPreview_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        ' Opens the grid's print preview directly, without the bEnableEvents guard.
        GridViewInformation.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Cancels exactly one marked invoice and then runs the follow-up steps: payment checks for
    ''' version 4.0 invoices, the cancel call, the optional Guardata cancellation, updating and
    ''' saving the operation, optional posting and acknowledgement, and a client notice once the
    ''' status reads Cancelado.
    ''' </summary>
    Private Sub barBtnCancelar_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles btnCancelarFactura.ItemClick
        '**********************************************************************************************************************                       
        Dim success As Boolean

        If Me.bEnableEvents Then
            ' success becomes True only when GetSeCancelo is true and a configuration exists; the
            ' refresh and splash disposal in Finally depend on it.
            success = False
            Me.bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Dim Cancelado As Boolean = False
            Dim CuentaCancelado As Boolean = False
            Dim SplashCan As SplashScreenManager
            ' A separate wait form used only for the follow-up steps, while SplashScreenManager2
            ' is handed to the cancel call itself.
            SplashCan = New SplashScreenManager(Me, GetType(WinForms.WaitForm1), False, False)

            Try

                ' Exit Sub and Return inside the Try still run Finally, so these early exits also
                ' restore the guard and cursor.
                If gvEmisor.SelectedCount = 0 Then
                    MessageBox.Show("No hay comprobantes seleccionados para cancelar.", "Arkix", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' More than one mark is refused and all marks are cleared, so the user must pick a
                ' single invoice again.
                If gvEmisor.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("No se permite cancelar varios {0}s al mismo tiempo,", "comprobante"), "Arkix", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gvEmisor.ClearSelection()
                    Exit Sub
                End If


                Dim IDComprobante As Integer = TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("ID")
                Dim IDComprobanteBook As Integer = TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("ComprobanteBookId")


                Dim Comprobante As New CLS_ComprobanteInfo
                Dim mComprobanteBAL As New CLS_ComprobanteBAL

                Comprobante.Id = IDComprobante
                Comprobante.ComprobanteBookId = IDComprobanteBook
                Comprobante = mComprobanteBAL.GetComprobante(Comprobante)


                ' An invoice already marked Cancelado is not sent for cancellation again.
                If Comprobante.EstatusCancelacion = CLS_ComprobanteInfo.eEstatusCancelacion.Cancelado Then
                    MessageBox.Show(String.Format("El comprobante {0}-{1} ya se encuentra cancelado.", Comprobante.FolioSeries, Comprobante.FolioNumber), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' Payment checks apply only when the configuration is set to CFDI version 4 and
                ' the invoice itself is version 4.0.
                If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v4 And Comprobante.Version = "4.0" Then

                    ' Related payments are looked up by the invoice UUID only when ImporteTotal
                    ' and SaldoActual differ. For example, a total of 1000 with a balance of 400
                    ' triggers the lookup, while 1000 and 1000 skip it.
                    If CDec(TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("ImporteTotal").ToString) <> CDec(IIf(Not TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("SaldoActual") = VariantType.Empty, TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("SaldoActual").ToString, 0)) Then
                        Dim ComprobantesRelacionadosPagos As DataTable
                        Dim mRecepcionPagosBAL As New CLS_RecepcionPagosBAL

                        ComprobantesRelacionadosPagos = mRecepcionPagosBAL.GetComprobantesByUUID(TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("UUID").ToString)

                        ' Only the first related payment row counts, and only when its Estatus is
                        ' not Cancelado. With no UUID on it, the user may cancel that payment by
                        ' its serie first, which sets CuentaCancelado for the cancel call. With a
                        ' UUID, cancellation is refused and the method returns.
                        If ComprobantesRelacionadosPagos IsNot Nothing AndAlso ComprobantesRelacionadosPagos.Rows.Count > 0 AndAlso Not ComprobantesRelacionadosPagos.Rows(0)("Estatus").ToString.Trim = "Cancelado" Then
                            If String.IsNullOrEmpty(CStr(ComprobantesRelacionadosPagos.Rows(0)("UUID"))) Then
                                If MessageBox.Show("La cancelación requiere un pago previo o debe ser cancelada a través del SAT.", "Cancelando", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                                    Dim RecepcionPagosIV As New CLS_InvoicesPagos
                                    CuentaCancelado = True
                                    RecepcionPagosIV.CancelarPago(ComprobantesRelacionadosPagos.Rows(0)("Serie").ToString, False)

                                Else
                                    Return
                                End If
                            Else
                                MessageBox.Show(String.Format("La {0} requiere un pago previo o debe ser cancelada a través del SAT.", "comprobante"), "Arkix", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            End If
                        End If

                    End If

                End If

                SetProgramMessage("Cancelando factura...")

                ' Cancel reports back in two ways: the returned Cancelado drives the operation
                ' update below, while GetSeCancelo drives the Guardata step and success. The
                ' invoice is then reloaded so its status and UUID reflect the cancellation.
                Cancelado = gInvoiceFunctions.Cancel(gvEmisor, SplashScreenManager2, CuentaCancelado, False)

                'si ya cancelo entonces solo consultamos de nuevo el comprobante 
                'ya que fue cancelado y les actualizamod la vista 
                Comprobante = mComprobanteBAL.GetComprobante(Comprobante)

                'SOLO GENERAMOS LA OPERACION SI SE CANCELO EL CFDI
                'obtenemos informacion de serie y operacion
                Dim serie As CLS_SerieInfo
                Dim operacion As CLS_OperacionInfo
                Dim seCancelo = gInvoiceFunctions.GetSeCancelo
                Dim mCancelCFDI As New CLS_CancelacionCFDI

                If seCancelo Then

                    If Not gGeneralConfig Is Nothing Then


                        ' The flag is checked again inside the Try. The results are written
                        ' straight into the marked grid row's Cancelado_Guardata and
                        ' Reversado_Guardata columns. An error only produces a message and does
                        ' not stop the later steps.
                        If gGeneralConfig.IsAutomaticSending2Guardata Then
                            Dim ErrorMessage As String
                            Dim CanceladoGuardata As Boolean
                            Dim ReversadoGuardata As Boolean

                            SplashCan.ShowWaitForm()
                            SplashCan.SetWaitFormCaption("Proceso de Facturación Electrónica")
                            SplashCan.SetWaitFormDescription("Cancelando en Guardata...")

                            ErrorMessage = String.Empty

                            Try
                                mCancelCFDI.Interface2Guardata = New CLS_Interface2Guardata

                                'enviamos a cancelar el comprobante a guardata
                                If Not gGeneralConfig Is Nothing AndAlso gGeneralConfig.IsAutomaticSending2Guardata Then
                                    mCancelCFDI.CancelarEnGuardata(Comprobante.UUID, gGeneralConfig.IdGuardataProject, CanceladoGuardata, ReversadoGuardata)
                                End If

                                TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("Cancelado_Guardata") = CanceladoGuardata
                                TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("Reversado_Guardata") = ReversadoGuardata

                            Catch ex As Exception
                                ErrorMessage = ex.Message
                            End Try

                            If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()
                            If Not String.IsNullOrWhiteSpace(ErrorMessage) Then
                                MessageBox.Show(ErrorMessage, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If


                        ' success rests on GetSeCancelo and the configuration, not on the outcome
                        ' of the optional Guardata step.
                        success = True
                    End If

                End If

                If Cancelado AndAlso Not gGeneralConfig Is Nothing Then

                    'realizamos la cancelacion de la operacion
                    Dim mOperacionBAL As New CLS_OperacionBAL
                    ' The operation is reloaded through its series and saved with a fixed note in
                    ' Observaciones25.
                    serie = New CLS_SerieBAL().GetSeriesBySerie(Comprobante.FolioSeries)
                    operacion = mOperacionBAL.GetOperacion(serie, Comprobante.OperationId)
                    operacion.Serie = serie 'requerido para mostrar el folio de la poliza de cancelacion
                    operacion.Observaciones25 = "Operacion cancelada por proceso automatizado de facturación electrónica."
                    mOperacionBAL.Save(operacion)

                    'si se contabiliza en automatico las cancelaciones
                    If gGeneralConfig.CxCContabilizaAutomatica Then
                        ' Posting and acknowledgement sending each catch their own errors and show
                        ' them as messages, so a failure in one does not skip the other or the
                        ' final notice.
                        Dim ErrorMessage As String

                        SplashCan.ShowWaitForm()
                        SplashCan.SetWaitFormCaption("Proceso de Facturación Electrónica")
                        SplashCan.SetWaitFormDescription("Contabilizando Cancelación...")

                        ErrorMessage = String.Empty

                        Try
                            ErrorMessage = mCancelCFDI.ContabilizarCancelacion(Comprobante.FolioSeries, Comprobante.FolioNumber)
                        Catch ex As Exception
                            ErrorMessage = ex.Message
                        End Try

                        If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()
                        If Not String.IsNullOrWhiteSpace(ErrorMessage) Then
                            MessageBox.Show(ErrorMessage, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    'si se envia en automatico las cancelaciones
                    If gGeneralConfig.IsAutoSendAcuse Then
                        Dim ErrorMessage As String

                        SplashCan.ShowWaitForm()
                        SplashCan.SetWaitFormCaption("Proceso de Facturación Electrónica")
                        SplashCan.SetWaitFormDescription("Enviando Acuse de Cancelación...")

                        ErrorMessage = String.Empty

                        Try
                            ' EnviarAcuse works with the shared helper and with the email taken
                            ' from the grid's Correo column rather than the stored one.
                            mCancelCFDI.InvoiceFunctions = gInvoiceFunctions

                            Comprobante.Email = TryCast(gvEmisor.GetSelectedRow(0), DataRowView)("Correo").ToString
                            ErrorMessage = mCancelCFDI.EnviarAcuse(Comprobante)

                        Catch ex As Exception
                            ErrorMessage = ex.Message
                        End Try

                        If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()
                        If Not String.IsNullOrWhiteSpace(ErrorMessage) Then
                            MessageBox.Show(ErrorMessage, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                End If

                'SI SE CANCELO EN SAT O ACEPTO EL CANCELADO ENTONCES ENVIAMOS CORREO A CLIENTE
                If Comprobante.EstatusCancelacion = CLS_ComprobanteInfo.eEstatusCancelacion.Cancelado Then
                    ' The notice and confirmation depend on the reloaded status, not on Cancelado,
                    ' so they run whenever the invoice now reads Cancelado.
                    SplashCan.ShowWaitForm()
                    SplashCan.SetWaitFormCaption("Proceso de Facturación Electrónica")
                    SplashCan.SetWaitFormDescription("Enviando notificación de Cancelado...")

                    Call New CLS_Invoices().SendByMailSelectorRequestForCancellation(Comprobante)

                    If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()

                    MessageBox.Show(String.Format("El comprobante {0}-{1} ha sido cancelado satisfactoriamente.", Comprobante.FolioSeries, Comprobante.FolioNumber), "Cancelado satisfactoriamente.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                ' Errors from the early checks, the cancel call or the operation save land here;
                ' the optional follow-up steps handle their own.
                If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()
                MessageBox.Show(String.Format("Ocurrio un error al cancelar la factura. {0}", ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                ' The refresh runs only when success was set; otherwise the grid keeps its current
                ' rows. The guard and cursor are restored in every case.
                If success Then
                    If SplashCan.IsSplashFormVisible Then SplashCan.CloseWaitForm()
                    If SplashCan IsNot Nothing Then SplashCan.Dispose()

                    SetProgramMessage(String.Empty)
                    barBtnActualizar.PerformClick()
                End If

                Me.bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

End Class
