' Generates electronic invoices (CFDI) in bulk for the operations checked in a grid, and adds grid
' utilities: Excel export, print preview, find panel and a detail dialog for one row. For each
' checked row the generate handler loads the series and the operation and stamps the chosen date.
' It then checks the locked month and the accounting accounts that the configured posting process
' needs. After that it stamps the document, prints or mails it, marks the row as invoiced, posts
' the receivable and, when the operation's relation says so, issues a credit note. The check-mark
' selection, the lock month and year, and the payment helper are fields shared by the handlers.
' Flags declared once per click carry results from one row to the next and decide the closing
' summary.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.Infos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.Infos.Operacion
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.Infos.TiposComprobante
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA.GLOBAL

Partial Public Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Check-mark selection over the invoice grid; every handler reads the chosen rows through it
    ''' by position (0 to SelectedCount - 1) rather than through the grid's focused row.
    ''' </summary>
    Dim mGridSelection As GridCheckMarksSelection

    ''' <summary>
    ''' Used only to open the help list of payment accounts when a PPD operation needs a payment
    ''' account and has none.
    ''' </summary>
    Dim m_RecepcionBO As CLS_RecepcionPagos
    ''' <summary>
    ''' Together with m_ActualAño this sets the first open month: operations whose invoice date
    ''' falls before day 1 of that month are not invoiced.
    ''' </summary>
    Private m_ActualMes As Integer
    Private m_ActualAño As Integer

    ''' <summary>
    ''' Runs the whole generation pass over the checked rows. A row is skipped with a message
    ''' (Continue For) when one of its checks fails, so the rest still run. Exit Sub inside the loop
    ''' ends the pass at once, and the Finally block still hides the progress bar and clears the
    ''' selection. Any exception that is not caught inside the loop ends the pass and is shown by
    ''' the outer Catch.
    ''' </summary>
    Private Sub Button_Generar_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles NavBarItem1.ItemClick
        Dim i As Integer
        Dim mCliente As CLS_ClientInfo
        Dim mClienteBO As Client = New Client
        Dim mProducto As CLS_ProductoInfo = New CLS_ProductoInfo()
        Dim mProductoBO As CLS_ProductoBAL = New CLS_ProductoBAL
        Dim mNotFoundCliente As String = String.Empty

        ' Shared by all rows in one click and never set back to True inside the loop. Once one row
        ' finds a product without an account, every later row takes the "no account" branch and
        ' the closing success message is not shown.
        Dim mCFDIGenerado = True
        ' Only changes the title of the closing message, to "Mes de bloqueo", when at least one
        ' row fell before the open month.
        Dim MesInhabilitado As Boolean = False

        Try
            If mGridSelection IsNot Nothing AndAlso mGridSelection.SelectedCount > 0 Then
                Dim mOperacionBO As New CLS_OperacionBAL

                Dim interfazRegistro As Integer
                Dim mDataRows() As DataRow
                Dim VerificaProductosCuenta As String
                Dim ValidaProductosSinCuenta As String
                Dim mProductoSinCuenta As Object
                Dim MessageBoxResult As Object

                Dim mOperacionBODorlaTix As BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                Dim mOperacion As CLS_OperacionInfo
                Dim mOperacionAuxSerie As String
                Dim mSerieDetalle As CLS_SerieInfo
                Dim mFacturarOperacionDolares As Boolean
                Dim mComprobante As CLS_ComprobanteInfo
                Dim mNotaCredito As CLS_OperacionInfo

                Dim mSerieBO As New CLS_SerieBAL
                Dim mComprobanteBO As CLS_ComprobanteBAL
                Dim mTipoComprobanteBO As New CLS_TipoComprobanteBAL
                Dim mTipoComprobanteInfo As CLS_TipoComprobanteInfo
                Dim mGeneralConfig As CLS_GeneralConfigInfo
                ' The general configuration is loaded once per click, and every row in the pass
                ' reads the same settings from it.
                mGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

                Dim FechaCFD As Date
                Dim mFecha As DialogResult
                ' When the setting asks for it, a date dialog supplies the invoice date. Otherwise
                ' the current time is used and the dialog result is forced to OK, so the pass
                ' always continues.
                If mGeneralConfig.MostrarFhaGenerarCFD = True Then
                    FechaCFD = Date.Now
                    Dim xf As New xFEC520010
                    mFecha = xf.ShowDialog(Me)
                    FechaCFD = xf.SelectedDate
                Else
                    mFecha = DialogResult.OK
                    FechaCFD = Date.Now
                End If

                ' A missing configuration raises an exception that the outer Catch shows as a
                ' message box.
                If mGeneralConfig IsNot Nothing Then
                    GetSinfConnectionString()
                Else
                    Throw New Exception("No se encuentra la configuración general")
                End If

                ' Rows are processed only when the date dialog returned OK; a cancelled dialog
                ' ends the click with nothing generated.
                If mFecha = DialogResult.OK Then
                    GeneraPedidos_ProgressBar1.Visible = True
                    GeneraPedidos_ProgressBar1.BringToFront()
                    GeneraPedidos_ProgressBar1.Reset()
                    ' The bar's maximum is the number of checked rows, but it only steps for rows
                    ' that reach stamping. Skipped rows leave it short of full.
                    GeneraPedidos_ProgressBar1.MaxValue = mGridSelection.SelectedCount
                    Application.DoEvents()

                    btn_TodosNinguno_click()

                    ' Rows are read by position in the selection. The loop bound is taken once, so
                    ' the selection must not change while the loop runs.
                    For i = 0 To mGridSelection.SelectedCount - 1

                        ' The ID and Serie cells must hold values. CInt or CStr on an empty cell
                        ' throws and stops the remaining rows.
                        Dim IdOpe As Integer = CInt(TryCast(mGridSelection.GetSelectedRow(i), DataRowView)(TableIDName))
                        ' The Serie cell is both the key for the series lookup and the prefix in
                        ' user messages. For example, series "A" with ID 15 shows as "A15" in the
                        ' text.
                        Dim folio As String = CStr(TryCast(mGridSelection.GetSelectedRow(i), DataRowView)("Serie"))

                        'Se valida que no se hayan eliminado previamente las series
                        'GUARDAMOS LA SERIE QUE ESTAMOS UTILIZANDO
                        mSerieDetalle = mSerieBO.GetSeriesBySerie(folio)
                        ' A series marked to be omitted stops this row with a message; the next
                        ' checked row still runs.
                        If mSerieDetalle.OmitirFactura Then
                            MessageBox.Show("No es posible generar esta factura porque la serie fue eliminada, Favor de generar una nueva factura")
                            Continue For
                        End If
                        mTipoComprobanteInfo = mTipoComprobanteBO.GetTipoComprobante(mSerieDetalle.OperationType)


                        ' The operation is loaded from the series details and the row's ID. Its
                        ' dates and voucher type are then overwritten from this pass, not kept
                        ' from storage.
                        mOperacion = mOperacionBO.GetOperacion(mSerieDetalle, IdOpe)

                        'Genera la fecha de facturación de acuerdo a la fecha seleccionada
                        mOperacion.InvoiceDate = FechaCFD
                        ' Both date properties get the same chosen value, so the stamped date and
                        ' the stored invoice date agree.
                        mOperacion.FechaFactura = FechaCFD

                        mOperacion.TipoComprobante = mTipoComprobanteInfo
                        ' For example, with m_ActualMes = 5 any invoice date in month 4 of that
                        ' year is earlier than day 1 of month 5. The row is then only flagged,
                        ' with no message and no progress step.
                        If mOperacion.InvoiceDate < New Date(m_ActualAño, m_ActualMes, 1) Then
                            MesInhabilitado = True
                        Else

                            ' Without a stored client ID the client is found by RFC alone; with
                            ' one, by RFC and ID together.
                            If mOperacion.IDCliente = 0 Then
                                mCliente = mClienteBO.GetClient(mOperacion.Receptor.Rfc)
                            Else
                                mCliente = mClienteBO.GetClient(mOperacion.Receptor.Rfc, mOperacion.IDCliente)
                            End If



                            ' An operation with no detail lines is passed over silently: no
                            ' message, no stamping, no progress step.
                            If mOperacion.Detalle.Count > 0 Then

                                ' Defaults to the automatic receivables-posting setting; the PUE
                                ' check below may narrow it.
                                mFacturarOperacionDolares = mGeneralConfig.CxCContabilizaAutomatica

                                Dim mDocumentoInfo As CLS_Book_Document
                                ' The fixed book code is opened and document 1 is selected, and
                                ' only its first header row is read for the payment method and
                                ' payment form.
                                mDocumentoInfo = New CLS_Book_Document(New CLS_Book().GetBook("00000210"))

                                mDocumentoInfo.SetNumDocto(1)
                                If String.Compare(CStr(mDocumentoInfo.dtEnc.Rows(0).Item("MetodoPago")), "PUE", True) = 0 Then
                                    ' String.Compare gives -1, 0 or 1, and And with the Boolean
                                    ' (True = -1) keeps that value. The flag stays True only when
                                    ' automatic posting is on and the two compared texts differ,
                                    ' case-sensitively. With posting off the And yields 0, so the
                                    ' flag is False.
                                    mFacturarOperacionDolares = CBool(String.Compare(CStr(mDocumentoInfo.dtEnc.Rows(0).Item("FormaPago")), mOperacion.MetodoPago, False) And mGeneralConfig.CxCContabilizaAutomatica)
                                End If


                                ' Process 0: for CFDI version 4 with posting enabled, the client
                                ' must have an account key. Every detail product is then looked up
                                ' in the list of products without accounts.
                                If mGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                    If String.IsNullOrEmpty(mCliente.CveCtaContable) Then
                                        If mGeneralConfig.CFDVersion = 4 Then
                                            If mFacturarOperacionDolares = True Then
                                                MessageBox.Show("Es necesario configurar una cuenta contable al cliente RFC:" & mCliente.RFC & " y posteriormente generar la factura con Serie: " & folio & IdOpe, MENU_CAPTION_AGENERAR, MessageBoxButtons.OK)
                                                Continue For
                                            End If

                                        End If

                                    End If

                                    If mGeneralConfig.CFDVersion = 4 Then
                                        If mFacturarOperacionDolares = True Then
                                            ' One query returns all products without an account.
                                            ' Each detail line is then matched against it in
                                            ' memory instead of querying per product.
                                            Dim dtProductosSinCuenta = mProductoBO.cxc_ObtenProductosSinCuenta
                                            For ioperacion = 0 To mOperacion.Detalle.Count - 1
                                                ' Single quotes are doubled so the DataTable.Select
                                                ' filter stays valid. For example, the identifier
                                                ' AB'1 becomes the filter value 'AB''1'.
                                                mDataRows = dtProductosSinCuenta.Select("Identificacion= '" & mOperacion.Detalle(ioperacion).Identificacion.ToString().Replace("'", "''") & "'")
                                                If Not IsNothing(mDataRows) AndAlso mDataRows.Length > 0 Then
                                                    ' Only the last flagged identifier is kept, and it
                                                    ' is shown later in the "El cliente" message.
                                                    ' Flagging does not stop the loop over the remaining
                                                    ' lines.
                                                    mNotFoundCliente = mOperacion.Detalle(ioperacion).Identificacion.ToString()
                                                    mCFDIGenerado = False
                                                End If
                                            Next
                                        End If
                                    End If
                                End If

                                If mFacturarOperacionDolares = True Then
                                    ' Process 2 validates against its own client records. The
                                    ' client found above is replaced by the one matched on RFC and
                                    ' trade name, and later checks use that object.
                                    If mGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                        mOperacionBODorlaTix = New BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                                        'Validamos cuentas contables de dolares configuradas del cliente
                                        mCliente = Nothing
                                        mCliente = mOperacionBODorlaTix.GetClient(mOperacion.Receptor.Rfc, mOperacion.Receptor.NombreComercial)
                                        If mCliente Is Nothing Then
                                            MessageBox.Show("Cliente RFC:" & mOperacion.Receptor.Rfc & " Nombre: " & mOperacion.Receptor.NombreComercial & " no encontrado. Serie: " & folio & IdOpe, MENU_CAPTION_AGENERAR, MessageBoxButtons.OK)
                                            Continue For
                                        End If
                                        ' Peso operations need the client's own account key.
                                        ' Dollar operations instead need the client's dollar
                                        ' accounts, which the USD check below reports as a text of
                                        ' missing accounts.
                                        If mOperacion.Moneda = "MXN" Then
                                            If String.IsNullOrEmpty(mCliente.CveCtaContable) Then
                                                If mGeneralConfig.CFDVersion = 4 Then
                                                    If mFacturarOperacionDolares = True Then
                                                        MessageBox.Show("Es necesario configurar una cuenta contable al cliente RFC:" & mCliente.RFC & " y posteriormente generar la factura con Serie: " & folio & IdOpe, MENU_CAPTION_AGENERAR, MessageBoxButtons.OK)
                                                        Continue For
                                                    End If
                                                End If

                                            End If
                                        End If

                                        If mOperacion.Moneda = "USD" Then
                                            VerificaProductosCuenta = mOperacionBODorlaTix.ValidaCuentasConfiguradasDolares(mCliente.RFC, mCliente.NombreComercial)
                                            If Not String.IsNullOrEmpty(VerificaProductosCuenta) Then
                                                MessageBox.Show("Faltan cuentas contable(s) " & VerificaProductosCuenta & " del cliente RFC:" & mCliente.RFC & " de la serie: " & folio & IdOpe, MENU_CAPTION_AGENERAR, MessageBoxButtons.OK)
                                                Continue For
                                            End If
                                        End If



                                        ' Reset for each row, so the single message lists only
                                        ' this operation's products. Each product without both
                                        ' accounts adds one line.
                                        ValidaProductosSinCuenta = String.Empty
                                        For ioperacion = 0 To mOperacion.Detalle.Count - 1
                                            VerificaProductosCuenta = mOperacion.Detalle(ioperacion).Identificacion.ToString.Trim
                                            mProductoSinCuenta = mOperacionBODorlaTix.ValidaProductosSin2cuentas(VerificaProductosCuenta)
                                            If Not String.IsNullOrEmpty(CType(mProductoSinCuenta, String)) Then
                                                ValidaProductosSinCuenta &= "Falta(n) crear su cuenta contable al producto " & VerificaProductosCuenta & ": " & mProductoSinCuenta & " de la serie: " & folio & IdOpe & vbNewLine
                                            End If
                                        Next
                                        If Not String.IsNullOrEmpty(ValidaProductosSinCuenta) Then
                                            MessageBox.Show(ValidaProductosSinCuenta, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                            Continue For
                                        End If

                                    End If

                                End If


                                If mCFDIGenerado = True Then

                                    Dim mAddenda As CLS_AddendaInfo

                                    ' The addenda is chosen by receiver RFC, the voucher's
                                    ' operation type as text and the order number. It is passed to
                                    ' every stamping call for this operation.
                                    mAddenda = CLS_Addenda.SelectAddenda(mOperacion.Receptor.Rfc, CType(mOperacion.TipoComprobante.TipoOperacion, String), mOperacion.NumeroOrden)

                                    ' Only version 4 invoices paid in installments (PPD) with
                                    ' posting enabled reach the exchange-difference prompt.
                                    ' Account failures and a "No" answer here end the whole pass,
                                    ' not just this row.
                                    If mGeneralConfig.CFDVersion = 4 AndAlso mOperacion.TipoComprobante.TipoCfd = TypeCFD.Factura AndAlso mOperacion.MetodoPago = "PPD" Then
                                        If mFacturarOperacionDolares = True Then
                                            If mGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                                If IsNothing(New CLS_CuentaContableBAL().GetCuentaInfo(mCliente.CveCtaContable)) Then
                                                    MessageBox.Show(String.Format("La cuenta contable {0} del cliente no existe. Favor de verificar y generar la operación de nuevo.", mCliente.CveCtaContable))
                                                    Exit Sub
                                                End If
                                            End If
                                            If mGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                                ' Under process 2 the client account is checked only
                                                ' for peso operations. Dollar operations were
                                                ' already checked against their dollar accounts
                                                ' above.
                                                If mOperacion.Moneda = "MXN" AndAlso IsNothing(New CLS_CuentaContableBAL().GetCuentaInfo(mCliente.CveCtaContable)) Then
                                                    MessageBox.Show(String.Format("La cuenta contable {0} del cliente no existe. Favor de verificar y generar la operación de nuevo.", mCliente.CveCtaContable))
                                                    Exit Sub
                                                End If

                                            End If
                                            MessageBoxResult = MessageBox.Show("Existe una pérdida o ganancia del pago por el tipo de cambio. Desea contabilizar el pago", "Contabilizar pago", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                            ' The user's answer is stored on the operation as
                                            ' GenPago before stamping, so the stamping call sees
                                            ' whether the payment is to be posted.
                                            mOperacion.GenPago = IIf(MessageBoxResult = DialogResult.Yes, True, False)
                                            If MessageBoxResult = DialogResult.Yes Then
                                                If String.IsNullOrEmpty(mOperacion.CveCtaContablePago) Then
                                                    ' A throwaway editor receives the account picked in
                                                    ' the help list. An empty EditValue means no payment
                                                    ' account could be chosen, and the pass ends.
                                                    Dim cuenta = New ButtonEdit
                                                    m_RecepcionBO.AyudaCuentasPago(cuenta)
                                                    If Not cuenta.EditValue Is Nothing Then
                                                        mOperacion.CveCtaContablePago = cuenta.EditValue
                                                    Else
                                                        MessageBox.Show("Las cuentas para el pago en moneda extranjera no están configuradas")
                                                        Exit Sub
                                                    End If
                                                End If
                                            Else
                                                Exit Sub
                                            End If

                                        End If
                                    End If
                                    ' Cleared first so a failed stamp leaves Nothing. That keeps
                                    ' the row from being marked and keeps print, send and posting
                                    ' from running for it.
                                    mComprobante = Nothing
                                    Try
                                        mComprobante = mOperacionBO.CreateCfdWithLorvavexLibrary2(mOperacion, mAddenda)
                                    Catch ex As Exception
                                        ' When the error text reports more than one client, the
                                        ' business object's m_ErrorLimites flag is set and
                                        ' stamping is tried once more. An exception from that
                                        ' retry is not caught here and reaches the outer Catch,
                                        ' ending the pass.
                                        If ex.Message.Contains("Existe más de un cliente") Then
                                            mOperacionBO.m_ErrorLimites = True
                                            mComprobante = mOperacionBO.CreateCfdWithLorvavexLibrary2(mOperacion, mAddenda)
                                        Else
                                            ' Other stamping errors are only shown. mComprobante
                                            ' stays Nothing and the loop moves on with this row
                                            ' unmarked.
                                            MessageBox.Show(ex.Message, GeneralMessageError, MessageBoxButtons.OK, MessageBoxIcon.Error)

                                        End If
                                    End Try


                                    If mComprobante IsNot Nothing Then
                                        mComprobanteBO = New CLS_ComprobanteBAL With {
                                            .ConnectionString = CONFIG.SystemConnectionString
                                        }

                                        ' When either flag is on, the arguments follow this
                                        ' pattern: print and send gives (True, True), send alone
                                        ' gives (False, True), otherwise print only (True, False).
                                        If gGeneralConfig.SeEnviaAlGenerar Or gGeneralConfig.SeImprimeAlGenerar Then
                                            If mGeneralConfig.SeEnviaAlGenerar And gGeneralConfig.SeImprimeAlGenerar Then
                                                mComprobanteBO.PrintAndSendByMail(mComprobante, True, True)
                                            ElseIf gGeneralConfig.SeEnviaAlGenerar = True Then
                                                mComprobanteBO.PrintAndSendByMail(mComprobante, False, True)
                                            Else
                                                mComprobanteBO.PrintAndSendByMail(mComprobante, True, False)
                                            End If
                                        End If

                                        ' Set to 1 after a successful stamp. It is never reset
                                        ' inside the loop, so it stays above zero for the rest of
                                        ' the pass.
                                        interfazRegistro = 1
                                    End If


                                    If (interfazRegistro > 0) Then

                                        ' Writes 1 into the row's invoiced column through the
                                        ' DataRowView, so the grid shows the row as invoiced
                                        ' before it is refreshed.
                                        TryCast(mGridSelection.GetSelectedRow(i), DataRowView).Item(TableFacturadoName) = 1
                                        If mFacturarOperacionDolares = True Then
                                            ' Process 0 reads the stamped document back by series
                                            ' and folio. It then posts it as a credit sale when
                                            ' the voucher type is 1, or as a credit note when it
                                            ' is 2.
                                            If mGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then

                                                Dim mRecepcionPago As CLS_Book_Document
                                                Dim RecepcionPago_mOperacionAuxSerie As String = String.Empty

                                                Dim mOperacionBOLocal As CLS_ContabilizaBAL
                                                Dim mOperacionAuxFolio As String
                                                mOperacionBOLocal = New CLS_ContabilizaBAL
                                                mOperacionAuxSerie = mSerieDetalle.BookId
                                                mOperacionAuxFolio = mOperacion.FolioNumber
                                                mRecepcionPago = mOperacionBOLocal.ObtenInfoFACTURA(mSerieDetalle.Serie, mOperacionAuxFolio)

                                                If (New CLS_TipoComprobanteBAL()).GetTipoComprobante(CType(mSerieDetalle.OperationType, Integer)).TipoCfd = 1 Then
                                                    RecepcionPago_mOperacionAuxSerie = mOperacionBOLocal.ContabilizaFactura(OPERACION_CREDITO, mRecepcionPago)
                                                    MessageBox.Show("Generación de factura con CxC y Pago exitoso." & RecepcionPago_mOperacionAuxSerie, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                                End If
                                                If (New CLS_TipoComprobanteBAL()).GetTipoComprobante(CType(mSerieDetalle.OperationType, Integer)).TipoCfd = 2 Then
                                                    RecepcionPago_mOperacionAuxSerie = mOperacionBOLocal.ContabilizaNotaDeCredito("NOTA_CREDITO", mRecepcionPago)
                                                    MessageBox.Show("Generación de nota de crédito con CxC exitosa." & RecepcionPago_mOperacionAuxSerie, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                                End If
                                            Else

                                                ' Process 2 posts only voucher type 1, through its
                                                ' own posting class and its own confirmation
                                                ' message.
                                                Select Case mGeneralConfig.idCxCProcesoDeContabilizacion
                                                    Case 1

                                                    Case 2
                                                        Dim mRecepcionPago As CLS_Book_Document
                                                        Dim RecepcionPago_mOperacionAuxSerie As String = String.Empty
                                                        Dim mOperacionBOLocal As BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                                                        Dim mOperacionAuxFolio As String
                                                        Dim mFolioAux As Integer
                                                        mOperacionBOLocal = New BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                                                        mOperacionAuxSerie = mSerieDetalle.BookId
                                                        ' The folio goes through Integer and back to text,
                                                        ' which drops leading zeros: "007" becomes "7". A
                                                        ' non-numeric folio throws here and ends the pass.
                                                        mFolioAux = CInt(mOperacion.FolioNumber)
                                                        mOperacionAuxFolio = CStr(mFolioAux)
                                                        mRecepcionPago = mOperacionBOLocal.ObtenInfoFACTURA(mSerieDetalle.Serie, mOperacionAuxFolio)

                                                        If (New CLS_TipoComprobanteBAL()).GetTipoComprobante(CType(mSerieDetalle.OperationType, Integer)).TipoCfd = 1 Then
                                                            RecepcionPago_mOperacionAuxSerie = mOperacionBOLocal.ContabilizaFactura(OPERACION_CREDITO, mRecepcionPago)
                                                            MessageBox.Show("Generación de factura con CxC exitosa." & RecepcionPago_mOperacionAuxSerie, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                                        End If
                                                End Select

                                            End If

                                        End If

                                    End If


                                    ' For invoices whose related-CFDI type reads "Error", the
                                    ' relation status is set on the stamped voucher and a credit
                                    ' note is built from it. The note is then stamped, printed or
                                    ' sent, and posted like a normal invoice.
                                    If (New CLS_TipoComprobanteBAL()).GetTipoComprobante(CType(mSerieDetalle.OperationType, Integer)).TipoCfd = 1 Then
                                        If mOperacion.TipoRelacionCFDIRelacionado = "Error" Then
                                            Dim mRelacionBO As New CLS_DocumentoRelacionBAL
                                            Dim mOperacionNota As New CLS_OperacionInfo

                                            mRelacionBO.SetEstatusRelacion(mComprobante, True)
                                            mNotaCredito = mRelacionBO.CreateNotaByComprobante(mComprobante)

                                            If Not IsNothing(mNotaCredito) Then
                                                Dim mAddendaNC As CLS_AddendaInfo
                                                ' The credit note gets its own addenda, chosen from
                                                ' its receiver, operation type and order number, not
                                                ' the invoice's.
                                                mAddendaNC = CLS_Addenda.SelectAddenda(mNotaCredito.Receptor.Rfc, CType(mNotaCredito.TipoComprobante.TipoOperacion, String), mNotaCredito.NumeroOrden)
                                                Dim mComprobanteNC As CLS_ComprobanteInfo
                                                ' Unlike the invoice, this stamping call has no
                                                ' retry. An exception here ends the whole pass
                                                ' through the outer Catch.
                                                mComprobanteNC = mOperacionBO.CreateCfdWithLorvavexLibrary2(mNotaCredito, mAddendaNC)

                                                If mComprobanteNC IsNot Nothing Then
                                                    Dim mComprobanteNCBO As CLS_ComprobanteBAL

                                                    mComprobanteNCBO = New CLS_ComprobanteBAL With {
                                                            .ConnectionString = CONFIG.SystemConnectionString
                                                        }

                                                    If gGeneralConfig.SeEnviaAlGenerar Or gGeneralConfig.SeImprimeAlGenerar Then
                                                        If mGeneralConfig.SeEnviaAlGenerar And gGeneralConfig.SeImprimeAlGenerar Then
                                                            mComprobanteNCBO.PrintAndSendByMail(mComprobanteNC, True, True)
                                                        ElseIf gGeneralConfig.SeEnviaAlGenerar = True Then
                                                            mComprobanteNCBO.PrintAndSendByMail(mComprobanteNC, False, True)
                                                        Else
                                                            mComprobanteNCBO.PrintAndSendByMail(mComprobanteNC, True, False)
                                                        End If
                                                    End If

                                                    interfazRegistro = 1

                                                End If

                                                ' The note is posted whenever posting is enabled for
                                                ' the row, even if its stamping returned Nothing.
                                                If mFacturarOperacionDolares = True Then
                                                    Dim mRecepcionPago As CLS_Book_Document
                                                    Dim RecepcionPago_mOperacionAuxSerie As String = String.Empty

                                                    Dim mOperacionBOLocal As CLS_ContabilizaBAL
                                                    Dim mOperacionAuxFolio As String
                                                    mOperacionBOLocal = New CLS_ContabilizaBAL
                                                    mOperacionAuxSerie = mNotaCredito.Serie.BookId
                                                    ' The numeric folio is converted implicitly to text
                                                    ' for the lookup, so leading zeros are dropped as
                                                    ' with the invoice folio.
                                                    mOperacionAuxFolio = CInt(mNotaCredito.FolioNumber)
                                                    mRecepcionPago = mOperacionBOLocal.ObtenInfoFACTURA(mSerieDetalle.Serie, mOperacionAuxFolio)
                                                    RecepcionPago_mOperacionAuxSerie = mOperacionBOLocal.ContabilizaNotaDeCredito("NOTA_CREDITO", mRecepcionPago)
                                                    MessageBox.Show("Generación de Nota de Credito con CxC y Pago exitoso." & RecepcionPago_mOperacionAuxSerie, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                                End If
                                            End If

                                        End If
                                    End If

                                    ' The only place the progress bar advances. It runs once for
                                    ' each row that reached the stamping branch, whether or not
                                    ' stamping succeeded.
                                    GeneraPedidos_ProgressBar1.PerformStep()

                                    Application.DoEvents()
                                Else
                                    ' Reached for this row and for every later row once any
                                    ' product without an account has been found in this pass.
                                    MessageBox.Show("El cliente: " & mNotFoundCliente & "  no tiene configurada una cuenta contable, verificar y posteriormente generar la operación con Serie: " & folio & IdOpe, "Cuenta contable", MessageBoxButtons.OK)

                                End If
                            End If
                        End If
                    Next i

                    GeneraPedidos_ProgressBar1.Visible = False

                    mGridSelection.ClearSelection()

                    mGridSelection.ClearSelection()

                    Me.FecharGridView()
                    ' The summary appears only when no row found a product without an account.
                    ' Rows skipped for other reasons do not stop it.
                    If mCFDIGenerado = True Then
                        Dim mTipoCFD As String = String.Empty
                        Dim mTitle As String = "Facturación"
                        Dim mMsg As String = String.Empty

                        If MesInhabilitado = True Then
                            mTitle = "Mes de bloqueo"
                        End If

                        ' Versions 0 and 2 report "Pruebas". Versions 1 and 3 report "Balance" and
                        ' add a certificate notice when production is off. Any other version, such
                        ' as 4, matches no branch and leaves the mode text empty.
                        If (mGeneralConfig.CFDVersion = 0) Or (mGeneralConfig.CFDVersion = 2) Then
                            mTipoCFD = "Pruebas"
                        ElseIf (mGeneralConfig.CFDVersion = 1 Or mGeneralConfig.CFDVersion = 3) AndAlso mGeneralConfig.CFDIEnProduccion = False Then
                            mTipoCFD = "Balance"
                            mMsg = "Favor de notificar a su distribuidor para que solicite el certificado de producción"
                        ElseIf (mGeneralConfig.CFDVersion = 1 Or mGeneralConfig.CFDVersion = 3) AndAlso mGeneralConfig.CFDIEnProduccion = True Then
                            mTipoCFD = "Balance"
                        End If

                        MessageBox.Show(String.Format("Se generaron con éxito los CFDI en Modo: {0}" & vbNewLine & "{1}" & vbNewLine & "{2}", mTipoCFD, mTitle, mMsg), GenerarFacturas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                End If
            Else
                ' Shown when nothing is checked or the selection helper does not exist; nothing is
                ' generated.
                MessageBox.Show(GenerarCFD_NoCheck)
            End If

        Catch ex As Exception
            ' Shows errors from anywhere in the pass. Rows already stamped before the error keep
            ' their results and their invoiced mark.
            MessageBox.Show(ex.Message & String.Empty)
        Finally
            ' Runs after success, early Exit Sub or an error, so the bar is always hidden and the
            ' checks always cleared.
            GeneraPedidos_ProgressBar1.Visible = False
            mGridSelection.ClearSelection()
        End Try
    End Sub

    Private Sub ButtonExportarExcel_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportExcel.ItemClick
        ' Exports the invoice grid's current contents to an Excel file and opens it.
        WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl_Facturas)
    End Sub

    Private Sub Button_VistaPrevia_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles Button_VistaPrevia.ItemClick
        ' Opens DevExpress print preview for the grid as it is currently filtered and sorted.
        GridView_Facturas.ShowPrintPreview()
    End Sub

    Private Sub Busqueda_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles Busqueda.ItemClick
        ' Shows the grid's built-in find panel for searching the listed invoices.
        GridView_Facturas.ShowFindPanel()
    End Sub

    ''' <summary>
    ''' Opens the detail dialog only when exactly one row is checked. With two or more checked, the
    ''' checks are cleared so the user can start over; with none, only a notice is shown.
    ''' </summary>
    Private Sub btn_Detalle_ItemClick(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Detalle.ItemClick
        Try
            If mGridSelection.SelectedCount = 0 Then
                MessageBox.Show("No hay ninguna Factura seleccionada." & vbNewLine & "Favor de seleccionar una Factura.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf mGridSelection.SelectedCount > 1 Then
                MessageBox.Show(String.Format("Existe más de una viñeta seleccionada.{0}Favor de seleccione solo una.", vbNewLine), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                mGridSelection.ClearSelection()
            Else
                ' The ID comes from the first, and only, checked row. The dialog is disposed by
                ' the Using block once it closes.
                Dim IdOpe As Integer = CInt(TryCast(mGridSelection.GetSelectedRow(0), DataRowView)(TableIDName))
                Using form As New xFEC860010
                    form.OperationId = IdOpe
                    form.ShowDialog()
                End Using

            End If
        Catch ex As Exception
            ' A read or conversion error on the ID, or an error from the dialog, is shown as an
            ' informational message and leaves the form open.
            MessageBox.Show(ex.Message, "Detalle", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

End Class
