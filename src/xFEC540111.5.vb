' Runs the ribbon commands of an invoice grid: it prints or exports the checked invoices,
' registers customer payments, finds project connection strings, sets button state from
' permissions and configuration, and checks invoice status with Guardata and the SAT. The print,
' export and payment handlers run only while bEnableEvents is True. Each one clears that flag
' while it works and sets it back in a Finally block, which stops a second click from starting a
' second run. The checked rows in grdSelection feed both GenerateOperationList and the payment
' loop, and both walk them in the same order. The shared configuration in
' MOD_General.gGeneralConfig is loaded on demand by the payment handler and read by the
' configuration and Guardata methods.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.LookAndFeel
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.eBook
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.CoreFoundation.Abstract.EntityObjects.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CashAndCreditsCards
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports DevExpress.XtraPrinting
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.PROCNASA.DataAccess

Partial Public Class xFEC540111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Private Variables "

    ''' <summary>
    ''' Check-mark selection over the invoice grid. Its SelectedCount and GetSelectedRow(i) give the
    ''' checked rows as DataRowView objects, in the order that the payment code relies on.
    ''' </summary>
    Private grdSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Permission set filled by LoadPermisos and indexed by ePermissionsToDocuments values to get
    ''' one Boolean per ribbon button.
    ''' </summary>
    Private mPermisos As CLS_PERMISOS
    ''' <summary>
    ''' Invoice business object that receives the grid selection for PDF printing and Word export.
    ''' </summary>
    Private BIL_Invoices As CLS_Invoices

    ''' <summary>
    ''' Query fragments appended by InvisibleFields for each configured extra field. They are only
    ''' appended to and never reset here, so a second call adds to the text of the first.
    ''' </summary>
    Private mStrQueryCamposVertcales As String
    Private mStrQueryCamposHorizontales As String
    ''' <summary>
    ''' Outcome flags set by ActualizaEnGuardata. Both are reset at its start, ToCancel marks the
    ''' cancellation path, and isSavegooglestorage becomes True only when the sync finishes without
    ''' an exception.
    ''' </summary>
    Private ToCancel As Boolean
    Private isSavegooglestorage As Boolean
#End Region

