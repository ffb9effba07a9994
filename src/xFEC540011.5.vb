' Handles ribbon actions on a grid of issued invoices: cancelling the single checked invoice and
' exporting the grid to Excel. Cancellation reads the Id and BookId columns of the checked row to
' load the stored comprobante. For 4.0 documents with linked payment receipts it offers to cancel
' the payment first, then calls oInvoices.Cancel with the checkmark selection and progress
' control. Depending on gGeneralConfig flags, it then forwards the cancellation to Guardata, posts
' the accounting reversal and sends the cancellation acknowledgement. Every handler uses
' bEnableEvents as a reentrancy guard and restores it, the cursor and the status message in
' Finally.
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.EntityObjects

Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos


Partial Public Class xFEC540011
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

  ''' <summary>
  ''' Checkbox selection helper over the grid. Handlers read checked rows through it and pass it
  ''' whole to oInvoices.Cancel and ReSendByEmail. It is dereferenced without a Nothing check, so it
  ''' must be assigned before any button is clicked.
  ''' </summary>
  Private Grid_CheckMarksSelection As GridCheckMarksSelection
  ''' <summary>
  ''' Invoice operations object shared by both cancel handlers. Its GetSeCancelo result is read
  ''' right after Cancel and decides whether the Guardata step runs. Like the selection helper, it
  ''' is used without a Nothing check.
  ''' </summary>
  Private oInvoices As CLS_Invoices

