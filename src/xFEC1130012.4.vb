' Handles a payment-receipt form: it loads branch and blob data into controls, keeps the list of
' source operations in step with the payments entered, and on request validates the receiver and
' related documents and issues the payment voucher. The generate handler reads the payments list,
' the related-documents and complements tables and the operation list. It rebuilds operations from
' the payments' document UUIDs when none are held, builds a payment operation from the first
' operation's receiver data, creates the voucher and optionally a posting entry, then saves the
' payments and the operation and links each payment to the voucher. ActualizaOperacionList
' subtracts paid amounts from operations and moves settled ones into a form-level list, while
' MakeOperationList and the payment-list VOYVALIDAR read the rows ticked in the check-mark grid
' selection.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.InfoGlobal
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CFDLibrary
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.PROCNASA.Configuration
Imports LORVAVEX.MINETRA.Satelites.Facturak

Partial Public Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Check-mark selection over a grid; MakeOperationList and the payment-list VOYVALIDAR walk its
    ''' selected rows by index, reading the Saldo, Id, BookId, Serie and UUID columns.
    ''' </summary>
    Dim dgcms As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Business object the generate handler uses to build the payment operation and voucher, post
    ''' the entry, save the payments and link them to the voucher.
    ''' </summary>
    Dim _RecepcionPagosBAL As CLS_RecepcionPagosBAL
    ''' <summary>
    ''' Payments entered on the form; the generate handler converts, saves and links them, and sets
    ''' OperacionId only on the first one.
    ''' </summary>
    Dim _PagosList As List(Of CLS_Pago)
    Private _SucursalInfo As CLS_SurcursalInfo
    ''' <summary>
    ''' Used by CargarControles and the generate handler to load a branch by its numeric id.
    ''' </summary>
    Dim _SucursalBAL As CLS_SucursalBAL
    ''' <summary>
    ''' Receives operations that ActualizaOperacionList found fully paid and removed from the list
    ''' it was given; MakeOperationList declares its own local list of the same name, so it does not
    ''' touch this field.
    ''' </summary>
    Dim _OperacionList As List(Of CLS_OperacionInfo)
    ''' <summary>
    ''' Index of the first payment row that ActualizaOperacionList applies; it is refreshed from
    ''' GridView3's row count except while bIniciando is True.
    ''' </summary>
    Private iRow As Integer
    ''' <summary>
    ''' While True, ActualizaOperacionList keeps the current iRow instead of reading the grid's row
    ''' count.
    ''' </summary>
    Dim bIniciando As Boolean