#Region " Public Properties "


    ''' <summary>
    ''' Hands the checked rows to BIL_Invoices.PrintPDF. Any failure is shown to the user rather
    ''' than thrown, and the selection is cleared afterwards even on error, unlike in the Word
    ''' export.
    ''' </summary>
    Private Sub btn520_PrintPDF_ItemClick(e As System.Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btn520_PrintPDF.ItemClick
        ' Re-entry guard: while a run is in progress the flag is False, so further clicks do
        ' nothing until the Finally block restores it.
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage("Generando archivos PDF ...")
                BIL_Invoices.PrintPDF(grdSelection)
            Catch r As Exception
                MessageBox.Show( _
                    String.Format("Error al intentar generar los archivos PDF: {0}", _
                                  r.Message))
            Finally
                ' Runs on success and on failure, so the status bar, the event flag and the cursor
                ' always return to idle.
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
                grdSelection.ClearSelection()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same guarded pattern as the PDF handler, but it calls ExportWord and leaves the grid
    ''' selection checked afterwards.
    ''' </summary>
    Private Sub btn520_ExportWord_ItemClick(e As System.Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btn520_ExportWord.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage("Generando archivos Word ...")


                BIL_Invoices.ExportWord(grdSelection)


            Catch r As Exception
                MessageBox.Show( _
                    String.Format("Error al intentar generar los archivos Word: {0}", _
                                  r.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Registers payments for the checked invoices. It first validates every invoice (client
    ''' account, outstanding balance, linked policy), then passes the whole list to the generator
    ''' chosen by the configured payment type. One invalid invoice throws before any payment is
    ''' generated, so a batch is all-or-nothing at the validation stage.
    ''' </summary>
    Private Sub btn520_PaymentRegistration_ItemClick(e As System.Object, g As DevExpress.XtraBars.ItemClickEventArgs)
        If bEnableEvents Then
            ' When FacturakSelected returns True, the work goes to the PDF handler instead.
            ' bEnableEvents is still True at this point, so that handler's guard lets it run.
            If FacturakSelected() Then
                btn520_PrintPDF_ItemClick(Nothing, Nothing)
                Return
            End If
            bEnableEvents = False
            Try
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Preparando detalles de pago de los clientes...")
                ' The global configuration is loaded only once and then reused. If loading returns
                ' Nothing, the exception below aborts the run and its message is shown by the
                ' Catch.
                If MOD_General.gGeneralConfig Is Nothing Then
                    MOD_General.gGeneralConfig = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
                End If
                If MOD_General.gGeneralConfig IsNot Nothing Then
                    'open connection with BD SINF
                    If String.IsNullOrEmpty(MOD_General.gSinfConnectionString) Then
                        MOD_Funciones.GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception(
                        "Error al intentar obtener la configuración de Facturak.")
                End If

                SplashScreenManager1.SetWaitFormDescription("Preparando pago de operaciones por cobrar...")

                Dim RecepcionPagos As New CLS_RecepcionPagos With {
                    .SplashScreenManager1 = SplashScreenManager1,
                    .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
                    }

                ' One operation per checked row, in selection order. This is why index i in the
                ' loop below can also be used with grdSelection.GetSelectedRow(i).
                Dim operationList As List(Of CLS_OperacionInfo) = _
                    GenerateOperationList()

                ' Passed to the payment generator. The success message at the end is shown only if
                ' this is non-Nothing after generation.
                Dim operationPaymentRefZero As CLS_OperacionInfo = Nothing

                Dim Cliente As CLS_ClientInfo
                Dim BAL_Cliente As New Client

                For i As Integer = 0 To operationList.Count - 1
                    Cliente = New CLS_ClientInfo()
                    ' An IDCliente of 0 means no client id is linked, so the client is looked up
                    ' by RFC alone; otherwise RFC and id are both used.
                    If operationList(i).IDCliente = 0 Then
                        Cliente = BAL_Cliente.GetClient(operationList(i).Receptor.Rfc)

                    Else
                        Cliente = BAL_Cliente.GetClient(operationList(i).Receptor.Rfc, operationList(i).IDCliente)
                    End If


                    ' A client without an accounts-receivable ledger key cannot be posted to, so
                    ' the whole batch stops with the client's RFC in the message.
                    If Cliente Is Nothing OrElse
                           String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                        Throw New Exception(
                            String.Format("No se encontro la cuenta contable sobre CXC para el cliente con RFC {0}", _
                                          operationList(i).Receptor.Rfc))
                    End If

                    ' Remaining balance of this invoice's folio on the client's ledger account,
                    ' converted to Double. It is fetched before the policy check, but both checks
                    ' must pass.
                    Dim MontoDoImporte As Double = Convert.ToDouble((New CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}).GetSaldoFactura(Cliente.CveCtaContable, operationList(i).FolioNumber))


                    ' An empty folio or the literal "Sin Póliza" both count as having no linked
                    ' policy.
                    If String.IsNullOrEmpty(operationList(i).cxcFolioPoliza) OrElse
                        operationList(i).cxcFolioPoliza = "Sin Póliza" Then
                        Throw New Exception(
                                $"No existe una póliza ligada a la factura {operationList(i).FolioNumber} o la encuentra cancelada")
                    End If


                    ' A balance of zero or less, for example a fully paid 1000.00 invoice that now
                    ' reads 0, stops the batch.
                    If MontoDoImporte <= 0 Then
                        Throw New Exception(
                                $"El cliente ya no tiene un saldo pendiente.")
                    End If


                    ' Takes the email from the grid row at the same index and replaces the
                    ' receptor's email only when the cell is not empty.
                    Dim strCorreoCliente As String = TryCast(grdSelection.GetSelectedRow(i), DataRowView)("EmailReceptor").ToString()

                    If strCorreoCliente <> String.Empty Then
                        operationList(i).Receptor.Email = strCorreoCliente

                    End If

                Next

                If operationList IsNot Nothing AndAlso
                    operationList.Count > 0 Then
                    Dim pgGenerado As Boolean = False
                    ' Picks the generator by configured client payment type. Case Else uses the
                    ' same call as PagosPublico, so an unrecognised type is treated as public
                    ' payments.
                    Select Case MOD_General.gGeneralConfig.TipoPagoClientes
                        Case LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.PagosPublico
                            pgGenerado = RecepcionPagos.GenerarPago(operationList, operationPaymentRefZero, False, 0, MOD_General.gGeneralConfig.SeEnviaAlGenerar, String.Empty)
                        Case LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.OASIS
                            pgGenerado = RecepcionPagos.GenerarPagoOASIS(operationList, operationPaymentRefZero, False, 0)
                        Case LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.HotelGenerico
                            pgGenerado = RecepcionPagos.GenerarPagoHotelGenerico(operationList, operationPaymentRefZero, False, 0, False)
                        Case Else
                            pgGenerado = RecepcionPagos.GenerarPago(operationList, operationPaymentRefZero, False, 0, MOD_General.gGeneralConfig.SeEnviaAlGenerar, String.Empty)
                    End Select

                    If pgGenerado Then
                        ' Events are re-enabled before the refresh click, because the Finally
                        ' block would otherwise restore the flag only after the refresh had run.
                        bEnableEvents = True
                        btnRefresh.PerformClick()
                        ' The splash is closed here so it does not cover the message box. The
                        ' visibility check stops the Finally block from closing it a second time.
                        If SplashScreenManager1.IsSplashFormVisible Then
                            SplashScreenManager1.CloseWaitForm()
                        End If

                        Dim folio As String = String.Empty
                        If operationPaymentRefZero IsNot Nothing Then
                            folio = $"Folio: {operationPaymentRefZero.FolioSerie}{operationPaymentRefZero.FolioNumber}"

                            MessageBox.Show($"Se generó la póliza {operationPaymentRefZero.cxcFolioPoliza} con éxito. {folio}",
                                            "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                End If

            Catch Exc As Exception
                ' Every validation or generation failure ends here as a plain message box, and no
                ' payment is generated after a failure in the validation loop.
                MessageBox.Show(Exc.Message)
            Finally
                SetProgramMessage(String.Empty)
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns each checked grid row into an operation. It reads the CFDI control id, the book id and
    ''' the series from the row, loads the series and the full voucher, and then resolves the
    ''' operation from the voucher's OperationBookId and OperationId. The list follows selection
    ''' order, which the payment loop depends on.
    ''' </summary>
    Private Function GenerateOperationList() As List(Of CLS_OperacionInfo)
        Dim i As Integer


        Dim SerieBAL As New CLS_SerieBAL()
        Dim ComprobanteBAL As New CLS_ComprobanteBAL()
        Dim OperacionBAL As New CLS_OperacionBAL()

        Dim ListadoOperaciones As New List(Of CLS_OperacionInfo)
        ' Opens the wait form only if it is not already showing, since the payment handler may
        ' have opened it first.
        If Not SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.ShowWaitForm()
        End If
        SplashScreenManager1.SetWaitFormDescription("Obteniendo lista de facturas")

        For i = 0 To grdSelection.SelectedCount - 1

            ' intIDCtrlCFDI becomes the voucher Id and ID becomes ComprobanteBookId. Together they
            ' identify the voucher for GetComprobante, whose result replaces the partially filled
            ' object.
            Dim IdComprobante As Integer = CInt(TryCast(grdSelection.GetSelectedRow(i), DataRowView)("intIDCtrlCFDI"))
            Dim ComprobanteId As Integer = CInt(TryCast(grdSelection.GetSelectedRow(i), DataRowView)("ID"))
            Dim Serie As String = TryCast(grdSelection.GetSelectedRow(i), DataRowView)("Serie").ToString()

            Dim SerieInfo As New CLS_SerieInfo()
            Dim ComprobanteInfo As New CLS_ComprobanteInfo()


            SerieInfo = SerieBAL.GetSeriesBySerie(Serie)
            ComprobanteInfo.Id = IdComprobante
            ComprobanteInfo.ComprobanteBookId = ComprobanteId
            ComprobanteInfo = ComprobanteBAL.GetComprobante(ComprobanteInfo)
            ListadoOperaciones.Add(OperacionBAL.GetOperacionByComprobante(SerieInfo, ComprobanteInfo.OperationBookId, ComprobanteInfo.OperationId))
        Next
        Return ListadoOperaciones
    End Function

    ''' <summary>
    ''' Returns a connection value for the named project kind, or Nothing for an unknown kind, an
    ''' empty project list or any exception, since the Catch swallows everything. For the SINF kind
    ''' it returns only the project's EbookDatabase. For the Guardata kind it builds a full SQL
    ''' connection string from server, user, password and database.
    ''' </summary>
    Public Function FindProjectSinfGuardata(Proyecto As String) As String
        Dim connectionString As String = Nothing
        Try
            Dim ProjectList As List(Of CHK_NET.EntityObjects.CLS_ProjectInfo)
            ProjectList = New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().DeserializeProjects()
            If ProjectList IsNot Nothing AndAlso ProjectList.Count > 0 Then
                Dim prj As CHK_NET.EntityObjects.CLS_ProjectInfo
                Select Case Proyecto
                    Case EFACTURAS_PROJECT_SINF_CONN
                        ' When the configured SINF project id is 0, the current project's
                        ' ProjectCode is matched instead. The loop does not exit early, so if
                        ' several projects match, the last one wins.
                        For Each prj In ProjectList
                            If gGeneralConfig.IdSINFProject = 0 Then
                                If prj.Id = PROCNASA.[GLOBAL].CONFIG.ProjectCode Then
                                    connectionString = prj.EbookDatabase
                                End If
                            ElseIf (prj.Id = gGeneralConfig.IdSINFProject) Then
                                connectionString = prj.EbookDatabase
                            End If
                        Next
                    Case EFACTURAS_PROJECT_GUARDATA_CONN
                        For Each prj In ProjectList
                            ' Same rule for Guardata: a configured id of 0 falls back to matching
                            ' the current ProjectCode.
                            If gGeneralConfig.IdGuardataProject = 0 Then
                                If prj.Id = PROCNASA.[GLOBAL].CONFIG.ProjectCode Then
                                    connectionString = SqlHelper.BuildSQLConnectionString(prj.EbookServer, prj.EbookUser, prj.EbookPassword, prj.EbookDatabase)
                                End If
                            ElseIf (prj.Id = gGeneralConfig.IdGuardataProject) Then
                                connectionString = SqlHelper.BuildSQLConnectionString(prj.EbookServer, prj.EbookUser, prj.EbookPassword, prj.EbookDatabase)
                            End If
                        Next
                End Select
            End If
        Catch
        End Try
        Return connectionString
    End Function

    ''' <summary>
    ''' Opens the grid view's print preview directly, without the bEnableEvents guard.
    ''' </summary>
    Private Sub btnPreview_ItemClick(e As System.Object, g As DevExpress.XtraBars.ItemClickEventArgs)
        ViewInvoices.ShowPrintPreview()
    End Sub
