' Lists prepayment records awaiting payment complements and lets the user act on the rows they
' check in the grid. Consulta loads the table from GetPrepagosXEmitir, and a check-mark helper
' wrapped around GridView1 tracks the selection. Each action reads the Folio and Serie columns of
' a checked row and resolves the Serie to a series whose BookId keys every later lookup. The
' toolbar buttons delete rows, generate and save complements (with mail and Guardata follow-ups),
' edit a single payment in a dialog, or build a temporary preview. GetAddenda supplies the addenda
' for generation and preview, and batch actions end by clearing the selection and calling Consulta
' again.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Public Class xFEC1140010
    ''' <summary>
    ''' Created in Load after the first Consulta; every button handler reads SelectedCount and
    ''' GetSelectedRow from it, indexing rows 0 to SelectedCount - 1, so the handlers depend on Load
    ''' having run first.
    ''' </summary>
    Dim gridCheckMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private Sub xFEC1140010_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The data source is bound before the check-mark helper wraps GridView1.
        Call Consulta()
        gridCheckMarksSelection = New WinForms.Common.GridCheckMarksSelection(GridView1)
        FormNameBarStaticItem.Caption = Me.Name
    End Sub

    ''' <summary>
    ''' Deletes each checked prepayment's operation and its payments, then reloads the grid.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' With no rows checked this handler does nothing and shows no message, unlike the
            ' generate button.
            If gridCheckMarksSelection.SelectedCount > 0 Then
                If MessageBox.Show("¿Está seguro de borrar las facturas seleccionadas?", "Confirmación de Proceso", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ProgressControl1.Visible = True
                    ProgressControl1.BringToFront()
                    ProgressControl1.Reset()
                    ' One PerformStep per row fills the bar exactly when the loop ends.
                    ProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount

                    Dim selectedRowIndex As Integer
                    Dim cfdID As Double
                    Dim serie As CLS_SerieInfo
                    Dim folio As String
                    Dim BalComp As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                    ' Lets the progress control paint before the loop keeps the UI thread busy.
                    Application.DoEvents()

                    For selectedRowIndex = 0 To gridCheckMarksSelection.SelectedCount - 1
                        ' The Folio column is read as a Double and used as the operation id in
                        ' both delete calls; the Serie column goes into the variable named folio
                        ' and resolves the series.
                        cfdID = TryCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Folio")
                        folio = TryCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Serie")
                        serie = (New BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(folio)
                        ' The operation is deleted before the payments of the same BookId and id.
                        ' An exception stops the loop: rows already processed stay deleted, and
                        ' the outer Catch shows the full exception text without reloading the
                        ' grid.
                        Call (New CLS_OperacionBAL).Delete(serie.BookId, cfdID)
                        BalComp.DeletePagosPagoPrepago(serie.BookId, cfdID)

                        ProgressControl1.PerformStep()
                        Application.DoEvents()
                    Next selectedRowIndex
                    ' Hiding the bar, clearing the checks and requerying removes the deleted rows
                    ' and stops stale checks from being reused.
                    ProgressControl1.Visible = False
                    gridCheckMarksSelection.ClearSelection()
                    Call Consulta()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error del sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Generates, saves and distributes one payment complement for each checked prepayment.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount > 0 Then
                If MessageBox.Show("¿Está Seguro de Generar estos Complementos de pago?", "Confirmación de Proceso", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Each row has its own Try, so a failing row shows its message and the loop
                    ' moves on to the next row.
                    For selectedRowIndex = 0 To gridCheckMarksSelection.SelectedCount - 1
                        Try
                            ProgressControl1.Visible = True
                            ProgressControl1.BringToFront()
                            ProgressControl1.Reset()
                            ProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount

                            Dim bal As New CLS_OperacionBAL
                            Dim dao As New CLS_OperacionDAO
                            Dim op As New CLS_OperacionInfo
                            Dim BalComp As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                            Dim pago As New EntityObjects.Complementos.CLS_Pago
                            Dim CFDComerc As CLS_ComprobanteInfo
                            Dim BalComprobante As New BusinessLayer.CLS_ComprobanteBAL
                            Dim LogoFile = String.Empty
                            Dim lsCLS_RecepcionPagos As New CLS_RecepcionPagos()
                            Dim lstPagos = New List(Of CLS_Pago)
                            ' Folio identifies the prepayment within the book given by the Serie's
                            ' series.
                            Dim selectedRecId As Double = TryCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Folio")
                            Dim SerieStr As String = TryCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Serie")

                            Dim serie As CLS_SerieInfo = (New BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(SerieStr)
                            ' Later steps index lstPagos(0) and its Documentos(0), so an empty
                            ' list throws inside the per-row Try and that row is reported and
                            ' skipped.
                            lstPagos = BalComp.GetComplementoByPrepago(serie.BookId, selectedRecId)
                            op = bal.GetOperacionByComprobante(serie, serie.BookId, selectedRecId)
                            Dim lsCLS_InvoicesPagos As New CLS_InvoicesPagos()
                            ' The receptor email is captured here and later becomes the first
                            ' recipient when mailing is enabled.
                            Dim mail As String = op.Receptor.Email
                            op.IsGenerated = True
                            Dim lstPagos2 As New List(Of CLS_Pago)
                            For Each tpago As CLS_Pago In lstPagos
                                ' Any value Convert.ToDateTime can parse is rewritten as text with
                                ' a literal T between the date and the time. A TipoCambioP of
                                ' "undefined" is blanked before conversion.
                                tpago.FechaPago = Convert.ToDateTime(tpago.FechaPago).ToString("yyyy-MM-dd" + "T" + "HH:mm:ss")
                                If (tpago.TipoCambioP = "undefined") Then
                                    tpago.TipoCambioP = String.Empty
                                End If
                                lstPagos2.Add(tpago)
                            Next
                            ' Resolved from the receptor RFC, with a company-wide fallback in
                            ' GetAddenda.
                            Dim addenda As CLS_AddendaInfo = GetAddenda(op)
                            ' op is passed to the creation call with FolioNumber set to zero. The
                            ' created comprobante's OperationBookId then replaces op.BookId, so
                            ' the status update that follows uses the new book id.
                            op.FolioNumber = 0
                            CFDComerc = BalComp.CreateCfdWithLorvavexLibrary2(op, BalComp.ConvertPagotoCFDPago(lstPagos2), addenda)
                            op.BookId = CFDComerc.OperationBookId

                            ' The DAO reads the book connection string from the global
                            ' configuration, not from any default.
                            Dim daoOper As New CLS_OperacionDAO() With {.ConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.CONN_STRING_BOOK}
                            daoOper.UpdateStatusGenerado(op, LogoFile)
                            Dim BalSerie As New BusinessLayer.CLS_SerieBAL
                            ' The comprobante's OperationType comes from the series that matches
                            ' its own FolioSeries, and is set before Save persists it.
                            Dim serieInfo As CLS_SerieInfo = BalSerie.GetSeriesBySerie(CFDComerc.FolioSeries)
                            CFDComerc.OperationType = serieInfo.OperationType

                            BalComprobante.Save(CFDComerc)
                            serie = BalSerie.GetSeriesBySerie(lstPagos(0).Documentos(0).Serie)
                            ' The poliza is generated from the first loaded payment for the
                            ' operation's client. The returned folio is kept on op and persisted
                            ' by UpdateFolioPolizaCXC below.
                            op.cxcFolioPoliza = BalComp.GenerarPolizaPago(lstPagos(0), False, op.IDCliente)
                            ' The first payment is linked to the saved comprobante. Its Id is
                            ' copied from the loaded payment and then replaced by the id that Save
                            ' returns.
                            lstPagos2(0).ComprobanteBookId = CFDComerc.ComprobanteBookId
                            lstPagos2(0).ComprobanteId = CFDComerc.Id
                            lstPagos2(0).Id = lstPagos(0).Id
                            lstPagos2(0).Id = BalComp.Save(lstPagos2)
                            bal.UpdateFolioPolizaCXC(op, op.IsCancelled)

                            If CFDComerc IsNot Nothing Then
                                ' Records the payment's link to the comprobante id, its book id
                                ' and the operation id.
                                BalComp.UpdatePagoGen(lstPagos2(0), CFDComerc.Id, CFDComerc.ComprobanteBookId, op.Id)
                            End If

                            ' Mail is sent when either automatic flag is set, since both are
                            ' handled by the same EnvioCorreoPago call.
                            If gSystemConfig.AutomaticSendToMailPagos OrElse gSystemConfig.AutomaticSendToPrinterPagos Then
                                Try
                                    Dim BalPagos As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                                    Dim _data = String.Empty
                                    _data &= If(Not String.IsNullOrEmpty(mail), mail, String.Empty)
                                    ' Builds the recipient list. With receptor mail A and
                                    ' DefaultMail D it gives "A, D". With A empty it gives "D",
                                    ' and with D empty it gives "A". When A equals D the result is
                                    ' empty.
                                    _data = If(String.Compare(_data, gSystemConfig.DefaultMail) <> 0, String.Format("{0}{1}", _data, If(Not String.IsNullOrEmpty(gSystemConfig.DefaultMail), If(Not String.IsNullOrEmpty(_data), String.Format(", {0}", gSystemConfig.DefaultMail), gSystemConfig.DefaultMail), String.Empty)), String.Empty)
                                    ' Any failure here is swallowed so that it cannot abort the
                                    ' rest of the row.
                                    BalPagos.EnvioCorreoPago(lstPagos2(0).Id, _data, True)
                                Catch
                                End Try
                            End If
                            '>Envio de Notificación a Guardata 20190213
                            Try
                                ' The notification is sent only when the general config is loaded
                                ' with positive Id and IdGuardataProject, a connection string is
                                ' found, and automatic sending is enabled. Failures are logged to
                                ' the bitacora under the current user instead of being shown.
                                If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.Id > 0 AndAlso gGeneralConfig.IdGuardataProject > 0 Then
                                    gGuardataConnectionString = GetSinfConnectionString()
                                    If Not String.IsNullOrEmpty(gGuardataConnectionString) Then
                                        If gGeneralConfig.IsAutomaticSending2Guardata Then
                                            Dim CrtlMiFisFac As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                                            ' Sends the saved payment id and the generated
                                            ' comprobante's UUID under the "CFD_FC" key.
                                            CrtlMiFisFac.Save_Pago("CFD_FC",
                                                                   gGuardataConnectionString,
                                                                   lstPagos2(0).Id,
                                                                   CFDComerc.UUID)
                                        End If
                                    End If
                                End If

                            Catch ex As Exception
                                Dim bitacora = New LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_Bitacora
                                bitacora.PushBitacora(PROCNASA.GLOBAL.gUsuario.ID, CoreFoundation.Estuder.EntityObjects.CLS_BitacoraInfo.eType.SISTEMA, ex.Message)
                            End Try
                            '<Envio de Notificación a Guardata 20190213
                        Catch ex As Exception
                            ' Shows only the message text, so one row's failure does not stop the
                            ' batch.
                            MessageBox.Show(If(ex.Message IsNot Nothing, ex.Message, String.Empty))
                        End Try
                        ' The bar steps for every row, whether it succeeded or failed.
                        ProgressControl1.PerformStep()
                        Application.DoEvents()
                    Next selectedRowIndex
                    ProgressControl1.Visible = False
                    gridCheckMarksSelection.ClearSelection()
                    ' The requery drops rows that were generated, provided GetPrepagosXEmitir no
                    ' longer returns them.
                    Call Consulta()
                Else
                    ' Reached when the user declines the confirmation; the selection is left as it
                    ' was.
                    MessageBox.Show("No se generarán complementos de pago", "Prepagos", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show("No ha seleccionado ningún folio", "Prepagos", MessageBoxButtons.OK)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment editing dialog for exactly one checked row; zero rows or several rows both
    ''' lead to the message below.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount = 1 Then

                If gGeneralConfig Is Nothing Then
                    ' The general configuration is loaded lazily when no earlier screen has set
                    ' it.
                    gGeneralConfig = New BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
                End If
                Dim bal As New CLS_OperacionBAL
                Dim dao As New CLS_OperacionDAO
                Dim op As New CLS_OperacionInfo
                Dim BalComp As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                Dim pago As New EntityObjects.Complementos.CLS_Pago
                Dim LstPagos As List(Of CLS_Pago)
                Dim selectedRecId As Double
                Dim SerieStr As String

                For selectedRowIndex = 0 To gridCheckMarksSelection.SelectedCount - 1
                    selectedRecId = DirectCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Folio")
                    SerieStr = DirectCast(gridCheckMarksSelection.GetSelectedRow(selectedRowIndex), System.Data.DataRowView)("Serie")
                    Dim serie As CLS_SerieInfo = (New BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(SerieStr)
                    op = bal.GetOperacionByComprobante(serie, serie.BookId, selectedRecId)
                    ' pago is freshly constructed and wrapped as the single entry of LstPagos,
                    ' which is the list saved when the dialog returns OK.
                    pago.FechaPago = Convert.ToDateTime(pago.FechaPago).ToString("yyyy-MM-dd" + "T" + "HH:mm:ss")
                    LstPagos = New List(Of CLS_Pago)
                    LstPagos.Add(pago)

                    Dim frm As New xFEC1120010
                    Try
                        Dim NumParcialidadAct As Integer = 0
                        Dim LstDocumentos As List(Of CLS_DoctoRelacionado) = New List(Of CLS_DoctoRelacionado)
                        Dim RfcClient As String = op.Receptor.Rfc
                        Dim idclient As Integer = op.IDCliente
                        ' The currency catalog must be set before the document currencies below
                        ' are passed to frm.Decimales.
                        frm.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        ' The dialog is built and shown only when pago has related documents;
                        ' otherwise the Finally block just disposes it.
                        If pago.Documentos.Count > 0 Then
                            frm.Pago.MonedaP = pago.MonedaP
                            For Each doc As CLS_DoctoRelacionado In pago.Documentos
                                Dim lstDcto As CLS_DoctoRelacionado = New CLS_DoctoRelacionado()
                                Dim LstDocto As List(Of CLS_DoctoRelacionado) = New List(Of CLS_DoctoRelacionado)
                                ' Stored related documents with the same UUID supply the current
                                ' installment number, with the last match winning and a blank
                                ' value counting as 0. The variable is declared once per dialog,
                                ' so a value found for one document stays in effect for later
                                ' documents without a match.
                                LstDocto = BalComp.GetDocumentsByUUID(doc.IdDocumento)

                                If LstDocto IsNot Nothing Then
                                    For Each lstRow As EntityObjects.Complementos.CLS_DoctoRelacionado In LstDocto
                                        If lstRow.IdDocumento = doc.IdDocumento Then
                                            NumParcialidadAct = If(String.IsNullOrWhiteSpace(lstRow.NumParcialidad), 0, lstRow.NumParcialidad)
                                            Dim ImpPagado As Double = lstRow.ImpPagado
                                        End If
                                    Next
                                End If

                                Dim cliente As CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client = New CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client()
                                Dim infoCliente As New CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo
                                ' When the client id is 0 the client is looked up by RFC alone,
                                ' otherwise by RFC and id.
                                If idclient = 0 Then
                                    infoCliente = cliente.GetClient(RfcClient)
                                Else
                                    infoCliente = cliente.GetClient(RfcClient, idclient)
                                End If
                                ' A missing client or an empty accounting account throws. The
                                ' outer Catch shows that message, and the Finally block still
                                ' disposes the dialog.
                                If infoCliente Is Nothing OrElse String.IsNullOrEmpty(infoCliente.CveCtaContable) Then
                                    Throw New Exception(String.Format("No se encontró la cuenta contable del Cliente con RFC: {0}", RfcClient))
                                Else
                                    ' The comparison ignores case, so "Undefined" also becomes
                                    ' MXN.
                                    If String.Compare(doc.MonedaDR, "undefined", True) = 0 Then
                                        doc.MonedaDR = "MXN"
                                    End If
                                    Dim dec As Integer = 2
                                    ' The initial value of 2 is always overwritten by the dialog's
                                    ' decimal count for the currency.
                                    dec = frm.Decimales(doc.MonedaDR)

                                    ' Id 0 marks each copied document as a new row.
                                    lstDcto.Id = 0
                                    lstDcto.IdDocumento = doc.IdDocumento
                                    lstDcto.Serie = doc.Serie
                                    lstDcto.Folio = doc.Folio
                                    lstDcto.MonedaDR = doc.MonedaDR
                                    lstDcto.TipoCambioDR = doc.TipoCambioDR
                                    lstDcto.MetodoDePagoDR = doc.MetodoDePagoDR
                                    ' A stored installment of "3" gives 3, while a blank or
                                    ' missing value gives 0 and falls back to 1.
                                    lstDcto.NumParcialidad = If(NumParcialidadAct > 0, NumParcialidadAct, 1)
                                    lstDcto.ImpSaldoAnt = doc.ImpSaldoAnt
                                    lstDcto.ImpPagado = doc.ImpPagado
                                    ' Math.Round on a Decimal rounds midpoints to even, so 10.005
                                    ' with 2 decimals becomes 10.00 and 10.015 becomes 10.02.
                                    lstDcto.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(doc.ImpSaldoInsoluto), dec)
                                    LstDocumentos.Add(lstDcto)
                                End If

                            Next

                            frm.SetDocuments(LstDocumentos)

                            frm.Pago.Id = pago.Id
                            frm.Pago.FechaPago = Convert.ToDateTime(pago.FechaPago).ToString("yyyy-MM-dd" + "T" + "HH:mm:ss")
                            frm.Pago.FormaDePagoP = pago.FormaDePagoP
                            frm.Pago.MonedaP = pago.MonedaP
                            frm.Pago.TipoCambioP = pago.TipoCambioP
                            frm.Pago.NumOperacion = pago.NumOperacion
                            frm.Pago.RfcEmisorCtaOrd = pago.RfcEmisorCtaOrd
                            frm.Pago.CtaOrdenante = pago.CtaOrdenante
                            frm.Pago.RfcEmisorCtaBen = pago.RfcEmisorCtaBen
                            frm.Pago.TipoCadPago = pago.TipoCadPago
                            frm.Pago.CertPago = pago.CertPago
                            frm.Pago.CadPago = pago.CadPago
                            frm.Pago.SelloPago = pago.SelloPago
                            frm.Pago.RFC = pago.RFC
                            frm.TextEdit11.Text = pago.CuentaPago
                            ' The bank and account columns and NumParcialidad are made read-only.
                            ' Each name must match a column of GridView2, or the indexer returns
                            ' no column and the call throws.
                            frm.TextEdit8.Visible = False
                            frm.GridView2.Columns("ClaveBancoOrdenante").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("RFCEmisorCuentaOrdenante").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("CuentaOrdenante").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("ClaveBancoBeneficiario").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("RFCEmisorCuentaBeneficiario").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("CuentaBeneficiario").OptionsColumn.AllowEdit = False
                            frm.GridView2.Columns("NumParcialidad").OptionsColumn.AllowEdit = False
                            frm.TextBox2.Visible = False
                            ' The receptor's RazonSocial is shown in the control named
                            ' CuentaBancariaOrdenanteTextEdit.
                            frm.CuentaBancariaOrdenanteTextEdit.Text = op.Receptor.RazonSocial
                            frm.TipoRelacionCFDIRelacionado.Text = op.TipoRelacionCFDIRelacionado
                            frm.UUIDCFDIRelacionado.Text = op.UUIDCFDIRelacionado

                            ' On OK, LstPagos is saved and the returned id is stored on its first
                            ' entry.
                            If frm.ShowDialog = DialogResult.OK Then
                                Dim pgo As New List(Of EntityObjects.Complementos.CLS_Pago)
                                pgo.Add(frm.Pago)
                                LstPagos(0).Id = BalComp.Save(LstPagos)
                            End If
                        End If
                    Finally
                        ' Runs on every path, including the exception thrown for a missing client
                        ' account.
                        frm.Dispose()
                    End Try
                Next selectedRowIndex
            Else
                ' The same message covers both no selection and more than one selected row.
                MessageBox.Show("Seleccione un pago", "No hay facturas seleccionadas", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            MessageBox.Show(If(ex.Message IsNot Nothing, ex.Message, String.Empty))
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a fresh table of prepayments still to be issued. On
    ''' failure the full exception text is shown and the previous source stays bound.
    ''' </summary>
    Private Sub Consulta()
        Try
            Dim dtsPrepago As DataTable = (New BusinessLayer.Complementos.CLS_RecepcionPagosBAL).GetPrepagosXEmitir()
            GridControl1.DataSource = dtsPrepago

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error del sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Searches addendas by the receptor RFC. With exactly one match it is used whatever its
    ''' comprobante type. With several matches the first whose TipoComprobante equals
    ''' info.TipoComprobante.Id wins, and if none does the result is Nothing with no general
    ''' fallback. Only when there is no match at all does it retry with the company RFC, the
    ''' comprobante type and the general flag, returning the first hit or Nothing.
    ''' </summary>
    Private Function GetAddenda(ByVal info As CLS_OperacionInfo) As CLS_AddendaInfo
        Dim addendaSeleccionada As CLS_AddendaInfo = Nothing
        Dim addendaConfig As New CLS_AddendaInfo
        addendaConfig.Rfc = info.Receptor.Rfc
        Dim crtlAddenda As New BusinessLayer.CLS_AddendaBAL
        Dim lstAddendas As List(Of CLS_AddendaInfo) = crtlAddenda.FindBy(addendaConfig)
        If lstAddendas IsNot Nothing AndAlso lstAddendas.Count >= 1 Then
            If lstAddendas.Count > 1 Then
                For Each itm As CLS_AddendaInfo In lstAddendas
                    If itm.TipoComprobante = info.TipoComprobante.Id Then
                        addendaSeleccionada = itm
                        Exit For
                    End If
                Next
            Else
                addendaSeleccionada = lstAddendas(0)
            End If
        Else
            Dim balComp As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
            Dim compInfo As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = balComp.GetCompaniaInfo()
            addendaConfig.Rfc = compInfo.Rfc
            addendaConfig.TipoComprobante = info.TipoComprobante.Id
            addendaConfig.IsAddendaGeneral = True
            lstAddendas = crtlAddenda.FindBy(addendaConfig)
            If lstAddendas IsNot Nothing AndAlso lstAddendas.Count > 0 Then
                addendaSeleccionada = lstAddendas(0)
            Else
                addendaSeleccionada = Nothing
            End If
        End If

        Return addendaSeleccionada
    End Function

    ''' <summary>
    ''' Builds a preview comprobante for exactly one checked row and stores it temporarily. This
    ''' handler has no Try block, so exceptions propagate to the caller.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        If gridCheckMarksSelection.SelectedCount = 1 Then
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            End If

            Dim bal As New CLS_OperacionBAL
            Dim dao As New CLS_OperacionDAO
            Dim op As New CLS_OperacionInfo
            Dim BalComp As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
            Dim pago As New EntityObjects.Complementos.CLS_Pago
            Dim CFDComerc As CLS_ComprobanteInfo
            Dim BalComprobante As New BusinessLayer.CLS_ComprobanteBAL
            Dim lstPagos = New List(Of CLS_Pago)

            For i = 0 To gridCheckMarksSelection.SelectedCount - 1
                Dim docSerie As Double = TryCast(gridCheckMarksSelection.GetSelectedRow(i), System.Data.DataRowView)("Folio")
                Dim folio As String = TryCast(gridCheckMarksSelection.GetSelectedRow(i), System.Data.DataRowView)("Serie")
                Dim serie As CLS_SerieInfo = (New BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(folio)
                lstPagos = BalComp.GetComplementoByPrepago(serie.BookId, docSerie)
                op = bal.GetOperacionByComprobante(serie, serie.BookId, docSerie)
                Dim lsCLS_InvoicesPagos As New CLS_InvoicesPagos()
                Dim lstPagos2 As New List(Of CLS_Pago)
                For Each tpago As CLS_Pago In lstPagos
                    tpago.FechaPago = Convert.ToDateTime(tpago.FechaPago).ToString("yyyy-MM-dd" + "T" + "HH:mm:ss")
                    If (tpago.TipoCambioP = "undefined") Then
                        tpago.TipoCambioP = String.Empty
                    End If
                    lstPagos2.Add(tpago)
                Next
                Dim addenda As CLS_AddendaInfo = GetAddenda(op)
                ' Uses the same payment normalization as generation, but builds the comprobante
                ' through GetFakeComprobantePrepago. Its Id is set to the folio so that
                ' UpdatePrepagoTEMP stores it under that prepayment.
                CFDComerc = bal.GetFakeComprobantePrepago(op, BalComp.ConvertPagotoCFDPago(lstPagos2), addenda)
                CFDComerc.Id = docSerie
                bal.AlterObservacionesPagos()
                bal.UpdatePrepagoTEMP(serie, CFDComerc)
                ' Throws when no payments were loaded for the prepayment.
                Dim PrepagoId As Integer = lstPagos(0).Id

                ' After the preview returns, the certificate, SAT certificate, seal and original
                ' string are emptied, and the second UpdatePrepagoTEMP writes the comprobante with
                ' those four fields blank.
                CLS_FacturaPreview.ShowPreviewSelector(CFDComerc, PrepagoId)
                CFDComerc.CertificateSerialNumber = String.Empty
                CFDComerc.CertificadoSAT = String.Empty
                CFDComerc.DigitalSeal = String.Empty
                CFDComerc.OriginalString = String.Empty
                bal.UpdatePrepagoTEMP(serie, CFDComerc)
            Next
        End If
    End Sub

End Class