#Region "EVENTOS BOTONES"

    ''' <summary>
    ''' Validates the receiver and related documents, then creates the payment operation and
    ''' voucher, optionally the posting entry, saves everything and closes the form. bEnableEvents
    ''' is cleared for the whole run so a second click while it works is ignored; the Finally block
    ''' restores it, the cursor and the wait form on every exit, including the early Exit Sub
    ''' returns.
    ''' </summary>
    Private Sub ReviewAndGenerateButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                If String.IsNullOrEmpty(EmisorRFCText.Text) Then
                    MessageBox.Show("Debe proporcionar RFC del emisor.", "Facturación Electrónica", MessageBoxButtons.OK)
                    EmisorRFCText.Focus()
                    Exit Sub
                End If

                ' EditValue may be Nothing; CType to String then yields Nothing, which
                ' IsNullOrEmpty treats as missing.
                If String.IsNullOrEmpty(CType(ReceptorRFCText.EditValue, String)) Then
                    MessageBox.Show("Debe proporcionar el RFC del receptor.", "Facturación Electrónica", MessageBoxButtons.OK)
                    Exit Sub
                End If

                If String.IsNullOrEmpty(CType(ReceptorRazonSocialText.EditValue, String)) Then
                    MessageBox.Show("Debe proporcionar la razón social del receptor.", "Facturación Electrónica", MessageBoxButtons.OK)
                    Exit Sub
                End If

                Dim dblImporteSaldo As Decimal = 0
                Dim rwsDocTemp() As DataRow = Nothing
                ' Looks for related documents of relation type 2 whose series was not found; only
                ' the first such row's Saldo is read, so a positive balance on a later row does
                ' not block generation.
                rwsDocTemp = DtDocRelacionados.Select(String.Format("TipoRelacion={0} AND SerieEncontrada={1}", 2, 0))

                If rwsDocTemp.Length > 0 Then
                    dblImporteSaldo = CDec(rwsDocTemp(0).Item("Saldo"))
                End If

                If dblImporteSaldo > 0 Then
                    MessageBox.Show("Existen documentos con saldo y que no se han generado en este ebook.", "Facturación Electrónica", MessageBoxButtons.OK)
                    Exit Sub
                End If

                Dim _SerieBAL As New Facturak.BusinessLayer.CLS_SerieBAL
                Dim _OperacionBAL As New CLS_OperacionBAL
                Dim _ComprobanteBAL As New Facturak.BusinessLayer.CLS_ComprobanteBAL

                If DtComplementos.Rows.Count > 0 Then
                    If DtDocRelacionados.Rows.Count > 0 Then
                        If Not Me.SplashScreenManager1.IsSplashFormVisible Then Me.SplashScreenManager1.ShowWaitForm()
                        ' An extra-info value lacking the text is replaced whole, not appended to.
                        ' The comma split below gives fiscal residence at index 0 and the tax
                        ' registration id at index 1; for example a stored "Articulo 86" splits to
                        ' one element, so NumRegIdTrib falls back to an empty string.
                        If PagoInfoExtra(0).ToString.Contains("Articulo 86") = False Then
                            PagoInfoExtra(0) = "Articulo 86"
                        End If
                        Dim SplPagoI() As String = PagoInfoExtra(0).Split(",")

                        ' Operations are rebuilt only when none are held: each payment's related
                        ' document is looked up by UUID, its series by name, and the operation
                        ' from both; documents whose operation lookup returns Nothing are skipped.
                        If Me.OperacionList Is Nothing OrElse Me.OperacionList.Count <= 0 Then
                            If Me.OperacionList Is Nothing Then Me.OperacionList = New List(Of CLS_OperacionInfo)
                            For Each ElPago As CLS_Pago In _PagosList
                                For Each ElDocumento As CLS_DoctoRelacionado In ElPago.Documentos
                                    Dim _OperacionInfo As New CLS_OperacionInfo
                                    Dim _SerieInfo As New CLS_SerieInfo
                                    Dim _ComprobanteInfo As New CLS_ComprobanteInfo

                                    _ComprobanteInfo = _ComprobanteBAL.GetComprobanteByUUID(ElDocumento.IdDocumento)
                                    _SerieInfo = _SerieBAL.GetSeriesBySerie(ElDocumento.Serie)
                                    _OperacionInfo = _OperacionBAL.GetOperacion(_SerieInfo, _ComprobanteInfo.OperationId)
                                    If _OperacionInfo IsNot Nothing Then
                                        Me.OperacionList.Add(_OperacionInfo)
                                    End If
                                Next
                            Next
                        End If

                        Dim VIDCliente As Integer

                        ' All receiver data for the payment operation comes from the first
                        ' operation, overwritten with the form's RFC, legal name and trade name;
                        ' the list must hold at least one operation here or the index throws and
                        ' the Catch shows the message.
                        Me.OperacionList(0).Receptor.Rfc = CType(ReceptorRFCText.EditValue, String)
                        Me.OperacionList(0).Receptor.RazonSocial = CType(ReceptorRazonSocialText.EditValue, String)
                        VIDCliente = Me.OperacionList(0).IDCliente
                        Me.OperacionList(0).Receptor.NombreComercial = CType(ReceptorNombreComercialText.EditValue, String)

                        If String.IsNullOrEmpty(Me.OperacionList(0).ResidenciaFiscal) Then
                            Me.OperacionList(0).ResidenciaFiscal = If(SplPagoI(0) IsNot Nothing, SplPagoI(0), String.Empty)
                        End If

                        If String.IsNullOrEmpty(Me.OperacionList(0).NumRegIdTrib) Then
                            Me.OperacionList(0).NumRegIdTrib = If(SplPagoI.Length > 1, SplPagoI(1), String.Empty)
                        End If

                        Dim _SurcursalInfoAUX As New CLS_SurcursalInfo
                        Dim SucursalPF As String

                        ' The issuing postal code comes from the PF branch when one is set,
                        ' reloaded first if SucursalIDAux (set by CargarControles) names another
                        ' branch; a reload that finds nothing keeps the old branch. Without a PF
                        ' branch the first operation's issued-in postal code is used.
                        If Me.PF_SucursalInfo IsNot Nothing Then
                            If Me.SucursalIDAux.Trim <> Me.PF_SucursalInfo.Id.ToString.Trim Then
                                _SurcursalInfoAUX = _SucursalBAL.GetSucursal(CInt(SucursalIDAux))
                                If Not IsNothing(_SurcursalInfoAUX) Then
                                    Me.PF_SucursalInfo = _SurcursalInfoAUX
                                End If
                            End If
                            SucursalPF = Me.PF_SucursalInfo.CodigoPostal
                        Else
                            SucursalPF = Me.OperacionList(0).ExpedidoEn.CodigoPostal
                        End If
                        Me.OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(SucursalPF, Me.OperacionList(0).Receptor.Rfc, Me.OperacionList(0).Receptor.RazonSocial, Me.OperacionList(0).ResidenciaFiscal, Me.OperacionList(0).NumRegIdTrib, String.Empty, String.Empty, Nothing, String.Empty)

                        ' A client id of zero or less leaves whatever IDCliente
                        ' CreateOperacionPago set.
                        If VIDCliente > 0 Then OperacionPago.IDCliente = VIDCliente

                        Me.SplashScreenManager1.SetWaitFormDescription("Generando comprobante...")
                        ' The payments are converted to the voucher's payment form and passed
                        ' together with the payment operation to create the voucher.
                        Dim oComprobanteInfo As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _RecepcionPagosBAL.ConvertPagotoCFDPago(_PagosList), Nothing, Nothing)

                        ' The posting entry is generated only when the receivables accounting
                        ' process in use is Libre; otherwise the folio in the success message is
                        ' whatever value the new payment operation already holds.
                        If gGeneralConfig.idCxCProcesoDeContabilizacion = EntityObjects.InfoGlobal.ContProcEnUso.Libre Then
                            Me.SplashScreenManager1.SetWaitFormDescription("Generando Póliza Pago...")
                            Me.OperacionPago.cxcFolioPoliza = Me._RecepcionPagosBAL.GenerarPolizaPagoMulti(_PagosList, False, VIDCliente, Nothing)
                        End If

                        Me.SplashScreenManager1.SetWaitFormDescription("Terminando operación...")
                        ' The first payment takes the Id the payment operation holds at this
                        ' point; the operation's Id and BookId are replaced from the voucher just
                        ' below, before the operation is saved.
                        _PagosList(0).OperacionId = OperacionPago.Id

                        Me._RecepcionPagosBAL.SaveMulti(_PagosList)
                        Dim _OperacionBALAUX As New CLS_OperacionBAL

                        OperacionPago.Id = oComprobanteInfo.OperationId
                        OperacionPago.BookId = oComprobanteInfo.OperationBookId
                        _OperacionBALAUX.Save(OperacionPago)

                        If oComprobanteInfo IsNot Nothing Then
                            For Each oPago As CLS_Pago In _PagosList
                                ' Each payment is linked to the voucher Id, the voucher's book Id
                                ' and the saved operation Id.
                                _RecepcionPagosBAL.UpdatePagoGen(oPago.Id, oComprobanteInfo.Id, oComprobanteInfo.ComprobanteBookId, OperacionPago.Id)
                            Next
                        End If

                        ' Builds text such as "Serie-Folio : A-15" from the operation's series and
                        ' folio number, for series A and folio 15.
                        Dim mensaje As String = CType(IIf(OperacionPago IsNot Nothing, String.Format("Serie-Folio : {0}-{1}", OperacionPago.FolioSerie, OperacionPago.FolioNumber), String.Empty), String)
                        MessageBox.Show(String.Format("La información se guardó satisfactoriamente al folio {0}." + vbNewLine + "{1}", Me.OperacionPago.cxcFolioPoliza, mensaje), "Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        If Me.SplashScreenManager1.IsSplashFormVisible Then Me.SplashScreenManager1.CloseWaitForm()
                        Me.Cursor = Cursors.Default
                        bEnableEvents = True
                        ' Events are re-enabled before closing; the Finally block sets the same
                        ' state again.
                        Me.Close()
                    Else
                        MessageBox.Show("Debe seleccionar al menos un documento relacionado.", "Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show("Debe agregar al menos un pago.", "Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                ' Any failure in lookup, voucher creation or saving ends here with only the
                ' exception message; steps already completed are not reversed by this handler.
                MessageBox.Show(ex.Message)
            Finally
                If Me.SplashScreenManager1.IsSplashFormVisible Then Me.SplashScreenManager1.CloseWaitForm()
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region "LLENADO DE COMPROBANTES"

    ''' <summary>
    ''' Both load handlers pass their sender to CargarControles and report any exception, including
    ''' its full text, in a message box.
    ''' </summary>
    Private Sub Pagos_Load(sender As Object, e As EventArgs)
        Try
            Me.CargarControles(sender)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al cargar la información:{0}", ex), "Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the branch id editor's button is pressed, so the editor's current text is what
    ''' CargarControles reads as a branch id.
    ''' </summary>
    Private Sub xFEC1130012_Load(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles IdSucursalTextEdit.ButtonClick
        Try
            Me.CargarControles(sender)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al cargar los controles:{0}", ex), "Facturación Electrónica", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the help hint while focus moves within the form; Pagos_LostFocus clears it.
    ''' </summary>
    Private Sub Pagos_FocusedControlChanged(sender As Object, e As EventArgs)
        Me.SetProgramMessage("Presione F1 para ver la Ayuda")
    End Sub

    Private Sub Pagos_LostFocus(sender As Object, e As EventArgs)
        Me.SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' Builds one operation per ticked grid row, in selection order. Each row's Id and BookId
    ''' identify the voucher, which is loaded in full to get its operation id and book; those and
    ''' the series from the Serie column fetch the operation. A row with negative Saldo stops the
    ''' whole build: with three rows ticked and the second at -5, the first operation is discarded
    ''' and the exception reaches the caller.
    ''' </summary>
    Private Function MakeOperationList() As List(Of CLS_OperacionInfo)
        Dim i As Integer
        Dim _SerieBAL As New Facturak.BusinessLayer.CLS_SerieBAL
        Dim _ComprobanteBAL As New Facturak.BusinessLayer.CLS_ComprobanteBAL
        Dim _OperacionBAL As New CLS_OperacionBAL

        Dim _OperacionList As New List(Of CLS_OperacionInfo)
        For i = 0 To dgcms.SelectedCount - 1
            If CDbl(CType(dgcms.GetSelectedRow(i), DataRowView)("Saldo")) < 0 Then
                _OperacionList.Clear()
                Throw (New Exception("Hay glosas sin aplicar!"))
            End If
            Dim VBookId As Integer
            Dim VId As Integer
            Dim VSerie As String
            VId = CInt(CType(dgcms.GetSelectedRow(i), DataRowView)("Id"))
            VBookId = CInt(CType(dgcms.GetSelectedRow(i), DataRowView)("BookId"))
            VSerie = CType(dgcms.GetSelectedRow(i), DataRowView)("Serie").ToString

            Dim _SerieInfo As New CLS_SerieInfo
            Dim _ComprobanteInfo As New CLS_ComprobanteInfo

            _SerieInfo = _SerieBAL.GetSeriesBySerie(VSerie)
            _ComprobanteInfo.Id = VId
            _ComprobanteInfo.ComprobanteBookId = VBookId
            ' The stub with only Id and ComprobanteBookId set is replaced by the loaded voucher.
            _ComprobanteInfo = _ComprobanteBAL.GetComprobante(_ComprobanteInfo)
            _OperacionList.Add(_OperacionBAL.GetOperacionByComprobante(_SerieInfo, _ComprobanteInfo.OperationBookId, _ComprobanteInfo.OperationId))
        Next
        Return _OperacionList
    End Function


    ''' <summary>
    ''' Returns connection data for the named use from the deserialized project list. For
    ''' TITULO_APP_IMAGEN it returns only the project's EbookDatabase value; for "Facturas PDF" it
    ''' builds a full SQL connection string from server, user, password and database. The project is
    ''' chosen by the configured SINF or Guardata project id, or by CONFIG.ProjectCode when that id
    ''' is 0, and if several match the last wins. Any other name, no match, an empty list or any
    ''' exception gives Nothing.
    ''' </summary>
    Public Function FindProjectSinfGuardata(ByVal Proyecto As String) As String

        Dim connnectionstring As String = Nothing
        Try
            Dim _projectlist As List(Of CLS_ProjectInfo) = New CLS_Project().DeserializeProjects()
            If _projectlist IsNot Nothing AndAlso _projectlist.Count > 0 Then
                Select Case Proyecto
                    Case TITULO_APP_IMAGEN
                        For Each ProjectInfo As CLS_ProjectInfo In _projectlist
                            If gGeneralConfig.IdSINFProject = 0 Then
                                If ProjectInfo.Id = CONFIG.ProjectCode Then
                                    connnectionstring = ProjectInfo.EbookDatabase
                                End If
                            Else
                                If ProjectInfo.Id = gGeneralConfig.IdSINFProject Then
                                    connnectionstring = ProjectInfo.EbookDatabase
                                End If
                            End If
                        Next
                    Case "Facturas PDF"
                        For Each ProjectInfo As CLS_ProjectInfo In _projectlist
                            If gGeneralConfig.IdGuardataProject = 0 Then
                                If ProjectInfo.Id = CONFIG.ProjectCode Then
                                    connnectionstring = SqlHelper.BuildSQLConnectionString(ProjectInfo.EbookServer, ProjectInfo.EbookUser, ProjectInfo.EbookPassword, ProjectInfo.EbookDatabase)
                                End If
                            Else
                                If ProjectInfo.Id = gGeneralConfig.IdGuardataProject Then
                                    connnectionstring = SqlHelper.BuildSQLConnectionString(ProjectInfo.EbookServer, ProjectInfo.EbookUser, ProjectInfo.EbookPassword, ProjectInfo.EbookDatabase)
                                End If
                            End If
                        Next
                End Select
            End If
        Catch ex As Exception
        End Try
        Return connnectionstring

    End Function

    ''' <summary>
    ''' Checks ticked grid rows against each payment's related documents. A null or empty payment
    ''' list returns True. Otherwise it returns False at once when a ticked UUID matches a document
    ''' whose ImpSaldoInsoluto is 0 or less, True once any document was compared without that
    ''' happening, and False if no rows are ticked. For example one payment with documents U1
    ''' (balance 100) and U2 (balance 0), with U2 ticked, returns False.
    ''' </summary>
    Private Function VOYVALIDAR(_PagosList As List(Of CLS_Pago)) As Boolean
        Dim lReturno As Boolean = False
        Dim c As Integer
        Dim vcLinea As String = String.Empty

        If _PagosList IsNot Nothing AndAlso _PagosList.Count > 0 Then
            For Each oPago As CLS_Pago In _PagosList
                If Me.dgcms IsNot Nothing AndAlso Me.dgcms.SelectedCount >= 1 Then
                    For c = 0 To Me.dgcms.SelectedCount - 1
                        vcLinea = CType(CObj(Me.dgcms.GetSelectedRow(c)), DataRowView).Row("UUID").ToString

                        For Each oDocumento As CLS_DoctoRelacionado In oPago.Documentos
                            If vcLinea = oDocumento.IdDocumento Then
                                If oDocumento.ImpSaldoInsoluto > 0 Then
                                    lReturno = True
                                Else
                                    Return False
                                End If
                            Else
                                lReturno = True
                            End If
                        Next
                    Next
                End If
            Next
        Else
            lReturno = True
        End If

        Return lReturno

    End Function

    ''' <summary>
    ''' Applies payments to operations and returns the same list with settled operations removed.
    ''' Only payments from index iRow - 1 to the end are applied, so earlier rows are not subtracted
    ''' again. A USD operation converts the paid amount by its Paridad: 50 paid at 20.00 takes 1000
    ''' off, and a TotalImporte of 1000 then formats to 0.000 and is removed. Removed operations are
    ''' also appended to the form-level _OperacionList.
    ''' </summary>
    Public Function ActualizaOperacionList(OperList As List(Of CLS_OperacionInfo), PagList As List(Of CLS_Pago)) As List(Of CLS_OperacionInfo)
        Dim i, j As Integer
        Dim ListaEliminar As New List(Of CLS_OperacionInfo)

        If Not bIniciando Then iRow = GridView3.RowCount

        For i = 0 To OperList.Count - 1
            For ipg As Integer = iRow - 1 To PagList.Count - 1
                For Each DReT As CLS_DoctoRelacionado In PagList(ipg).Documentos
                    If OperList(i).UUID = DReT.IdDocumento Then

                        ' The arithmetic runs in Double and is stored back as Decimal;
                        ' TotalImporte is reduced in place, so each call keeps subtracting from
                        ' the current value.
                        OperList(i).TotalImporte = CDec(CType(OperList(i).TotalImporte, Double) - If(OperList(i).Moneda = "USD", CType(DReT.ImpPagado, Double) * CType(OperList(i).Paridad, Double), CType(DReT.ImpPagado, Double)))

                        ' Rounding to three decimals treats leftovers such as 0.0004 as settled.
                        If CType(Format(OperList(i).TotalImporte, "0.000"), Double) <= 0 Then
                            ListaEliminar.Add(OperList(i))
                        End If
                    End If

                Next

            Next
        Next


        ' Removal happens after the loops so OperList is not changed while it is being indexed.
        For j = 0 To ListaEliminar.Count - 1
            _OperacionList.Add(ListaEliminar(j))
            OperList.Remove(ListaEliminar(j))
        Next

        Return OperList
    End Function

    ''' <summary>
    ''' Returns True as soon as any operation still has TotalImporte above zero; if none does, or
    ''' the list is empty, the function's default False is returned.
    ''' </summary>
    Private Function VOYVALIDAR(_OperacionList As List(Of CLS_OperacionInfo)) As Boolean

        For Each Info2 As CLS_OperacionInfo In _OperacionList
            If Info2.TotalImporte > 0 Then
                Return True
            Else
                VOYVALIDAR = False
            End If
        Next

    End Function

    ''' <summary>
    ''' Only Control senders are handled. The sender's Text is read as a branch id, then replaced
    ''' with its Tag. A non-numeric, non-empty Text makes CInt throw, and the branch button handler reports
    ''' that error.
    ''' </summary>
    Private Sub CargarControles(Sender As Object)
        If TypeOf Sender Is Control Then
            Dim ctrl As Control = DirectCast(Sender, Control)
            ' The Tag is captured first because the Text is overwritten with it once the branch
            ' has been read.
            Dim tag As String = CType(ctrl.Tag, String)

            ' Blob data for the control is loaded with the four template fields before the text is
            ' reinterpreted.
            CargaBlobInfo(Sender, TITULO_APP_IMAGEN, CrearBlobInfoFields())

            ' Sender.Text is read late-bound; a control whose Text equals that type-name string is
            ' left untouched and no branch is looked up.
            If Sender.Text.ToString <> "DevExpress.XtraEditors.GroupControl" Then
                If Not String.IsNullOrEmpty(Sender.Text.ToString) Then
                    Me._SucursalInfo = _SucursalBAL.GetSucursal(CInt(Sender.Text.ToString))
                    If Me._SucursalInfo IsNot Nothing Then
                        ' SucursalIDAux is what the generate handler later compares with the PF
                        ' branch id; a branch id that finds nothing leaves it unchanged.
                        Me.SucursalIDAux = CStr(Me._SucursalInfo.Id)
                    End If
                End If
                Sender.Text = tag
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the template fields CtrlId, IdProyecto, NombreBlob and ValorBlob, in that order and
    ''' each based on the client blob field, which CargarControles passes to CargaBlobInfo. Each
    ''' field is a new object. Any failure is rethrown as a new exception carrying only the original
    ''' message.
    ''' </summary>
    Private Function CrearBlobInfoFields() As CLS_Template_Field_Collection
        Try
            Dim _Template_FieldCollection As New CLS_Template_Field_Collection
            Dim _Template_Field As New CLS_Template_Fields

            _Template_Field.FieldName = "CtrlId"
            _Template_Field.Description = "Valor que debe cargarse en el Control designado por este Template_Field"
            _Template_Field.BaseField = BaseBlobField.Cliente
            _Template_FieldCollection.Add(_Template_Field)

            _Template_Field = New CLS_Template_Fields
            _Template_Field.FieldName = "IdProyecto"
            _Template_Field.Description = "IdProyecto"
            _Template_Field.BaseField = BaseBlobField.Cliente
            _Template_FieldCollection.Add(_Template_Field)

            _Template_Field = New CLS_Template_Fields
            _Template_Field.FieldName = "NombreBlob"
            _Template_Field.Description = "Nombre del Blob"
            _Template_Field.BaseField = BaseBlobField.Cliente
            _Template_FieldCollection.Add(_Template_Field)

            _Template_Field = New CLS_Template_Fields
            _Template_Field.FieldName = "ValorBlob"
            _Template_Field.Description = "ValorBlob"
            _Template_Field.BaseField = BaseBlobField.Cliente
            _Template_FieldCollection.Add(_Template_Field)

            Return _Template_FieldCollection
        Catch ex As Exception
            Throw New Exception(String.Format("Ocurrió un error al crear las Fields info:{0}", ex.Message))
        End Try
    End Function


#End Region


End Class