#Region " Cancelar el comprobante de la rejilla "

  ''' <summary>
  ''' Cancels the one checked invoice. It validates that exactly one row is checked and resolves
  ''' linked 4.0 payment receipts. It then cancels through oInvoices and, when enabled in
  ''' gGeneralConfig, pushes the cancellation to Guardata, posts the reversal in CxC and resends the
  ''' acknowledgement when the row has AutoSend set.
  ''' </summary>
  Private Sub bCancelInvoice_ItemClick(ByVal e As Object, ByVal g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarConfirmar.ItemClick

    ' The flag is set False here and restored in Finally, so a second click while this runs does
    ' nothing. Exit Sub inside Try still runs Finally, so early exits also restore the flag and
    ' the cursor and refresh the grid.
    If bEnableEvents Then

      bEnableEvents = False
      Me.Cursor = Cursors.WaitCursor

      ' moSerieInfo is replaced later by GetSeriesBySerie. bCheckStar turns True only when the
      ' user agrees to cancel a linked payment, and it is then passed to Cancel.
      Dim moSerieInfo As New CLS_SerieInfo
      Dim bComprueba As Boolean = False
      Dim sFolioOperacion As String = Nothing
      Dim objSerieBAL As New CLS_SerieBAL
      Dim bCheckStar As Boolean = False


      Try

        'Obtenemos el renglon seleccionado
        If Grid_CheckMarksSelection.SelectedCount = 0 Then
          ' With nothing checked the user is warned and the handler leaves before touching any
          ' data.
          MessageBox.Show(MOD_Language.GetString_iCountSelected(MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Exit Sub
        End If

        If Grid_CheckMarksSelection.SelectedCount > 1 Then
          MessageBox.Show(String.Format(MOD_Language.GetString_vbOnlyOneSelected, MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
          ' With several rows checked, all checks are cleared so the user must pick again before
          ' retrying.
          Grid_CheckMarksSelection.ClearSelection()
          Exit Sub
        End If

        ' Columns Id and BookId supply the Id and ComprobanteBookId used to load the stored invoice. A
        ' non-numeric cell throws into the outer handler.
        Dim sSerie As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Id")
        Dim sFolio As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("BookId")

        'En caso de venta de pagos checar si el pago ya esta timbrado si es asi pedirle que lo cancele primero
        Dim oComprobanteInfo As New CLS_ComprobanteInfo
        Dim oComprobanteBAL As New CLS_ComprobanteBAL
        oComprobanteInfo.Id = sSerie
        oComprobanteInfo.ComprobanteBookId = sFolio

        ' The loaded record replaces the one built from the grid. Its Version decides whether
        ' linked payments must be checked.
        oComprobanteInfo = oComprobanteBAL.GetComprobante(oComprobanteInfo)

        ' Both the global CFD version and the document's own version must be 4.0. And evaluates
        ' both sides, unlike AndAlso. Example: Total 1000 and SaldoActual 400 differ, so the
        ' payments are looked up. An empty SaldoActual is compared as 0, so any nonzero Total also
        ' triggers the lookup.
        If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.ver40 And oComprobanteInfo.Version = "4.0" Then
          ' Linked payment receipts are looked up by the UUID column only when the Total and
          ' SaldoActual columns differ.
          If CDec(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Total").ToString()) <> CDec(IIf(Not TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("SaldoActual") = vbEmpty, TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("SaldoActual").ToString(), 0)) Then
            Dim oComprobante As New CLS_RecepcionPagosBAL
            Dim dtPagos As DataTable
            ' Only the first row of the returned table is inspected in this handler.
            dtPagos = oComprobante.GetComprobantesByUUID(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("UUID").ToString())
            If dtPagos IsNot Nothing Then
              If dtPagos.Rows.Count > 0 Then
                ' A payment already marked Cancelado needs no action, and cancellation proceeds.
                If dtPagos.Rows(0)("STATUSPAGO").ToString().Trim() <> "Cancelado" Then
                  ' An empty cancellation UUID leads to the Yes/No prompt. Answering No leaves
                  ' without cancelling the invoice. A filled one shows the message below and also
                  ' stops the handler.
                  If String.IsNullOrEmpty(dtPagos.Rows(0)("RECPAGOS.UUIDCancelacion")) Then
                    If MessageBox.Show("Es importante mencionar que cuando timbra un documento 4.0 en modelo tradicional que tiene pagos ligados debe de cancelar el complemento de pago primero para que el documento pueda ser cancelado" & vbCrLf & "¿Quiere cancelar el pago ligado al documento?", "Cancelación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                      Dim pago As New CLS_InvoicesPagos
                      bCheckStar = True
                      ' The payment is cancelled before oInvoices.Cancel runs, and bCheckStar is
                      ' set first so Cancel receives True.
                      pago.CancelarPago(dtPagos.Rows(0)("UUIDCancelacion").ToString(), False)
                    Else
                      Exit Sub
                    End If
                  Else
                    MessageBox.Show(String.Format("El documento tiene pagos asignados que ya están timbrados, primero es necesario cancelar el o los pagos para que el documento pueda ser cancelado", MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                  End If
                End If
              End If
            End If
          End If
        End If

        ' The status text is cleared again in Finally.
        SetProgramMessage("Proceso de Cancelación")

        'Empezamos el proceso de Cancelacion
        bComprueba = oInvoices.Cancel(Grid_CheckMarksSelection, ProgressControl1, bCheckStar, False)

        'Si esta configurado con Guardata y se fue contigo, entonces me voy contigo
        If oInvoices.GetSeCancelo() Then
          'Se agrego parametro para envio automatico
          If gGeneralConfig IsNot Nothing Then
            ' Guardata forwarding needs a positive project id and automatic sending enabled, on
            ' top of a successful cancellation.
            If gGeneralConfig.IdGuardataProject > 0 Then

              If gGeneralConfig.IsAutomaticSending2Guardata Then
                Dim oProjectInfo_Guardata As New LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo

                Dim sDBSchema As String = Nothing

                ' A blank result from this lookup means the connection string is built from the
                ' Guardata project's server, user, password and database.
                sDBSchema = FindProjectSinfGuardata("540011")

                If String.IsNullOrWhiteSpace(sDBSchema) Then
                  Dim oSvcLnc As New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy

                  ' The license service is activated before it may be used as the fallback source
                  ' of the project.
                  oSvcLnc.LicenseServiceActive()

                  oProjectInfo_Guardata = (New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project).GetProjectFromSys(gGeneralConfig.IdGuardataProject)

                  ' The project is looked up locally first and from the license service only when
                  ' the local lookup returns Nothing. If both return Nothing, reading its
                  ' properties below throws into the outer Catch after the cancellation has
                  ' already run.
                  If oProjectInfo_Guardata Is Nothing Then
                    oProjectInfo_Guardata = oSvcLnc.GetProject(gGeneralConfig.IdGuardataProject)
                  End If

                  sDBSchema = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(oProjectInfo_Guardata.EbookServer, oProjectInfo_Guardata.EbookUser,
                                                         oProjectInfo_Guardata.EbookPassword, oProjectInfo_Guardata.EbookDatabase)

                End If


                Dim oInterface2GuardataCore As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                Dim oInterface2Guardata As New CLS_Interface2Guardata
                Dim imgResult As Hashtable
                Dim xRow As Integer = 0
                Dim sMessage As String
                Dim iOtros As Object = 0
                ' Loops over all checked rows, although only one can be checked at this point.
                ' Rows with an empty UUID are skipped and counted in iOtros.
                For lngRows As Integer = 0 To Grid_CheckMarksSelection.SelectedCount - 1

                  If Not String.IsNullOrEmpty(TryCast(Grid_CheckMarksSelection.GetSelectedRow(lngRows), DataRowView).Item("UUID").ToString().Trim()) Then

                    Try
                      ' A non-empty hashtable is treated as failure. Its first value is thrown and
                      ' caught just below, so the error is shown, the row is not marked and the
                      ' loop and later steps continue.
                      imgResult = oInterface2Guardata.StartCancelacion(TryCast(Grid_CheckMarksSelection.GetSelectedRow(lngRows), DataRowView).Item("UUID"), sDBSchema, SplashScreenManager1, GG_UserName, xRow)
                      If imgResult IsNot Nothing AndAlso imgResult.Keys.Count > 0 Then
                        For Each xKey As String In imgResult.Keys
                          sMessage = imgResult(xKey)
                          Throw New Exception(sMessage)
                        Next
                      Else
                        ' An empty result marks the row's Guardata column as 1. DoEvents lets the
                        ' grid repaint before the next row.
                        TryCast(Grid_CheckMarksSelection.GetSelectedRow(lngRows), DataRowView).Item("Guardata") = 1
                        Application.DoEvents()
                      End If

                    Catch ex As Exception
                      MessageBox.Show(ex.Message, MOD_Language.GetString_Facturas_Electronicas, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                  Else
                    iOtros = iOtros + 1
                  End If


                Next

              End If
            End If
          End If

        End If

        ' Accounting runs only when Cancel returned True. The acknowledgement block further down
        ' runs whatever Cancel returned.
        If bComprueba Then

          'Para la cancelacion de los CFDI de servicios se debe hacer
          Dim scfdservicio As String = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie").ToString()

          Dim oOperacionBAL As New CLS_OperacionBAL
          ' The series is found by the text of the row's Serie column. Its BookId, Serie and
          ' OperationType drive the posting below.
          moSerieInfo = objSerieBAL.GetSeriesBySerie(scfdservicio)
          Dim oFolioOperacionClave As String = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio").ToString()

          ' The operation is looked up by series and the Folio column text. A blank result skips
          ' posting entirely.
          sFolioOperacion = oOperacionBAL.GetOperacionByFolioNumber(moSerieInfo, TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio").ToString())

          ' Posting requires automatic CxC posting and an operation found for the Folio column
          ' under the series named in the Serie column.
          If gGeneralConfig.CxCContabilizaAutomatica AndAlso (Not String.IsNullOrWhiteSpace(sFolioOperacion) And sFolioOperacion <> "") Then
            ' Process 0 posts invoices and credit notes with the default posting. Process 2 posts
            ' invoices only, through DorlaTix. Process 1 posts nothing.
            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
              Dim sResultado As String = String.Empty
              Dim objContabilizaBAL As New Procesos.CLS_ContabilizaBAL
              Dim ebookbookId As Integer = moSerieInfo.BookId
              ' Implicit String to Integer conversion. A non-numeric Folio throws here, after
              ' the cancellation has already been done.
              Dim oFolioOperacionClave2 As Integer = oFolioOperacionClave

              ' The same book document record feeds either the invoice posting or the credit-note
              ' posting.
              Dim oTempRecord As CLS_Book_Document = objContabilizaBAL.ObtenInfoFACTURA(moSerieInfo.Serie, oFolioOperacionClave2)

              ' The comprobante type is looked up again for each branch. A type matches at most
              ' one of the two branches, so at most one posting result is shown, appended to
              ' sMsg312.
              If (New CLS_TipoComprobanteBAL).GetTipoComprobante(moSerieInfo.OperationType).TipoCfd = TypeCFD.Factura Then
                sResultado = objContabilizaBAL.ContabilizaFactura(gsEmpresa_GNV, oTempRecord)
                MessageBox.Show(sMsg312 + sResultado, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If

              If (New CLS_TipoComprobanteBAL).GetTipoComprobante(moSerieInfo.OperationType).TipoCfd = TypeCFD.NotaDeCredito Then
                sResultado = objContabilizaBAL.ContabilizaNotaDeCredito(gsEmpresa_GNV, oTempRecord)
                MessageBox.Show(sMsg312 + sResultado, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If

            Else
              Select Case MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion
                Case 1

                Case 2
                  Dim sResultado As String = String.Empty
                  Dim objContabilizaBAL As New Procesos.DorlaTix.CLS_ContabilizaBAL
                  Dim ebookbookId As Integer = moSerieInfo.BookId

                  Dim oFolioOperacionClave2 As Integer = oFolioOperacionClave

                  ' Same flow as process 0 but through the DorlaTix posting class, with only the
                  ' invoice branch.
                  Dim oTempRecord As CLS_Book_Document = objContabilizaBAL.ObtenInfoFACTURA(moSerieInfo.Serie, oFolioOperacionClave2)

                  If (New CLS_TipoComprobanteBAL).GetTipoComprobante(moSerieInfo.OperationType).TipoCfd = TypeCFD.Factura Then
                    sResultado = objContabilizaBAL.ContabilizaFactura(gsEmpresa_GNV, oTempRecord)
                    MessageBox.Show(sMsg312 + sResultado, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                  End If

              End Select

            End If

          End If

        End If


        ' A DBNull AutoSend skips the resend. Both the row's AutoSend and the config's
        ' IsAutoSendAcuse must be True.
        If Not IsDBNull(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("AutoSend")) Then
          If CBool(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("AutoSend")) AndAlso gGeneralConfig.IsAutoSendAcuse Then
            Dim iSerie As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Id")
            Dim sFolioComp As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("BookId")
            Dim scfdnormal As String = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie").ToString()

            Dim oComprobanteInfo2 As New CLS_ComprobanteInfo
            Dim oComprobanteBAL2 As New CLS_ComprobanteBAL

            oComprobanteInfo2.Id = iSerie
            oComprobanteInfo2.ComprobanteBookId = sFolioComp
            ' The comprobante is reloaded after Cancel, so the acknowledgement check reads the
            ' current stored record rather than the one loaded before cancelling.
            oComprobanteInfo2 = oComprobanteBAL2.GetComprobante(oComprobanteInfo2)
            If oComprobanteInfo2 IsNot Nothing Then
              If oComprobanteInfo2.Id > 0 Then
                ' A DBNull acknowledgement counts as empty, which shows the not-cancelled status
                ' instead of resending.
                Dim sacuse As String = If(IsDBNull(oComprobanteInfo2.AcuseCancelado), String.Empty, oComprobanteInfo2.AcuseCancelado)
                If sacuse <> String.Empty Then
                  SetProgramMessage("Proceso de envío de Acuse")
                  ProcessTabKey(True)
                  oInvoices.ReSendByEmail(Grid_CheckMarksSelection, ProgressControl1, False)
                  SetProgramMessage(String.Empty)
                Else
                  SetProgramMessage("La factura no ha sido cancelada")
                End If
              End If
            End If
          End If
        End If


      Catch ex As Exception
        ' Any exception above, including bad column values, lands here with its message appended.
        MessageBox.Show(String.Format("Error inesperado al cancelar el comprobante.{0}Póngase en contacto con el area de soporte.", ex.Message))
      Finally
        SetProgramMessage(String.Empty)
        bEnableEvents = True
        Me.Cursor = Cursors.Default
        ' Raises the refresh button's click on every exit path, including the early validation
        ' exits.
        Me.bRefresh.PerformClick()

      End Try
    End If
  End Sub

  ''' <summary>
  ''' Cancels the checked invoice in the same way, with differences. It refuses documents whose
  ''' cancellation is already pending at the SAT and checks every linked payment row. It runs
  ''' Guardata, posting and acknowledgement through CLS_CancelacionCFDI behind a DevExpress wait
  ''' form. Each step catches its own exception into a string and shows it, so a failing step does
  ''' not stop the next.
  ''' </summary>
  Private Sub bCancelInvoiceServicio_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs)
    If bEnableEvents Then

      bEnableEvents = False
      Me.Cursor = Cursors.WaitCursor

      Dim oCancelacionBAL As CLS_CancelacionCFDI
      Dim bComprueba As Boolean = False
      Dim bCheckStar As Boolean = False
      ' The wait form is created hidden and is shown and closed around each step. Finally disposes
      ' it.
      Dim mdlgnrWaiting As New SplashScreenManager(Me, GetType(WaitForm1), False, False)

      Try
        'Obtenemos el renglon seleccionado
        If Grid_CheckMarksSelection.SelectedCount = 0 Then
          MessageBox.Show(MOD_Language.GetString_iCountSelected(MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Exit Sub
        End If

        If Grid_CheckMarksSelection.SelectedCount > 1 Then
          MessageBox.Show(String.Format(MOD_Language.GetString_vbOnlyOneSelected, MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Grid_CheckMarksSelection.ClearSelection()
          Exit Sub
        End If

        Dim sSerie As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Id")
        Dim sFolio As Integer = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("BookId")

        'En caso de venta de pagos checar si el pago ya esta timbrado si es asi pedirle que lo cancele primero
        Dim oComprobanteInfo As New CLS_ComprobanteInfo
        Dim oComprobanteBAL As New CLS_ComprobanteBAL
        oComprobanteInfo.Id = sSerie
        oComprobanteInfo.ComprobanteBookId = sFolio

        oComprobanteInfo = oComprobanteBAL.GetComprobante(oComprobanteInfo)

        ' A document already in enviado status is rejected before any payment or cancellation
        ' work.
        If oComprobanteInfo.EstatusCancelacion = CLS_ComprobanteInfo.eEstatusCancelacion.enviado Then
          MessageBox.Show(String.Format("La factura con Serie: {0} y Folio: {1} ya se encuentra en proceso de Cancelación ante el SAT", oComprobanteInfo.FolioSeries, oComprobanteInfo.FolioNumber), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Exit Sub
        End If

        If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.ver40 And oComprobanteInfo.Version = "4.0" Then
          If CDec(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Total").ToString()) <> CDec(IIf(Not TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("SaldoActual") = vbEmpty, TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("SaldoActual").ToString(), 0)) Then
            Dim oComprobante As New CLS_RecepcionPagosBAL
            Dim dtPagos As DataTable
            dtPagos = oComprobante.GetComprobantesByUUID(TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("UUID").ToString())
            ' Every linked payment row is checked in order. The first one that is declined or
            ' already has a cancellation UUID stops the handler. Example: with two payments, if
            ' the first is cancelled after Yes and the second already has a UUID, the first
            ' payment stays cancelled and the invoice is not.
            For Each row As DataRow In dtPagos.Rows
              If dtPagos IsNot Nothing Then
                If dtPagos.Rows.Count > 0 Then
                  If row("STATUSPAGO").ToString().Trim() <> "Cancelado" Then
                    If String.IsNullOrEmpty(row("RECPAGOS.UUIDCancelacion")) Then
                      If MessageBox.Show("Es importante mencionar que cuando timbra un documento 4.0 en modelo tradicional que tiene pagos ligados debe de cancelar el complemento de pago primero para que el documento pueda ser cancelado" & vbCrLf & "¿Quiere cancelar el pago ligado al documento?", "Cancelación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Dim pago As New CLS_InvoicesPagos
                        bCheckStar = True
                        pago.CancelarPago(row("UUIDCancelacion").ToString(), False)
                      Else
                        Exit Sub
                      End If
                    Else
                      MessageBox.Show(String.Format("El documento tiene pagos asignados que ya están timbrados, primero es necesario cancelar el o los pagos para que el documento pueda ser cancelado", MOD_Language.GetString_iTipoComprobante(Me.iTipoComprobante)), MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
                      Exit Sub
                    End If
                  End If
                End If
              End If
            Next
          End If
        End If

        SetProgramMessage("Proceso de Cancelación")

        'Empezamos el proceso de Cancelacion
        bComprueba = oInvoices.Cancel(Grid_CheckMarksSelection, ProgressControl1, bCheckStar, False)

        ' The record is re-read after Cancel. UUID, FolioSeries, FolioNumber and
        ' EstatusCancelacion used below come from this fresh copy.
        Dim oComprobanteInfoc As CLS_ComprobanteInfo = oComprobanteBAL.GetComprobante(oComprobanteInfo)

        ' Guardata forwarding depends only on GetSeCancelo and IsAutomaticSending2Guardata here.
        ' IdGuardataProject is passed along without the positive check used in the other handler.
        Dim sMensajingCancelacion As Boolean = oInvoices.GetSeCancelo
        oCancelacionBAL = New CLS_CancelacionCFDI

        If sMensajingCancelacion Then
          If Not gGeneralConfig Is Nothing Then
            If gGeneralConfig.IsAutomaticSending2Guardata Then
              mdlgnrWaiting.ShowWaitForm()
              mdlgnrWaiting.SetWaitFormCaption("Comprobantes electrónicos")
              mdlgnrWaiting.SetWaitFormDescription("Proceso de Cancelación en Guardata")

              Dim sCancelarEnGuardata As String = String.Empty
              Dim imgResult As Boolean
              Dim xRow As Boolean
              Try
                oCancelacionBAL.Interface2Guardata = New CLS_Interface2Guardata
                If Not gGeneralConfig Is Nothing Then
                  If gGeneralConfig.IsAutomaticSending2Guardata Then
                    ' xRow and imgResult start as False and are copied into the row's Guardata and
                    ' mensaje columns after the call.
                    oCancelacionBAL.CancelarEnGuardata(oComprobanteInfoc.UUID, gGeneralConfig.IdGuardataProject, xRow, imgResult)
                  End If
                End If

                TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Guardata") = xRow

                TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("mensaje") = imgResult
              Catch ex As Exception
                ' The error is kept and shown after the wait form closes, so a Guardata failure
                ' does not prevent posting or the acknowledgement.
                sCancelarEnGuardata = ex.Message
              End Try

              If mdlgnrWaiting.IsSplashFormVisible Then
                mdlgnrWaiting.CloseWaitForm()
              End If

              If Not String.IsNullOrWhiteSpace(sCancelarEnGuardata) Then
                MessageBox.Show(sCancelarEnGuardata, MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If
            End If

          End If
        End If

        If Not gGeneralConfig Is Nothing Then

          If bComprueba Then

            ' Unlike the other handler, posting does not check for a matching operation first. It
            ' passes the re-read series and folio number to ContabilizarCancelacion.
            If gGeneralConfig.CxCContabilizaAutomatica Then
              mdlgnrWaiting.ShowWaitForm()
              mdlgnrWaiting.SetWaitFormCaption("Comprobantes electrónicos")
              mdlgnrWaiting.SetWaitFormDescription("Proceso de Contabilización de Cancelación")

              Dim sResultCancela_Contabiliza As String = String.Empty

              Try

                ' Any non-blank text returned or thrown is shown as a warning below.
                sResultCancela_Contabiliza = oCancelacionBAL.ContabilizarCancelacion(oComprobanteInfoc.FolioSeries, oComprobanteInfoc.FolioNumber)

              Catch ex As Exception
                sResultCancela_Contabiliza = ex.Message
              End Try

              If mdlgnrWaiting.IsSplashFormVisible Then
                mdlgnrWaiting.CloseWaitForm()
              End If

              If Not String.IsNullOrWhiteSpace(sResultCancela_Contabiliza) Then
                MessageBox.Show(sResultCancela_Contabiliza, MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If
            End If

            If gGeneralConfig.IsAutoSendAcuse Then

              mdlgnrWaiting.ShowWaitForm()
              mdlgnrWaiting.SetWaitFormCaption("Comprobantes electrónicos")
              mdlgnrWaiting.SetWaitFormDescription("Proceso de envío de Acuse y Nota de Credito")

              Dim sResultAcuse As String = String.Empty

              Try
                ' The shared oInvoices is handed over, and the recipient is taken from the row's
                ' Correo column before sending.
                oCancelacionBAL.InvoiceFunctions = oInvoices
                oComprobanteInfoc.Email = TryCast(Grid_CheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Correo").ToString()
                sResultAcuse = oCancelacionBAL.EnviarAcuse(oComprobanteInfoc)

              Catch ex As Exception
                sResultAcuse = ex.Message
              End Try

              If mdlgnrWaiting.IsSplashFormVisible Then
                mdlgnrWaiting.CloseWaitForm()
              End If

              If Not String.IsNullOrWhiteSpace(sResultAcuse) Then
                MessageBox.Show(sResultAcuse, MOD_Language.GetString_iAdvertencia, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If

            End If
          End If

        End If

        ' Because documents already in enviado were rejected earlier, reaching this branch means
        ' the re-read status became enviado during this call. The user is told that the SAT
        ' request is pending and can be checked later.
        If oComprobanteInfoc.EstatusCancelacion = CLS_ComprobanteInfo.eEstatusCancelacion.enviado Then

          mdlgnrWaiting.ShowWaitForm()
          mdlgnrWaiting.SetWaitFormCaption("Comprobantes electrónicos")
          mdlgnrWaiting.SetWaitFormDescription("Proceso de envío de Acuse y Nota de Credito")

          ' A new CLS_Invoices is used for this mail rather than the shared oInvoices.
          Dim oFuncionesBAL As New CLS_Invoices

          oFuncionesBAL.SendByMailSelectorRequestForCancellation(oComprobanteInfoc)

          If mdlgnrWaiting.IsSplashFormVisible Then
            mdlgnrWaiting.CloseWaitForm()
          End If

          MessageBox.Show(String.Format("Se inicio el proceso de Cancelación de la factura con Serie: {0} y Folio: {1} ante el SAT" & vbCr & "En unos Minutos puede hacer la consulta de su estatus", oComprobanteInfoc.FolioSeries, oComprobanteInfoc.FolioNumber), "Avance", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

      Catch ex As Exception
        ' The wait form is closed here and again in Finally. The visibility check keeps the second
        ' close from acting on a closed form.
        If mdlgnrWaiting.IsSplashFormVisible Then
          mdlgnrWaiting.CloseWaitForm()
        End If

        MessageBox.Show(String.Format("Ocurrio un error al intentar recuperar la información" & vbCrLf & "{0}", ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Finally
        If mdlgnrWaiting.IsSplashFormVisible Then
          mdlgnrWaiting.CloseWaitForm()
        End If
        If mdlgnrWaiting IsNot Nothing Then
          mdlgnrWaiting.Dispose()
        End If

        SetProgramMessage(String.Empty)
        bEnableEvents = True
        Me.Cursor = Cursors.Default
        Me.bRefresh.PerformClick()
      End Try


    End If
  End Sub

#End Region


#Region " Exportar el Excel "

  ''' <summary>
  ''' Exports the grid through CLS_Excel.ExportAndOpenExcelFile under the same bEnableEvents guard.
  ''' Unlike the cancel handlers, it does not refresh the grid afterwards.
  ''' </summary>
  Private Sub bExportExcel_ItemClick(ByVal e As Object, ByVal g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarDatosGrid.ItemClick

    If bEnableEvents Then

      bEnableEvents = False
      Me.Cursor = Cursors.WaitCursor

      Try

        SetProgramMessage("Exportando a Excel...")

        CLS_Excel.ExportAndOpenExcelFile(Me.Grid)

      Catch ex As Exception
        ' Export errors are shown with the exception message on a new line, and Finally still
        ' restores the guard and cursor.
        MessageBox.Show(String.Format("Error inesperado al exportar." & vbCr & "{0}", ex.Message))
      Finally
        SetProgramMessage(String.Empty)
        bEnableEvents = True
        Me.Cursor = Cursors.Default
      End Try

    End If

  End Sub

#End Region

End Class