#End Region

#Region " Private Methods "


    ''' <summary>
    ''' Maps a report name to its ReportTypes value, ignoring case because both sides are
    ''' lowercased. An unknown name gives 0, and a Nothing name throws on ToLower.
    ''' </summary>
    Private Function GetReportType(ByVal ReportName As String) As Integer
        Dim nType As Integer
        Select Case ReportName.ToLower()
            Case rptPAGOS_ReporteDetalladoPagosCliente.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosCliente

            Case rptPAGOS_ReporteDetalladoPagosClienteSocio.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosClienteSocio

            Case rptPAGOS_ReporteDetalladoPagosClienteSocioProyecto.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosClienteSocioProyecto

            Case rptPAGOS_PagosSinFolio.ToLower()
                nType = ReportTypes.rptRPC_PagosSinFolio

            Case rptPAGOS_DetallePagosSinFolio.ToLower()
                nType = ReportTypes.rptRPC_PagosSinFolioSimple

            Case rptPAGOS_ReporteDetalladoPagosClientePagos.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosClientePagos

            Case rptPAGOS_ReporteDetalladoPagosClienteSocioPagos.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosClienteSocioPagos

            Case rptPAGOS_ReporteDetalladoPagosClienteSocioProyectoPagos.ToLower()
                nType = ReportTypes.rptRPC_ReporteDetalladoPagosClienteSocioProyectoPagos

            Case rptPAGOS_REP.ToLower()
                nType = ReportTypes.rptRPC_REP

            Case Else
                nType = 0
        End Select
        Return nType
    End Function


    ''' <summary>
    ''' Enables the Guardata, print and Word buttons from the user's document permissions. If no
    ''' permission set comes back, the buttons keep their current state, and a load failure is only
    ''' reported.
    ''' </summary>
    Private Sub LoadPermisos()
        Try
            Dim pmsBAL As New CLS_PermissionBAL()
            mPermisos = pmsBAL.GetUserPermissionsOverFacturak()

            If mPermisos IsNot Nothing Then
                btn520_Send2Guardata.Enabled = mPermisos(ePermissionsToDocuments.Enviar_Datos_al_Guardata)
                btn520_PrintPDF.Enabled = mPermisos(ePermissionsToDocuments.Imprimir)
                btn520_ExportWord.Enabled = mPermisos(ePermissionsToDocuments.Exportar_a_Word)
            End If

        Catch Exc As Exception
            MessageBox.Show(String.Format("Error al intentar cargar los permisos del proceso Facturación Electrónica {0}", Exc.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Hides buttons that do not apply: the SAT acknowledgement and multiple-operation credit-note
    ''' buttons for CFD version v22, and the acknowledgements button when no Guardata project id
    ''' above 0 is configured. A missing configuration or an Id of 0 changes nothing.
    ''' </summary>
    Private Sub LoadConfiguration()
        Try
            If MOD_General.gGeneralConfig IsNot Nothing AndAlso MOD_General.gGeneralConfig.Id > 0 Then
                If MOD_General.gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v22 Then
                    btn520_AcknowledgmentSAT22.Visible = False

                    btn520_GenerateMultipleOperationsCreditNote.Visible = False
                End If

                If MOD_General.gGeneralConfig.IdGuardataProject <= 0 Then
                    btn520_Acknowledgements.Visible = False
                End If
            End If

        Catch Exc As Exception
            MessageBox.Show(String.Format("Error al intentar cargar la configuración de Facturak {0}", Exc.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Reads the configured extra fields, in the form alias&amp;field separated by "|", into query
    ''' fragments and extra grid columns. For "Cliente&amp;strCliente|Total", the first entry gives
    ''' alias Cliente with field strCliente, and the second gives alias Total with no field, which
    ''' is handled by the additional-fields branch.
    ''' </summary>
    Private Sub InvisibleFields()
        Try
            ' FieldOperation is read from gGeneralConfig with no null check, so when no
            ' configuration is loaded the exception is swallowed by the empty Catch and no columns
            ' are added.
            FieldOperation = MOD_General.gGeneralConfig.FieldsOperation
            If (FieldOperation <> String.Empty) Then

                Dim Array As String() = FieldOperation.Split("|"c),
                    z As Integer
                For z = 0 To Array.Count() - 1
                    Dim columnaVertical As New DevExpress.XtraGrid.Columns.GridColumn
                    Dim separarCampo As String() = Array(z).Split("&"c),
                        [alias] As String = String.Empty,
                        campo As String = String.Empty
                    If separarCampo IsNot Nothing AndAlso
                       separarCampo.Length > 0 Then
                        [alias] = separarCampo(0).Trim()
                        If separarCampo.Length > 1 Then
                            campo = separarCampo(1).Trim()
                        End If
                        ' Entries with an empty alias, such as those from a trailing "|", are
                        ' skipped completely.
                        If Not String.IsNullOrEmpty([alias]) Then
                            If separarCampo.Length > 1 Then
                                mStrQueryCamposVertcales &= String.Format("min({0}.dbvalue) [{1}], ", IIf(mStrQueryCamposVertcales = String.Empty, String.Empty, "A."), [alias], campo)
                                ' The vertical fragment was appended to on the line above, so its
                                ' emptiness test is already False here and each horizontal entry
                                ' gets the "A." prefix.
                                mStrQueryCamposHorizontales &= String.Format("{0}{1}, ", IIf(mStrQueryCamposVertcales = String.Empty, String.Empty, "A."), campo)

                            Else 'Campo ofmCamposAdicionales
                                mStrQueryCamposVertcales &= String.Format("min(ofmCamposAdicionalesDetalle.dbvalue) [{0}], ", IIf(mStrQueryCamposVertcales = String.Empty, String.Empty, "A."), [alias])
                                mStrQueryCamposHorizontales &= String.Format("{0}{1}, ", IIf(mStrQueryCamposVertcales = String.Empty, String.Empty, "A."), [alias])
                            End If
                            ' The column binds to and shows the field name, so for an alias-only
                            ' entry both FieldName and Caption are empty.
                            columnaVertical.FieldName = campo
                            columnaVertical.Caption = campo
                            columnaVertical.SummaryItem.DisplayFormat = "{0:n0}"
                            columnaVertical.DisplayFormat.FormatString = "{0:n0}"
                            columnaVertical.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom

                            ViewInvoices.Columns.Add(columnaVertical)
                        End If
                    End If
                Next
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Hides the SAT acknowledgement and multiple-operation credit-note buttons when the automatic
    ''' book "Facturak Recepción de Pagos" cannot be found. A lookup failure is only reported.
    ''' </summary>
    Private Sub VerifyGuardataAcknowledgements()
        Try
            Dim BOO As CLS_BookInfo = New CLS_Book().GetBook("Facturak Recepción de Pagos")
            If BOO Is Nothing Then
                btn520_AcknowledgmentSAT22.Visible = False

                btn520_GenerateMultipleOperationsCreditNote.Visible = False
            End If
        Catch exc As Exception
            MessageBox.Show(String.Format("Existe un error al obtener los libros automáticos del Sistema: {0}", exc.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Brings the Guardata copy of a voucher up to date. It runs only when a freshly loaded
    ''' configuration has a Guardata project id above 0 and automatic sending enabled. If the entity
    ''' already exists by UUID, its cancelled flag is set from isCancelledSAT and saved with a log
    ''' entry; otherwise a cancellation or an import is started by UUID. The outcome is reported
    ''' through ToCancel and isSavegooglestorage.
    ''' </summary>
    Public Function ActualizaEnGuardata(ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        ToCancel = False
        isSavegooglestorage = False
        Dim projectDatabase As String
        Dim _projectGuardata As CHK_NET.EntityObjects.CLS_ProjectInfo


        Dim _GeneralConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()

        ' The gate uses the freshly loaded configuration, while the fallback project lookups below
        ' use the cached gGeneralConfig.IdGuardataProject.
        If _GeneralConfigInfo IsNot Nothing AndAlso _GeneralConfigInfo.IdGuardataProject > 0 AndAlso
       _GeneralConfigInfo.IsAutomaticSending2Guardata Then
            'obtener el proyecto guardata
            _projectGuardata = New CHK_NET.EntityObjects.CLS_ProjectInfo()
            projectDatabase = Nothing
            projectDatabase = FindProjectSinfGuardata(EFACTURAS_PROJECT_GUARDATA_CONN)
            ' If no project list entry matched, the license service is activated, then the project
            ' is fetched from the system and, failing that, from the license server, and its
            ' connection string is built.
            If String.IsNullOrWhiteSpace(projectDatabase) Then
                Dim LicenseServer As New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                LicenseServer.LicenseServiceActive()

                _projectGuardata = (New CoreFoundation.CHK_NET.BusinessLayer.CLS_Project).GetProjectFromSys(gGeneralConfig.IdGuardataProject)

                If _projectGuardata Is Nothing Then
                    _projectGuardata = LicenseServer.GetProject(gGeneralConfig.IdGuardataProject)
                End If

                projectDatabase = SqlHelper.BuildSQLConnectionString(_projectGuardata.EbookServer, _projectGuardata.EbookUser, _projectGuardata.EbookPassword, _projectGuardata.EbookDatabase)


            End If

            Dim MethodList As New CLS_IoXMLBAL.CLS_Interface2GuardataCore()
            Dim Bal_CLS_Interface2Guardata As New CLS_Interface2Guardata()

            Dim IDEbookEntity As Integer = 0
            Try

                Dim BAL_gMaestra As New CLS_gMaestraBAL
                Dim EbookEntity As New CLS_gMaestraInfo()
                ' All reads and saves go to the Guardata database resolved above, not to the
                ' current connection.
                EbookEntity = BAL_gMaestra.GetEntityObjectsByUUID(ComprobanteInfo.UUID, projectDatabase)
                If EbookEntity IsNot Nothing AndAlso
                    EbookEntity.ID > 0 Then
                    ' An existing entity is updated in place, and its Cancelado flag follows the
                    ' SAT status in both directions.
                    If ComprobanteInfo.isCancelledSAT Then
                        EbookEntity.Cancelado = True
                        EbookEntity.Informacion = "Documentos cancelados ante el SAT"
                        BAL_gMaestra.Save(EbookEntity, Nothing, Nothing, projectDatabase)

                        CLS_BitacoraBAL.PushBitacora("Transformación desde Guardata", String.Format("Se canceló el documento  {0}{1}", EbookEntity.Serie, EbookEntity.Folio), String.Empty, 0, "Cambio desde Guardata", EbookEntity.Origen, String.Empty)
                        ToCancel = True
                    Else
                        EbookEntity.Cancelado = False
                        EbookEntity.Informacion = "Documentos actualizados desde Guardata."
                        BAL_gMaestra.Save(EbookEntity, Nothing, Nothing, projectDatabase)

                        CLS_BitacoraBAL.PushBitacora("Transformación desde E-facturas", String.Format("Se canceló el documento  {0}{1}", EbookEntity.Serie, EbookEntity.Folio), String.Empty, 0, "Cambio desde E-facturas", EbookEntity.Origen, String.Empty)
                        ToCancel = False
                    End If
                Else
                    ' With no entity found, cancelled vouchers go through StartCancelacion and
                    ' valid ones through StartImportation. Both receive the splash manager for
                    ' progress and IDEbookEntity set to 0.
                    If ComprobanteInfo.isCancelledSAT Then
                        Bal_CLS_Interface2Guardata.StartCancelacion(ComprobanteInfo.UUID, projectDatabase, SplashScreenManager1, "Conciliación", IDEbookEntity)
                        ToCancel = True
                    Else
                        Bal_CLS_Interface2Guardata.StartImportation(ComprobanteInfo.UUID, projectDatabase, SplashScreenManager1, "Conciliación", IDEbookEntity)
                        ToCancel = False
                    End If
                End If
                ' Reached only when none of the calls above threw, so a True value means the sync
                ' completed.
                isSavegooglestorage = True

            Catch exc As Exception
                ' Failures are reported as information messages and do not propagate, so callers
                ' see the failure only through isSavegooglestorage staying False.
                MessageBox.Show(exc.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If
    End Function

    ''' <summary>
    ''' Asks the SAT CFDI query service for the voucher's status, using emitter RFC, receptor RFC,
    ''' total and UUID. The result starts as False, so a service error, a swallowed exception or a
    ''' Nothing acuse all return False. When an acuse comes back, its Estado text, trimmed and
    ''' uppercased, is compared to decide the result.
    ''' </summary>
    Public Function EsVigenteAnteSAT(ComprobanteInfo As CLS_ComprobanteInfo) As Boolean
        Dim Vigente As Boolean = False
        Try

            ' The Using block disposes the service client even when the query throws.
            Using ConsultaCFDIServiceClient As New ConsultaCFDI.ConsultaCFDIServiceClient()
                ' The emitter RFC has & escaped as &amp;, because an RFC may contain &. The
                ' total is padded to 10 integer and 6 decimal digits, e.g. 1234.5 becomes
                ' "0000001234.500000".
                Dim InParams = String.Format("?re={0}&rr={1}&tt={2}&id={3}", _
                                             ComprobanteInfo.EmisorRFC.Replace("&", "&amp;"), _
                                             ComprobanteInfo.ReceptorRfc, _
                                             Convert.ToDecimal(ComprobanteInfo.Total).ToString("0000000000.000000"), ComprobanteInfo.UUID.ToString.Trim())

                Dim acuse As ConsultaCFDI.Acuse = ConsultaCFDIServiceClient.Consulta(InParams)
                If acuse IsNot Nothing Then
                    If acuse.Estado.Trim().ToUpper() = "Cancelado" Then
                        Vigente = False
                    Else
                        Vigente = True
                    End If
                End If
            End Using

        Catch
        End Try
        Return Vigente
    End Function


#End Region

End Class
