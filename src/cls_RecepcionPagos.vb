Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation

''' <summary>
''' The host assigns ProgramMessageBarStaticItem and SplashScreenManager1 after construction. The
''' status item may stay Nothing, but most Generar methods call the splash manager without checking
''' it. Apart from these two properties and dtFactAux, an instance keeps no data between calls;
''' everything else lives in locals of each method.
''' </summary>
Public Class CLS_RecepcionPagos
    ''' <summary>
    ''' Shared business object used once the dialog is accepted: CreateOperacionPago,
    ''' CreateCfdWithLorvavexLibrary2, ConvertPagotoCFDPago, the GenerarPolizaPago variants, Save,
    ''' UpdatePagoGen, ActualizarPagos and EnvioCorreoPago all go through it. Lookups of earlier
    ''' related documents and complements use separate local instances created inside each method.
    ''' </summary>
    Private _RecepcionPagosBAL As Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL()
    ''' <summary>
    ''' Invoice table for GenerarPago's posting with GenerarPolizaPago. createTableAuxPago replaces
    ''' it and AddFactAux appends one row per invoice, so it only ever holds the invoices of the
    ''' latest GenerarPago call. It stays Nothing until createTableAuxPago has run once.
    ''' </summary>
    Private dtFactAux As DataTable
    Private _ProgramMessageBarStaticItem As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Optional status bar item set by the host; SetProgramMessage does nothing while it is
    ''' Nothing.
    ''' </summary>
    Public Property ProgramMessageBarStaticItem() As DevExpress.XtraBars.BarStaticItem
        Get
            Return _ProgramMessageBarStaticItem
        End Get
        Set(value As DevExpress.XtraBars.BarStaticItem)
            _ProgramMessageBarStaticItem = value
        End Set
    End Property
    Private _SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Wait-form manager used by the Generar methods. GenerarPago and GenerarPagoGSM_copiaFrm touch
    ''' it only when OmitirSplash is False. GenerarPago_Aldevia, GenerarPagoOASIS,
    ''' GenerarPagoHotelGenerico and GenerarPagoMulti use it unconditionally, so it must be assigned
    ''' before they run. The two Timbrar methods never use it.
    ''' </summary>
    Public Property SplashScreenManager1() As DevExpress.XtraSplashScreen.SplashScreenManager
        Get
            Return _SplashScreenManager1
        End Get
        Set(value As DevExpress.XtraSplashScreen.SplashScreenManager)
            _SplashScreenManager1 = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the voucher of the existing payment IDP for the given invoices. It shows
    ''' xFEC1120010 with the bank account and paid-amount column locked. On OK it creates a voucher
    ''' that reuses the folio number and operation id of the voucher already linked to IDP. It
    ''' returns True only after that voucher is saved and linked. A cancelled dialog lets execution
    ''' fall off the end of the function, which yields False, and any exception is shown in a
    ''' message box and also yields False.
    ''' </summary>
    Public Function TimbrarPago(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, ByVal IDP As Integer) As Boolean
        Try
            ' gGeneralConfig is a shared global loaded once on first use. Every payment method in
            ' the class repeats this guard, so whichever one runs first loads it and the others
            ' reuse it.
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            ' Both values are set to zero only once, before the invoice loop, not per invoice. An
            ' invoice with no matching stored document therefore keeps the instalment number and
            ' paid amount found for an earlier invoice in the list.
            Dim NumParcialidad As Integer
            Dim ImpPagadoDoc As Double

            ' The Using block disposes the dialog on every exit from it, including the Return
            ' inside and any exception that jumps to the Catch.
            Using frmPagos As New xFEC1120010

                ' Autorización a Pago por Cuenta de Terceros
                frmPagos.txtAut1.Visible = True
                frmPagos.txtTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                frmPagos.reuTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                NumParcialidad = 0
                ImpPagadoDoc = 0

                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                ' An empty list goes to the Else branch and throws, so the user sees the "no
                ' invoices" message and the function yields False.
                If OperacionList.Count > 0 Then
                    ' A single Nothing element rejects the whole list before any element's
                    ' properties are read.
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        ' The first invoice fixes the receptor RFC and client id for the whole
                        ' payment, and each invoice, the first included, is compared against this
                        ' RFC below. The first invoice's Receptor is read here before the
                        ' per-invoice null check, so a first invoice without a receptor fails with
                        ' an exception that lands in the Catch.
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                        Dim ClienteId As Integer = OperacionList(0).IDCliente
                        ' The currency catalogue is handed to the form before the loop asks
                        ' frmPagos.Decimales for each invoice's decimal places.
                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado()
                            Dim Documentos As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim ImpPagado As Double = 0

                            ' Earlier related documents stored for this invoice's UUID. A Nothing
                            ' result is skipped, which leaves NumParcialidad and ImpPagadoDoc as
                            ' they were.
                            Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            If Documentos IsNot Nothing Then
                                For Each doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos
                                    ' Only documents whose IdDocumento equals the UUID count, and
                                    ' each later match overwrites the earlier one, so the last
                                    ' match in the returned order wins. A blank NumParcialidad
                                    ' becomes 0, which the instalment assignment further down
                                    ' turns into 1.
                                    If doc.IdDocumento = o.UUID Then
                                        NumParcialidad = If(String.IsNullOrWhiteSpace(doc.NumParcialidad), 0, doc.NumParcialidad)
                                        ImpPagadoDoc = doc.ImpPagado
                                    End If
                                Next
                            End If

                            ' Three checks run in order: the document must be an invoice
                            ' (TypeCFD.Facturas), its receptor RFC must equal the first invoice's,
                            ' and it must already be posted (non-empty cxcFolioPoliza). A failure
                            ' throws before the dialog opens, so nothing has been created or saved
                            ' yet.
                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            ' ClienteId 0 means the first invoice carries no client id, so the
                            ' client is found by RFC alone; otherwise RFC and id are both passed
                            ' to GetClient.
                            If ClienteId = 0 Then
                                Cliente = sClient.GetClient(RfcCliente)
                            Else
                                Cliente = sClient.GetClient(RfcCliente, ClienteId)
                            End If
                            ' The client's ledger account key is required because the balance
                            ' query just below is keyed on it.
                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If

                            ' Reads the invoice's outstanding balance from the ledger of the
                            ' invoice's own BookId, by client account and folio number. The value
                            ' feeds ImpSaldoAnt below, where zero means the invoice total is used
                            ' instead.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            ' The match ignores case, so "mn" or "Mn" also become "MXN". In this
                            ' method an empty Moneda is left as it is.
                            If String.Compare(o.Moneda, "MN", True) = 0 Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            ' The default of 2 is replaced at once by the form's decimal count for
                            ' the invoice currency, and every rounding below uses that count.
                            Decimales = frmPagos.Decimales(o.Moneda)

                            ' Id 0 marks the row as new; the invoice's own Id is not stored in it.
                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            ' The exchange rate is set only when the invoice currency differs from
                            ' the first invoice's, which is also the payment currency. Example:
                            ' payment in MXN and an invoice in USD with Paridad 20 give 20; the
                            ' same currency gives an empty string.
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)
                            DoctoRe.TipoCambioFactura = o.Paridad
                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' Uses the stored instalment number when one was found, otherwise 1.
                            ' Example: a stored NumParcialidad of "2" gives 2, and a blank one
                            ' gives 1.
                            DoctoRe.NumParcialidad = If(NumParcialidad > 0, NumParcialidad, 1)
                            ' The previous balance is the ledger balance when it is non-zero, else
                            ' the invoice total; the next assignment may convert it.
                            DoctoRe.ImpSaldoAnt = If(ImpPagado = 0, o.TotalImporte, ImpPagado)

                            ' For a non-PIP invoice in a currency other than MXN with a positive
                            ' Paridad, the balance is divided by Paridad; otherwise it is only
                            ' rounded. Example: balance 2320, USD, Paridad 20 and 2 decimals give
                            ' 116.00, while the same invoice marked PIP stays 2320.00.
                            DoctoRe.ImpSaldoAnt = Math.Round(If(o.MetodoPago <> "PIP" AndAlso o.Moneda <> "MXN" AndAlso o.Paridad > 0, Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Convert.ToDecimal(DoctoRe.ImpSaldoAnt)), Decimales)

                            ' PIP invoices are shown as fully paid. Others take the stored paid
                            ' amount when it is positive, else "0". Example: ImpSaldoAnt 116.00
                            ' with no stored amount gives ImpPagado 0 and, on the next line,
                            ' ImpSaldoInsoluto 116.00; as PIP it gives 116.00 and 0.00.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", If(ImpPagadoDoc > 0, ImpPagadoDoc, "0"), DoctoRe.ImpSaldoAnt)
                            ' The remaining balance is the previous balance minus the paid amount,
                            ' rounded to the invoice currency's decimals.
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            DoctoReList.Add(DoctoRe)
                        Next

                        ' Loads the computed rows into the dialog's related-documents grid; the
                        ' Pago header fields are filled next.
                        frmPagos.SetDocuments(DoctoReList)

                        ' The header of the new payment gets Id 0 as a new record and values
                        ' copied from the first invoice. All bank, certificate and chain fields
                        ' are cleared for the user to fill in the dialog.
                        frmPagos.Pago.Id = 0
                        ' Custom format with single-letter month and day, so neither is
                        ' zero-padded, followed by a literal T and the 24-hour time.
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        ' IIf evaluates both branches before choosing. MXN gets an empty exchange
                        ' rate and any other currency gets the first invoice's Paridad.
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        ' The bank account comes from the existing payment IDP and is locked. The
                        ' paid-amount column is made read-only, so the amounts computed above
                        ' reach the voucher unchanged.
                        Dim CuentaPago As String = _RecepcionPagosBAL.CuentaPago(IDP)
                        frmPagos.txtNumCtaCheAffBen.Text = CuentaPago.ToString()
                        frmPagos.txtNumCtaCheAffBen.Enabled = False
                        frmPagos.dgvDoctosRelacionados.Columns.ColumnByName("colImpPagado").OptionsColumn.AllowEdit = False

                        frmPagos.txtClienteRazonSocial.Text = OperacionList(0).Receptor.RazonSocial

                        ' Any result other than OK skips the creation steps and ends the function
                        ' without a Return, which yields False.
                        If frmPagos.ShowDialog() = DialogResult.OK Then
                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)

                            PagosList.Add(frmPagos.Pago)

                            Dim UUIDRelacionado As String = frmPagos.UUIDRelacionado
                            ' The payment operation takes the postal code of the first invoice's
                            ' ExpedidoEn, the first invoice's receptor RFC, name, residence and
                            ' NumRegIdTrib, and the UUIDRelacionado chosen in the dialog.
                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, OperacionList(0).Receptor.Rfc, OperacionList(0).Receptor.RazonSocial, OperacionList(0).ResidenciaFiscal, OperacionList(0).NumRegIdTrib, UUIDRelacionado, String.Empty, Nothing, String.Empty)

                            ' Copies the client id onto the operation only when the first invoice
                            ' had one.
                            If ClienteId > 0 Then OperacionPago.IDCliente = ClienteId

                            ' Loads the complement stored for IDP. Through its ComprobanteId and
                            ' ComprobanteBookId it then loads the voucher already issued, so the
                            ' new voucher keeps that voucher's folio number.
                            Dim CFDPago As Facturak.EntityObjects.Complementos.CLS_Pago = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL().GetComplementoByNumDoc(IDP)
                            Dim _BusinessComprobante As Facturak.BusinessLayer.CLS_ComprobanteBAL = New Facturak.BusinessLayer.CLS_ComprobanteBAL()
                            Dim comprobData As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                            Dim Comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()

                            comprobData.Id = CFDPago.ComprobanteId
                            comprobData.ComprobanteBookId = CFDPago.ComprobanteBookId
                            comprobData = _BusinessComprobante.GetComprobante(comprobData)
                            OperacionPago.FolioNumber = comprobData.FolioNumber


                            Dim _OperDAO As New CLS_OperacionDAO()
                            Dim _SerieBAL As New BusinessLayer.CLS_SerieBAL()
                            ' The series of the existing voucher supplies OperationType below.
                            ' Together with the folio it finds the existing operation, whose Id
                            ' the new voucher reuses.
                            Dim Serie As CLS_SerieInfo = _SerieBAL.GetSeriesBySerie(comprobData.FolioSeries)

                            Dim oInfoOper As CLS_OperacionInfo = _OperDAO.GetOperacionBySerieFolioOper(Serie, OperacionPago)
                            OperacionPago.Id = oInfoOper.Id

                            ' Builds the voucher from the operation and from the payment converted
                            ' to the complement structure, with Nothing for addenda and for the
                            ' last argument.
                            Comprobante = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                                       _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)

                            ' The existing series' operation type is set on the voucher before
                            ' CLS_ComprobanteBAL.Save stores it.
                            Comprobante.OperationType = Serie.OperationType
                            _BusinessComprobante.Save(Comprobante, Nothing)

                            ' Actualizar los datos de la factura generada al pago
                            If Comprobante IsNot Nothing Then
                                ' Links payment IDP to the new voucher's id and book and to the
                                ' reused operation id.
                                _RecepcionPagosBAL.UpdatePagoGen(IDP, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If
                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            ' Every failure above, from validation to saving, ends here with the exception text
            ' under a fixed heading. Execution then falls off the end of the function, giving
            ' False.
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Main flow for a new payment. It validates the invoices and computes one related-document row
    ''' each from earlier payments whose vouchers are not cancelled, then shows xFEC1120010. On OK
    ''' it creates the operation and voucher, posts when configured, saves the payment, re-saves the
    ''' operation with the voucher's ids, links them and, if SeEnviaAlGenerar is set, emails the
    ''' receptors. OmitirSplash suppresses every wait-form call. Returns True after the last step;
    ''' cancel or any error reaches Return Nothing, which yields False.
    ''' </summary>
    Public Function GenerarPago(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, Optional ByVal OmitirSplash As Boolean = False, _
                                Optional IDP As Integer = 0, Optional SeEnviaAlGenerar As Boolean = False, Optional ByVal SucursalId As String = "") As Boolean
        ' Set from the dialog after OK and passed to CreateOperacionPago.
        Dim UUIDRelacionado As String = String.Empty
        Try

            ' SetProgramMessage pumps the message loop, so the status bar shows this text while
            ' the configuration loads.
            SetProgramMessage("Preparando para generar...")    ' Expedición en Sucursales 06/07/2015
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            SetProgramMessage("Generando el pago...")

            ' The wait form is shown only when OmitirSplash is False and no wait form is already
            ' visible.
            If Not OmitirSplash Then
                If SplashScreenManager1.IsSplashFormVisible Then
                Else
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Generando el pago...")
            End If

            Using frmPagos As New xFEC1120010

                '   Autorización a Pago por Cuenta de Terceros
                frmPagos.txtAut1.Visible = True
                frmPagos.txtTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                frmPagos.reuTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()
                Dim _SucursalBAL As New BusinessLayer.CLS_SucursalBAL
                ' Running sum, across invoices, of each invoice's previous balance, or of its
                ' total when there is none.
                Dim PagoSaldoInsoluto As Double

                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                        Dim ClienteId As Integer = OperacionList(0).IDCliente

                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        ' DocRelationList receives each row's ImpSaldoAnt for the dialog's
                        ' ImpSaldoAntList. InSoluto receives each receptor Email that is not
                        ' empty, duplicates included, for the optional mailing at the end.
                        Dim DocRelationList As New List(Of String)
                        Dim InSoluto As New List(Of String)

                        ' Recreates dtFactAux empty before the loop, so AddFactAux, called first
                        ' in each iteration, fills it only with this call's invoices.
                        createTableAuxPago()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado()

                            ' Guardar informacions de facruas en una taba auxiliar para utilizarl cuando se elimina en el grid
                            AddFactAux(o)

                            ' The per-invoice values start at zero and change only when earlier
                            ' documents exist for the invoice's UUID.
                            Dim ParcialidadInt As Integer = 0
                            Dim ImpPagado As Double = 0
                            Dim ImpSaldoAnt As Double = 0
                            Dim ImpSaldoAntImporte As Double = 0

                            ' Voucher business object used to check whether the vouchers of
                            ' earlier payments were cancelled.
                            Dim _BusinessComprobante As New Facturak.BusinessLayer.CLS_ComprobanteBAL

                            ' The type, receptor and posting checks throw to the Catch and abandon
                            ' the whole payment. AddFactAux has already stored the invoice by
                            ' then, and its row stays in dtFactAux until the next
                            ' createTableAuxPago.
                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If

                            ' Earlier related documents stored for this invoice's UUID; their
                            ' Count is read directly below.
                            Dim Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            ' Counts earlier documents whose payment has a voucher that is not
                            ' cancelled. Documents without such a payment, or whose voucher is
                            ' cancelled, are ignored.
                            If Documentos.Count > 0 Then
                                Dim facturasPagadas As Integer = 0

                                For Each Doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos
                                    ' The document's OperacionId finds its payment complement. A
                                    ' complement counts only when it exists and both its
                                    ' ComprobanteId and ComprobanteBookId are positive.
                                    Dim pago As Facturak.EntityObjects.Complementos.CLS_Pago = _Complemento_RecepcionPagosBAL.GetComplementoByNumDoc(Doc.OperacionId)

                                    If pago IsNot Nothing AndAlso _
                                        pago.ComprobanteId > 0 AndAlso pago.ComprobanteBookId > 0 Then

                                        Dim Comprobante As CLS_ComprobanteInfo = _BusinessComprobante.GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)

                                        If Not Comprobante.IsCancelled Then
                                            facturasPagadas += 1
                                        End If
                                    End If
                                Next

                                ' The next instalment is the number of live earlier payments plus
                                ' one. Example: three earlier documents, one with a cancelled
                                ' voucher, give ParcialidadInt 3; if all three were cancelled it
                                ' is 1.
                                ParcialidadInt = facturasPagadas + 1
                                Dim Ultimo As Integer = Documentos.Count
                                ' The previous balance is the remaining balance of the last
                                ' document, in the order GetDocumentsByUUID returns them.
                                ImpSaldoAnt = Documentos(Ultimo - 1).ImpSaldoInsoluto

                                ' Takes the smaller of the last document's paid amount and
                                ' remaining balance when they differ. Example: paid 500 and
                                ' remaining 300 give 300; paid 200 and remaining 300 give 200.
                                ImpSaldoAntImporte = If(Documentos(Ultimo - 1).ImpPagado <> Documentos(Ultimo - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Ultimo - 1).ImpPagado) > CDbl(Documentos(Ultimo - 1).ImpSaldoInsoluto), Documentos(Ultimo - 1).ImpSaldoInsoluto, Documentos(Ultimo - 1).ImpPagado)

                            End If


                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            ' The client is looked up by RFC alone when there is no client id,
                            ' otherwise by RFC and id. Either way it must come back with an
                            ' account key.
                            If ClienteId = 0 Then
                                Cliente = sClient.GetClient(RfcCliente)
                            Else
                                Cliente = sClient.GetClient(RfcCliente, ClienteId)
                            End If

                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If


                            ' This balance query passes the folio series as well as the folio
                            ' number; the other methods in the class pass only the folio number.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioSerie, o.FolioNumber))

                            ' Example: an invoice with an earlier remaining balance of 300 adds
                            ' 300, and one with no history and total 1160 adds 1160.
                            PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                            ' Both "MN" in any case and an empty currency become "MXN" before the
                            ' decimals lookup.
                            If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)

                            DoctoRe.TipoCambioFactura = o.Paridad

                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' With no live earlier payment, a non-PIP invoice gets "1" and a PIP
                            ' invoice an empty string; otherwise the computed instalment is stored
                            ' as text.
                            DoctoRe.NumParcialidad = If(ParcialidadInt = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), ParcialidadInt.ToString())
                            ' A previous balance of exactly 0, whether from no history or from a
                            ' fully paid last document, falls back to the invoice total.
                            DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)

                            ' The comparison ignores case. Any currency other than MXN with a
                            ' positive Paridad is divided by it; MXN, or a Paridad of zero, is
                            ' only rounded. Example: 2320 with Paridad 20 and 2 decimals gives
                            ' 116.00.
                            If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then
                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                            Else
                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                            End If

                            ' Non-PIP rows start unpaid, for the user to enter the amount in the
                            ' dialog; PIP rows are shown as fully paid.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)
                            ' Example: ImpSaldoAnt 116.00 on an unpaid row leaves 116.00
                            ' remaining; a PIP row leaves 0.00.
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            DoctoReList.Add(DoctoRe)

                            ' Only a non-empty previous balance is added, so DocRelationList can
                            ' hold fewer entries than DoctoReList.
                            If Not String.IsNullOrEmpty(DoctoRe.ImpSaldoAnt) Then
                                DocRelationList.Add(DoctoRe.ImpSaldoAnt)
                            End If

                            ' Empty addresses are skipped here; the remaining ones are validated
                            ' only at mailing time.
                            If Not String.IsNullOrEmpty(o.Receptor.Email) Then
                                InSoluto.Add(o.Receptor.Email)
                            End If
                        Next

                        ' The form receives the original invoice list as well as the computed
                        ' rows.
                        frmPagos.OperacionListPropina = OperacionList
                        frmPagos.SetDocuments(DoctoReList)
                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        frmPagos.txtClienteRazonSocial.Text = OperacionList(0).Receptor.RazonSocial

                        ' The dialog's branch postal code and name start from the first invoice's
                        ' ExpedidoEn. After OK, the operation uses the branch the dialog returns
                        ' in S_SucursalInfo.
                        frmPagos.CodigoPostalSucursal = OperacionList(0).ExpedidoEn.CodigoPostal
                        frmPagos.NombreSucursal = OperacionList(0).ExpedidoEn.Nombre

                        ' IsDBNull returns False for the loaded configuration object, so the
                        ' configured CuentaPagoDefault prefills the account box.
                        frmPagos.txtNumCtaCheAffBen.Text = If(Not IsDBNull(gGeneralConfig), gGeneralConfig.CuentaPagoDefault, String.Empty)
                        frmPagos.ImpSaldoAntList = DocRelationList

                        ' The wait form is closed before the modal dialog opens and shown again
                        ' after OK.
                        If Not OmitirSplash Then
                            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                        End If


                        ' Cancel skips everything below and reaches Return Nothing, which yields
                        ' False.
                        If frmPagos.ShowDialog() = DialogResult.OK Then

                            If Not OmitirSplash Then
                                If SplashScreenManager1.IsSplashFormVisible Then
                                Else
                                    SplashScreenManager1.ShowWaitForm()
                                End If


                            End If

                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)

                            PagosList.Add(frmPagos.Pago)

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Generando Pagos")
                            End If

                            ' Add 11112014
                            If String.IsNullOrEmpty(OperacionList(0).ResidenciaFiscal) Then
                                ' Only the first invoice gets the values from the dialog, because
                                ' CreateOperacionPago reads residence and NumRegIdTrib from
                                ' OperacionList(0) only.
                                OperacionList(0).ResidenciaFiscal = frmPagos.txtReceptorResidenciaFiscal.EditValue
                            End If


                            If String.IsNullOrEmpty(OperacionList(0).NumRegIdTrib) Then
                                OperacionList(0).NumRegIdTrib = frmPagos.txtReceptorNumRegIdTrib.EditValue
                            End If

                            Dim _Sucursal As New CLS_SurcursalInfo

                            ' Se hace modificaciones para soportar la expedición en sucursales
                            _Sucursal = frmPagos.S_SucursalInfo
                            UUIDRelacionado = frmPagos.UUIDRelacionado
                            ' The postal code here is that of the branch selected in the dialog,
                            ' not the first invoice's ExpedidoEn as in the other methods.
                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(_Sucursal.CodigoPostal, _
                                                                                   OperacionList(0).Receptor.Rfc, _
                                                                                   OperacionList(0).Receptor.RazonSocial, _
                                                                                   OperacionList(0).ResidenciaFiscal, _
                                                                                   OperacionList(0).NumRegIdTrib,
                                                                                   UUIDRelacionado,
                                                                                   String.Empty,
                                                                                   Nothing,
                                                                                   String.Empty)

                            ' Copies the client id onto the operation only when the first invoice
                            ' carried one.
                            If ClienteId > 0 Then OperacionPago.IDCliente = ClienteId

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Creando Cfdi de Pago")
                            End If
                            ' Add 11112014
                            Dim Comprobante As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                                                                  _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)


                            ' With CxCContabilizaAutomatica, mode 0 posts with GenerarPolizaPago
                            ' and the invoice table dtFactAux, and mode 2 posts with
                            ' GenerarPolizaPago_DorlaTix. Any other mode posts nothing from here.
                            If gGeneralConfig.CxCContabilizaAutomatica Then
                                ' Mode 0 passes the client id and dtFactAux, the invoice table
                                ' built during the loop, to GenerarPolizaPago.
                                If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                    If Not OmitirSplash Then
                                        SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                    End If

                                    ' The returned posting folio is stored on OperacionPago before
                                    ' operBox.Save, so the saved operation carries it.
                                    OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago(frmPagos.Pago, False, ClienteId, dtFactAux)
                                ElseIf gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                    If Not OmitirSplash Then
                                        SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                    End If
                                    OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago_DorlaTix(frmPagos.Pago, False, ClienteId)
                                End If

                            ElseIf go() Then
                                If Not OmitirSplash Then
                                    SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                End If

                                OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago(frmPagos.Pago, False, ClienteId, dtFactAux)
                            End If

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Guardando Pagos")
                            End If

                            ' At this point OperacionPago.Id is still the value
                            ' CreateOperacionPago set; it is replaced by the voucher's operation
                            ' id a few lines below.
                            frmPagos.Pago.OperacionId = OperacionPago.Id
                            ' Save returns the new payment id, which UpdatePagoGen and
                            ' EnvioCorreoPago use below.
                            PagosList(0).Id = _RecepcionPagosBAL.Save(PagosList)

                            Dim operBox As New CLS_OperacionBAL

                            ' The operation id and book come from the voucher, so this must follow
                            ' CreateCfdWithLorvavexLibrary2. The operation is then saved with the
                            ' posting folio set above.
                            OperacionPago.Id = Comprobante.OperationId
                            OperacionPago.BookId = Comprobante.OperationBookId
                            operBox.Save(OperacionPago)

                            ' Actualizar los datos de la factura generada al pago
                            If Comprobante IsNot Nothing Then
                                ' Links the saved payment to the voucher's id and book and to the
                                ' operation id.
                                _RecepcionPagosBAL.UpdatePagoGen(PagosList(0).Id, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If

                            ' Mailing happens only after the payment, the operation and their link
                            ' are stored.
                            If SeEnviaAlGenerar Then
                                Dim Email As String = String.Empty
                                For Each item In InSoluto
                                    ' Each address is trimmed and kept only if it is valid; valid
                                    ' ones are joined with commas and no spaces. Example: entries
                                    ' " A ", "bad" and "B", with A and B valid, give "A,B".
                                    If PROCNASA.BusinessLayer.CLS_Email.IsValidEmailAddress(item.Trim()) Then
                                        Email += IIf(String.IsNullOrEmpty(Email), item.Trim(), String.Format(",{0}", item.Trim()))
                                    End If
                                Next

                                ' With no valid address no mail is sent, and the method still
                                ' returns True.
                                If Not String.IsNullOrEmpty(Email) Then
                                    _RecepcionPagosBAL.EnvioCorreoPago(PagosList(0).Id, Email, False, False, False, String.Empty, String.Empty)
                                End If
                            End If

                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            ' Any error shows its text in an information box, and execution continues to Return
            ' Nothing.
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Return Nothing in a Boolean function yields False. It is reached on cancel and on error.
        Return Nothing
    End Function

    ''' <summary>
    ''' A variant that counts every earlier document as an instalment and looks the client up by RFC
    ''' only. It always posts with GenerarPolizaPago_Aldevia and never reads OmitirSplash, so
    ''' SplashScreenManager1 must be set.
    ''' </summary>
    Public Function GenerarPago_Aldevia(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, Optional ByVal OmitirSplash As Boolean = False, _
                                Optional IDP As Integer = 0) As Boolean
        ' Returns True after posting, saving and linking; a cancelled dialog or any error reaches
        ' Return Nothing, which yields False. It neither copies IDCliente onto the operation nor
        ' fills missing residence data from the dialog.
        Try
            SetProgramMessage("Preparando para generar...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If


            SetProgramMessage("Generando el pago...")
            ' Shows the wait form unless one is already visible. No OmitirSplash check guards this
            ' or any later splash call.
            If SplashScreenManager1.IsSplashFormVisible Then
            Else
                SplashScreenManager1.ShowWaitForm()
            End If
            SplashScreenManager1.SetWaitFormDescription("Generando el pago...")


            Using frmPagos As New xFEC1120010
                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        ' Running sum of the previous balance, or the total when there is none,
                        ' one per invoice.
                        Dim PagoSaldoInsoluto As Double = 0
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc

                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado
                            Dim Documentos As List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim Parcialidad As Integer = 0
                            Dim ImpPagado As Double = 0
                            Dim ImpSaldoAnt As Double = 0
                            Dim ImpSaldoAntImporte As Double = 0

                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If


                            ' Earlier related documents stored for the invoice's UUID; their Count
                            ' is read directly.
                            Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            If Documentos.Count > 0 Then
                                ' Example: three earlier documents, one of them with a cancelled
                                ' voucher, still give Parcialidad 4, since voucher state is not
                                ' checked here.
                                Parcialidad = Documentos.Count + 1
                                ' The previous balance is the remaining balance of the last
                                ' document in the returned order.
                                ImpSaldoAnt = Documentos(Documentos.Count - 1).ImpSaldoInsoluto

                                ' Takes the smaller of the last document's paid amount and
                                ' remaining balance when they differ. Example: paid 500 and
                                ' remaining 300 give 300.
                                ImpSaldoAntImporte = If(Documentos(Documentos.Count - 1).ImpPagado <> Documentos(Documentos.Count - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Documentos.Count - 1).ImpPagado) > CDbl(Documentos(Documentos.Count - 1).ImpSaldoInsoluto), Documentos(Documentos.Count - 1).ImpSaldoInsoluto, _
                                Documentos(Documentos.Count - 1).ImpPagado)
                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            Cliente = sClient.GetClient(RfcCliente)
                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If

                            ' Ledger balance by client account and folio number only.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                            ' Both "MN" in any case and an empty currency become "MXN".
                            If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)
                            DoctoRe.TipoCambioFactura = o.Paridad
                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' A non-PIP invoice without history gets "1", a PIP invoice without
                            ' history an empty string; otherwise the count plus one is stored as
                            ' text.
                            DoctoRe.NumParcialidad = If(Parcialidad = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), Parcialidad.ToString())
                            ' This first value is the previous balance, or the total when there is
                            ' none, rounded. The next line overwrites it.
                            DoctoRe.ImpSaldoAnt = Math.Round(If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt), Decimales)
                            ' The final value comes from this line. A non-PIP invoice in a
                            ' currency other than MXN with a positive Paridad gets the previous
                            ' balance or total divided by Paridad; any other invoice gets its
                            ' TotalImporte rounded. Example: a USD total of 2320, Paridad 20 and
                            ' no history give 116.00.
                            DoctoRe.ImpSaldoAnt = Math.Round(If(o.MetodoPago <> "PIP" AndAlso o.Moneda <> "MXN" AndAlso o.Paridad > 0, Convert.ToDecimal(If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)) / o.Paridad, Convert.ToDecimal(o.TotalImporte)), Decimales)
                            ' Non-PIP rows start unpaid and PIP rows are shown as fully paid.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)
                            ' Example: ImpSaldoAnt 116.00 on an unpaid row leaves 116.00
                            ' remaining.
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)
                            ImpSaldoAnt = DoctoRe.ImpSaldoAnt

                            DoctoReList.Add(DoctoRe)
                        Next

                        ' Loads the rows into the dialog grid before the header fields are set.
                        frmPagos.SetDocuments(DoctoReList)

                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente


                        frmPagos.txtClienteRazonSocial.Text = OperacionList(0).Receptor.RazonSocial

                        ' Closes the wait form before the modal dialog and shows it again after
                        ' OK.
                        If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                        If frmPagos.ShowDialog() = DialogResult.OK Then

                            If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()

                            SplashScreenManager1.SetWaitFormDescription("Generando Pagos")
                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)

                            PagosList.Add(frmPagos.Pago)

                            SplashScreenManager1.SetWaitFormDescription("Generando Pagos")
                            ' No related UUID is passed here, so the operation carries none.
                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, _
                                                                                   OperacionList(0).Receptor.Rfc, _
                                                                                   OperacionList(0).Receptor.RazonSocial, _
                                                                                   OperacionList(0).ResidenciaFiscal, _
                                                                                   OperacionList(0).NumRegIdTrib, _
                                                                                   String.Empty, _
                                                                                   String.Empty, _
                                                                                   Nothing, _
                                                                                   String.Empty)

                            SplashScreenManager1.SetWaitFormDescription("Creando Cfdi de Pago")
                            ' The voucher is built from the payment converted to the complement
                            ' structure, without addenda.
                            Dim Comprobante As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                   _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)


                            SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                            ' Posts with GenerarPolizaPago_Aldevia without a client id. The
                            ' returned folio is kept on the operation, which is saved below.
                            OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago_Aldevia(frmPagos.Pago, False)


                            SplashScreenManager1.SetWaitFormDescription("Guardando Pagos")
                            ' OperacionPago.Id is still the value from CreateOperacionPago here;
                            ' it changes to the voucher's operation id a few lines below.
                            frmPagos.Pago.OperacionId = OperacionPago.Id

                            ' Save returns the new payment id used by UpdatePagoGen.
                            PagosList(0).Id = _RecepcionPagosBAL.Save(PagosList)

                            SplashScreenManager1.SetWaitFormDescription("Timbrando Pagos")

                            Dim operBox As New CLS_OperacionBAL

                            ' The operation id and book come from the voucher, so this must follow
                            ' voucher creation.
                            OperacionPago.Id = Comprobante.OperationId
                            OperacionPago.BookId = Comprobante.OperationBookId
                            operBox.Save(OperacionPago)

                            If Comprobante IsNot Nothing Then
                                ' Links the saved payment to the voucher and the operation.
                                _RecepcionPagosBAL.UpdatePagoGen(PagosList(0).Id, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If

                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            ' Errors show a plain message box with no caption or icon.
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message))
        End Try

        ' Return Nothing in a Boolean function yields False, on cancel and on error.
        Return Nothing
    End Function

    ''' <summary>
    ''' Variant on the xFEC1120010gsm form. Its client check, balance query and currency conversion
    ''' depend on idCxCProcesoDeContabilizacion: mode 0 uses the client from Client.GetClient and
    ''' converts by Paridad, mode 2 uses the client from the DorlaTix business object and does not
    ''' convert. It sets no client id, no related UUID and no branch from the dialog, and sends no
    ''' mail. Returns True after saving and linking; cancel or error gives False.
    ''' </summary>
    Public Function GenerarPagoGSM_copiaFrm(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, Optional ByVal OmitirSplash As Boolean = False, _
                                Optional IDP As Integer = 0) As Boolean
        Try
            SetProgramMessage("Preparando para generar...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            SetProgramMessage("Generando el pago...")

            If Not OmitirSplash Then
                If SplashScreenManager1.IsSplashFormVisible Then
                Else
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Generando el pago...")
            End If

            ' The gsm form takes the same inputs as xFEC1120010, but shows the receptor name in
            ' cltozClientes.
            Using frmPagos As New xFEC1120010gsm
                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        Dim PagoSaldoInsoluto As Double = 0
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc

                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado
                            Dim Documentos As List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim Parcialidad As Integer = 0
                            Dim ImpPagado As Double = 0
                            Dim ImpSaldoAnt As Double = 0
                            Dim ImpSaldoAntImporte As Double = 0

                            ' Voucher business object used to check whether the vouchers of
                            ' earlier payments were cancelled.
                            Dim _BusinessComprobante As New Facturak.BusinessLayer.CLS_ComprobanteBAL


                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If


                            ' Earlier related documents stored for the invoice's UUID; their Count
                            ' is read directly.
                            Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            ' Counts earlier documents whose payment has a voucher with positive
                            ' ids that is not cancelled.
                            If Documentos.Count > 0 Then
                                Dim facturasPagadas As Integer = 0

                                For Each doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos

                                    Dim invInfo As New CLS_ComprobanteInfo
                                    Dim pago As New Facturak.EntityObjects.Complementos.CLS_Pago
                                    pago = _Complemento_RecepcionPagosBAL.GetComplementoByNumDoc(doc.OperacionId)

                                    If pago IsNot Nothing AndAlso _
                                        pago.ComprobanteId > 0 AndAlso pago.ComprobanteBookId > 0 Then

                                        Dim Comprobante As CLS_ComprobanteInfo = _BusinessComprobante.GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)

                                        If Not Comprobante.IsCancelled Then
                                            facturasPagadas += 1
                                        End If
                                    End If
                                Next

                                ' Example: two earlier documents with live vouchers give
                                ' Parcialidad 3.
                                Parcialidad = facturasPagadas + 1
                                Dim Ultimo As Integer = Documentos.Count
                                ImpSaldoAnt = Documentos(Ultimo - 1).ImpSaldoInsoluto

                                ' Takes the smaller of the last document's paid amount and
                                ' remaining balance when they differ. Example: paid 500 and
                                ' remaining 300 give 300.
                                ImpSaldoAntImporte = If(Documentos(Ultimo - 1).ImpPagado <> Documentos(Ultimo - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Ultimo - 1).ImpPagado) > CDbl(Documentos(Ultimo - 1).ImpSaldoInsoluto), Documentos(Ultimo - 1).ImpSaldoInsoluto, _
                                Documentos(Ultimo - 1).ImpPagado)

                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As eBook.EntityObjects.DefaultBooks.CLS_ClientInfo


                            ' The client is looked up by RFC only. In mode 0 it must have an
                            ' account key; in mode 2 it is replaced below.
                            Cliente = sClient.GetClient(RfcCliente)
                            ' One ledger query object per invoice, bound to the invoice's book,
                            ' serves both posting modes.
                            Dim book As New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}

                            ' Mode 0 requires the client's account key and reads the balance with
                            ' it.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                    Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                                End If

                                ImpPagado = Convert.ToDouble(book.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            End If

                            ' Mode 2 looks the client up again through DorlaTix, by RFC and by the
                            ' first invoice's trade name. MXN invoices then use the client's
                            ' account key, USD invoices the account returned for foreign currency,
                            ' and any other currency reads no balance.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                Cliente = Nothing
                                Dim _DorlaTix As New BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                                Cliente = _DorlaTix.GetClient(RfcCliente, OperacionList(0).Receptor.NombreComercial)

                                ' These currency tests run before "MN" is normalized to "MXN"
                                ' further down, so an invoice stored as "MN" gets no balance in
                                ' mode 2.
                                If o.Moneda = "MXN" Then
                                    ImpPagado = Convert.ToDouble(book.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))
                                End If

                                If o.Moneda = "USD" Then
                                    Dim CtaMonedaNacional As String = _DorlaTix.ObtenClienteCveCtaContableMonedaExtranjera(Cliente.RFC, Cliente.NombreComercial)
                                    ImpPagado = Convert.ToDouble(book.GetSaldoFactura(CtaMonedaNacional, o.FolioNumber))

                                End If
                            End If
                            ' Running sum of the previous balance, or the total when there is
                            ' none.
                            PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                            ' Both "MN" in any case and an empty currency become "MXN".
                            If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id


                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie    'Serie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)
                            DoctoRe.TipoCambioFactura = o.Paridad
                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' A non-PIP invoice without a live earlier payment gets "1", a PIP
                            ' invoice an empty string; otherwise the computed instalment is used.
                            DoctoRe.NumParcialidad = If(Parcialidad = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), Parcialidad.ToString())

                            ' The previous balance falls back to the invoice total when it is
                            ' exactly 0.
                            DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)

                            ' Mode 0 converts foreign-currency balances by Paridad. Example: 2320
                            ' USD with Paridad 20 gives 116.00.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then
                                    DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                                Else
                                    DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                End If
                            End If

                            ' Mode 2 only rounds, and both branches of the currency test do the
                            ' same, so 2320 USD stays 2320.00. In mode 1 neither block runs and
                            ' the balance is not rounded.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then

                                If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then
                                    DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                Else
                                    DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                End If
                            End If

                            ' Non-PIP rows start unpaid and PIP rows are shown as fully paid.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)

                            ' Example: ImpSaldoAnt 116.00 on an unpaid row leaves 116.00
                            ' remaining.
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            DoctoReList.Add(DoctoRe)
                        Next

                        ' The form receives the original invoice list as well as the computed
                        ' rows.
                        frmPagos.OperacionListPropina = OperacionList
                        frmPagos.SetDocuments(DoctoReList)
                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        ' The receptor's business name goes to the gsm form's cltozClientes
                        ' control.
                        frmPagos.cltozClientes.Text = OperacionList(0).Receptor.RazonSocial

                        ' IsDBNull returns False for the loaded configuration, so
                        ' CuentaPagoDefault prefills the account box.
                        frmPagos.txtNumCtaCheAffBen.Text = If(Not IsDBNull(gGeneralConfig), gGeneralConfig.CuentaPagoDefault, String.Empty)

                        ' The wait form is closed before the modal dialog opens, unless splash
                        ' calls are suppressed.
                        If Not OmitirSplash Then
                            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                        End If

                        ' Cancel skips everything below and reaches Return Nothing, which yields
                        ' False.
                        If frmPagos.ShowDialog() = DialogResult.OK Then

                            If Not OmitirSplash Then
                                If SplashScreenManager1.IsSplashFormVisible Then
                                Else
                                    SplashScreenManager1.ShowWaitForm()
                                End If
                            End If

                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)

                            PagosList.Add(frmPagos.Pago)

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Generando Pagos")
                            End If

                            ' Add 11112014
                            If String.IsNullOrEmpty(OperacionList(0).ResidenciaFiscal) Then
                                ' Only the first invoice is filled, because CreateOperacionPago
                                ' reads these values from OperacionList(0) only.
                                OperacionList(0).ResidenciaFiscal = frmPagos.txtReceptorResidenciaFiscal.EditValue
                            End If


                            If String.IsNullOrEmpty(OperacionList(0).NumRegIdTrib) Then
                                OperacionList(0).NumRegIdTrib = frmPagos.txtReceptorNumRegIdTrib.EditValue
                            End If

                            ' The operation comes from the first invoice's ExpedidoEn and receptor
                            ' data, without a related UUID or a client id.
                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, _
                                                                                      OperacionList(0).Receptor.Rfc, _
                                                                                      OperacionList(0).Receptor.RazonSocial, _
                                                                                      OperacionList(0).ResidenciaFiscal, _
                                                                                      OperacionList(0).NumRegIdTrib, _
                                                                                      String.Empty, _
                                                                                      String.Empty, _
                                                                                      Nothing, _
                                                                                      String.Empty)

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Creando Cfdi de Pago")
                            End If
                            Dim Comprobante As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                   _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)


                            ' Mode 0 posts with GenerarPolizaPago, passing client 0 and no invoice
                            ' table. Mode 2 posts with GenerarPolizaPago_DorlaTix and client 0.
                            ' Mode 1 posts nothing.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then

                                If Not OmitirSplash Then
                                    SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                End If

                                OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago(frmPagos.Pago, False, 0, Nothing)
                            Else
                                Select Case gGeneralConfig.idCxCProcesoDeContabilizacion
                                    Case 1

                                    Case 2
                                        If Not OmitirSplash Then
                                            SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                        End If
                                        OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago_DorlaTix(frmPagos.Pago, False, 0)

                                End Select

                            End If


                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Guardando Pagos")
                            End If

                            ' OperacionPago.Id is still the value from CreateOperacionPago here;
                            ' it is replaced after the payment is saved.
                            frmPagos.Pago.OperacionId = OperacionPago.Id

                            ' Save returns the new payment id used by UpdatePagoGen.
                            PagosList(0).Id = _RecepcionPagosBAL.Save(PagosList)

                            If Not OmitirSplash Then
                                SplashScreenManager1.SetWaitFormDescription("Timbrando Pagos")
                            End If

                            Dim operBox As New CLS_OperacionBAL

                            ' The voucher's operation id and book replace the operation's before
                            ' it is saved, so this must follow voucher creation.
                            OperacionPago.Id = Comprobante.OperationId
                            OperacionPago.BookId = Comprobante.OperationBookId
                            operBox.Save(OperacionPago)


                            If Comprobante IsNot Nothing Then
                                ' Links the saved payment to the voucher's id and book and to the
                                ' operation id.
                                _RecepcionPagosBAL.UpdatePagoGen(PagosList(0).Id, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If

                            ' True is returned only after the whole sequence has run without an
                            ' exception.
                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Return Nothing in a Boolean function yields False, on cancel and on error.
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the caption and calls DoEvents, so the bar repaints while the calling method keeps
    ''' working on the UI thread. "Is Nothing = False" compares the result of Is with False, so the
    ''' body runs only when the item has been set.
    ''' </summary>
    Public Sub SetProgramMessage(Message As String)
        If ProgramMessageBarStaticItem Is Nothing = False Then
            Me.ProgramMessageBarStaticItem.Caption = Message
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Opens the account help on the control passed as sender. It lists accounts from the level-8
    ''' help query of the current book and takes values from column COLUMNA2. It throws when no
    ''' ledger connection string can be found.
    ''' </summary>
    Public Sub AyudaCuentasPago(ByVal sender As Object)
        ' The connection string is looked up once and cached in the global gSinfConnectionString
        ' for later calls.
        If String.IsNullOrEmpty(gSinfConnectionString) Then
            gSinfConnectionString = GetSinfConnectionString()
        End If
        ' If the string is still empty after the lookup, no ledger database is configured, and the
        ' help cannot run.
        If String.IsNullOrEmpty(gSinfConnectionString) Then
            Throw New Exception("No hay cadena de conexión con la base de datos de ContaMinetra. Debe tener el contabilizador instalado.")
        End If

        Dim sHelp As New eBook.BusinessLayer.CLS_HELP

        sHelp.ConnectionString = gSinfConnectionString

        Dim sDBCuentaContable As New eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL With {.ConnectionString = gSinfConnectionString}

        ' The level-8 account query for the book named by Book_Name becomes the help definition.
        Dim oHelpInfo As eBook.EntityObjects.CLS_TabEstInfo = sHelp.GetHelp(sDBCuentaContable.GetHelp_CuentaNivel8(sDBCuentaContable.Book_Name))

        ' The help is bound to sender with column COLUMNA2 and the fixed arguments False and 0.
        Dim sHELP1 As New LORVAVEX.MINETRA.WinForms.eBook.CLS_PERFORMHELP(sender, oHelpInfo, False, "COLUMNA2", 0)

        sHELP1.PerformHelp()
    End Sub

    ''' <summary>
    ''' Runs the same account query as AyudaCuentasPago but returns the rows as a DataTable instead
    ''' of opening help. It throws under the same missing-connection condition.
    ''' </summary>
    Public Function GetCuentasBanco() As DataTable
        If String.IsNullOrEmpty(gSinfConnectionString) Then
            gSinfConnectionString = GetSinfConnectionString()
        End If
        If String.IsNullOrEmpty(gSinfConnectionString) Then
            Throw New Exception("No hay cadena de conexión con la base de datos de ContaMinetra. Debe tener el contabilizador instalado.")
        End If

        Dim sHelp As New eBook.BusinessLayer.CLS_HELP With {.ConnectionString = gSinfConnectionString}

        Dim sDBCuentaContable As New eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL With {.ConnectionString = gSinfConnectionString}

        Dim oHelpInfo As eBook.EntityObjects.CLS_TabEstInfo = sHelp.GetHelp(sDBCuentaContable.GetHelp_CuentaNivel8(sDBCuentaContable.Book_Name))

        ' Table built from the help definition, with values from column COLUMNA2.
        Return sHelp.GetHelpTable(oHelpInfo, "COLUMNA2")

    End Function

    ''' <summary>
    ''' Payment flow for the xFEC1120110 form that also carries tip amounts per related document. It
    ''' saves the operation once before the addenda lookup and voucher creation, and again
    ''' afterwards with the voucher's ids. Returns True after linking; cancel or error gives False.
    ''' </summary>
    Public Function GenerarPagoOASIS(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, Optional ByVal OmitirSplash As Boolean = False, _
                               Optional IDP As Integer = 0) As Boolean
        Try
            SetProgramMessage("Preparando para generar...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If


            SetProgramMessage("Generando el pago...")

            ' Shows the wait form unless one is already visible. No OmitirSplash check guards this
            ' or any later splash call.
            If SplashScreenManager1.IsSplashFormVisible Then
            Else
                SplashScreenManager1.ShowWaitForm()
            End If
            SplashScreenManager1.SetWaitFormDescription("Generando el pago...")

            Using frmPagos As New xFEC1120110
                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                ' Running sum of previous balances or totals, one per invoice.
                Dim PagoSaldoInsoluto As Double = 0
                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                        ' The first invoice's client id is used for the client lookup and for
                        ' posting.
                        Dim ClienteId As Integer = OperacionList(0).IDCliente

                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado()
                            Dim Documentos As List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim ParcialidadInt As Integer = 0
                            Dim ImpPagado As Double = 0
                            Dim ImpSaldoAnt As Double = 0
                            Dim ImpSaldoAntImporte As Double = 0
                            ' PropinaInt holds the tip value taken from the last earlier document,
                            ' and PropinaPagadaB records that earlier documents exist. Together
                            ' they decide below whether the tip fields are zeroed.
                            Dim PropinaInt As Double = 0
                            Dim PropinaPagadaB As Boolean = False

                            Dim _BusinessComprobante As New Facturak.BusinessLayer.CLS_ComprobanteBAL

                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If

                            Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            ' Any earlier document, cancelled or not, sets PropinaPagadaB.
                            If Documentos.Count > 0 Then
                                PropinaPagadaB = True
                                Dim facturasPagadas As Integer = 0

                                For Each Doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos
                                    Dim pago As Facturak.EntityObjects.Complementos.CLS_Pago = _Complemento_RecepcionPagosBAL.GetComplementoByNumDoc(Doc.OperacionId)

                                    If pago IsNot Nothing AndAlso _
                                        pago.ComprobanteId > 0 AndAlso pago.ComprobanteBookId > 0 Then

                                        Dim Comprobante As CLS_ComprobanteInfo = _BusinessComprobante.GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)

                                        If Not Comprobante.IsCancelled Then
                                            facturasPagadas += 1
                                        End If
                                    End If
                                Next

                                ' The next instalment is the number of earlier payments with live
                                ' vouchers plus one.
                                ParcialidadInt = facturasPagadas + 1
                                Dim Ultimo As Integer = Documentos.Count
                                ' The previous balance is the remaining balance of the last
                                ' document in the returned order.
                                ImpSaldoAnt = Documentos(Ultimo - 1).ImpSaldoInsoluto

                                ImpSaldoAntImporte = If(Documentos(Ultimo - 1).ImpPagado <> Documentos(Ultimo - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Ultimo - 1).ImpPagado) > CDbl(Documentos(Ultimo - 1).ImpSaldoInsoluto), Documentos(Ultimo - 1).ImpSaldoInsoluto, Documentos(Ultimo - 1).ImpPagado)

                                ' Takes the smaller of the last document's paid tip and
                                ' outstanding tip when they differ. Example: paid 80 and
                                ' outstanding 20 give 20; paid 50 and outstanding 50 give 50.
                                PropinaInt = If(Documentos(Ultimo - 1).PropinaPagada <> Documentos(Ultimo - 1).PropinaInsoluto AndAlso CDbl(Documentos(Ultimo - 1).PropinaPagada) > CDbl(Documentos(Ultimo - 1).PropinaInsoluto), Documentos(Ultimo - 1).PropinaInsoluto, Documentos(Ultimo - 1).PropinaPagada)


                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            If ClienteId = 0 Then
                                Cliente = sClient.GetClient(RfcCliente)
                            Else
                                Cliente = sClient.GetClient(RfcCliente, ClienteId)
                            End If

                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If
                            ' Ledger balance by client account and folio number.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                            ' Both "MN" in any case and an empty currency become "MXN".
                            If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)

                            DoctoRe.TipoCambioFactura = o.Paridad

                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' A non-PIP invoice without a live earlier payment gets "1", a PIP
                            ' invoice an empty string.
                            DoctoRe.NumParcialidad = If(ParcialidadInt = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), ParcialidadInt.ToString())

                            ' Without a tip value from history, the previous tip is ExtraNumerico1
                            ' plus Propina; otherwise the history value is used. Example: 30 and
                            ' 20 give 50, while a history value of 20 is kept as is.
                            DoctoRe.PropinaAnt = If(PropinaInt = 0, Decimal.Add(o.ExtraNumerico1, o.Propina), PropinaInt)
                            DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)


                            ' Balance and tip are converted together. A foreign currency with
                            ' positive Paridad divides both, for example 2320 and 50 with Paridad
                            ' 20 give 116.00 and 2.50; otherwise both are only rounded.
                            If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then

                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                                DoctoRe.PropinaAnt = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt) / o.Paridad, Decimales)

                            Else
                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)

                                DoctoRe.PropinaAnt = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt), Decimales)
                            End If

                            ' Non-PIP rows start unpaid and PIP rows are shown as fully paid.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)

                            ' Example: ImpSaldoAnt 116.00 on an unpaid row leaves 116.00
                            ' remaining.
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            ' When earlier documents exist but give a tip value of 0, the paid tip
                            ' is computed from PropinaAnt first, and then outstanding tip, grand
                            ' total and previous tip are set to "0".
                            If PropinaInt = 0 And PropinaPagadaB Then
                                DoctoRe.PropinaPagada = If(o.MetodoPago <> "PIP", "0", DoctoRe.PropinaAnt)
                                DoctoRe.PropinaInsoluto = "0"
                                DoctoRe.GranTotal = "0"
                                DoctoRe.PropinaAnt = "0"
                            Else
                                DoctoRe.PropinaPagada = If(o.MetodoPago <> "PIP", "0", DoctoRe.PropinaAnt)

                                ' Example: PropinaAnt 50 on a non-PIP row gives PropinaPagada 0
                                ' and PropinaInsoluto 50.00. GranTotal is "0" on this path too.
                                DoctoRe.PropinaInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt) - Convert.ToDecimal(DoctoRe.PropinaPagada), Decimales)
                                DoctoRe.GranTotal = "0"
                            End If

                            DoctoReList.Add(DoctoRe)
                        Next

                        ' The form receives the original invoice list along with the computed
                        ' rows.
                        frmPagos.OperacionListPropina = OperacionList
                        frmPagos.SetDocuments(DoctoReList)

                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        ' The receptor's business name goes to the form's txtCodigoTrans2Name
                        ' control.
                        frmPagos.txtCodigoTrans2Name.Text = OperacionList(0).Receptor.RazonSocial

                        ' IsDBNull returns False for the loaded configuration, so
                        ' CuentaPagoDefault prefills the account box.
                        frmPagos.txtCuentasPagosReal.Text = If(Not IsDBNull(gGeneralConfig), gGeneralConfig.CuentaPagoDefault, String.Empty)

                        ' The wait form is closed before the modal dialog opens and shown again
                        ' after OK.
                        If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                        ' Cancel skips everything below and reaches Return Nothing, which yields
                        ' False.
                        If frmPagos.ShowDialog() = DialogResult.OK Then

                            If SplashScreenManager1.IsSplashFormVisible Then
                            Else
                                SplashScreenManager1.ShowWaitForm()
                            End If

                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
                            PagosList.Add(frmPagos.Pago)
                            SplashScreenManager1.SetWaitFormDescription("Generando Pagos")

                            ' Add 11112014
                            If String.IsNullOrEmpty(OperacionList(0).ResidenciaFiscal) Then
                                ' Only the first invoice is filled, because CreateOperacionPago
                                ' reads these values from OperacionList(0) only.
                                OperacionList(0).ResidenciaFiscal = frmPagos.txtReceptorResidenciaFiscal.EditValue
                            End If


                            If String.IsNullOrEmpty(OperacionList(0).NumRegIdTrib) Then
                                OperacionList(0).NumRegIdTrib = frmPagos.txtReceptorNumRegIdTrib.EditValue
                            End If

                            ' The operation comes from the first invoice's ExpedidoEn and receptor
                            ' data, without a related UUID or a client id.
                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, _
                                                                                   OperacionList(0).Receptor.Rfc, _
                                                                                   OperacionList(0).Receptor.RazonSocial, _
                                                                                   OperacionList(0).ResidenciaFiscal, _
                                                                                   OperacionList(0).NumRegIdTrib, _
                                                                                   String.Empty, _
                                                                                   String.Empty, _
                                                                                   Nothing, _
                                                                                   String.Empty)

                            ' The tip total entered in the dialog is copied onto the operation
                            ' only when it is not empty; the grand total below follows the same
                            ' rule.
                            If Not String.IsNullOrEmpty(PagosList(0).TotalPropina) Then
                                OperacionPago.Propina = PagosList(0).TotalPropina
                            End If


                            If Not String.IsNullOrEmpty(PagosList(0).GranTotalPago) Then
                                OperacionPago.GranTotal = PagosList(0).GranTotalPago
                            End If


                            Dim bOper As New CLS_OperacionBAL

                            ' The first save gives the operation its id before the addenda lookup
                            ' and voucher creation.
                            Dim OperId As Integer = bOper.Save(OperacionPago)
                            OperacionPago.Id = OperId


                            SplashScreenManager1.SetWaitFormDescription("Creando Cfdi de Pago")


                            Dim Adden As CLS_AddendaInfo
                            ' The addenda is chosen by receptor RFC, voucher type id and order
                            ' number of the new operation, and is passed on to the voucher
                            ' builder.
                            Adden = CLS_Addenda.SelectAddenda(OperacionPago.Receptor.Rfc, OperacionPago.TipoComprobante.Id, OperacionPago.NumeroOrden)

                            Dim Comprobante As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                           _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Adden, Nothing)

                            ' Mode 0 posts with GenerarPolizaPago and mode 2 with
                            ' GenerarPolizaPago_DorlaTix; mode 1, or any other mode, posts
                            ' nothing. CxCContabilizaAutomatica is not consulted here.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then

                                ' Progress text for mode 0, which posts with the first invoice's
                                ' client id.
                                SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")

                                OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago(frmPagos.Pago, False, ClienteId, Nothing)
                            Else
                                Select Case gGeneralConfig.idCxCProcesoDeContabilizacion
                                    Case 1

                                    Case 2

                                        SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                        OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago_DorlaTix(frmPagos.Pago, False, ClienteId)
                                End Select
                            End If

                            ' The payment is saved after posting, so it is stored with the state
                            ' the posting step left in frmPagos.Pago.
                            SplashScreenManager1.SetWaitFormDescription("Guardando Pagos")

                            ' At this point OperacionPago.Id is the id from the first operation
                            ' save.
                            frmPagos.Pago.OperacionId = OperacionPago.Id
                            PagosList(0).Id = _RecepcionPagosBAL.Save(PagosList)

                            SplashScreenManager1.SetWaitFormDescription("Timbrando Pagos")
                            Dim operBox As New CLS_OperacionBAL

                            ' The second save uses the voucher's operation id and book, replacing
                            ' the id from the first save.
                            OperacionPago.Id = Comprobante.OperationId
                            OperacionPago.BookId = Comprobante.OperationBookId
                            operBox.Save(OperacionPago)

                            ' Actualizar los datos de la factura generada al pago
                            If Comprobante IsNot Nothing Then
                                ' Links the saved payment to the voucher's id and book and to the
                                ' operation id.
                                _RecepcionPagosBAL.UpdatePagoGen(PagosList(0).Id, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If

                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            ' Any error shows its text in an information box and execution reaches Return Nothing.
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Return Nothing in a Boolean function yields False.
        Return Nothing
    End Function

    ''' <summary>
    ''' Works like GenerarPagoOASIS, but the previous tip also adds the detail lines whose
    ''' Identificacion is listed in CuentasPropinas. With SeEnviaAlGenerar, it mails the payment to
    ''' the valid receptor addresses after linking. Returns True at the end; cancel or error gives
    ''' False.
    ''' </summary>
    Public Function GenerarPagoHotelGenerico(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, Optional ByVal OmitirSplash As Boolean = False, _
                               Optional IDP As Integer = 0, Optional SeEnviaAlGenerar As Boolean = False) As Boolean
        Try
            SetProgramMessage("Preparando para generar...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If


            SetProgramMessage("Generando el pago...")

            If SplashScreenManager1.IsSplashFormVisible Then
            Else
                SplashScreenManager1.ShowWaitForm()
            End If
            SplashScreenManager1.SetWaitFormDescription("Generando el pago...")

            Using frmPagos As New xFEC1120110
                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                Dim PagoSaldoInsoluto As Double = 0
                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                        Dim ClienteId As Integer = OperacionList(0).IDCliente

                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        ' Collects each non-empty receptor Email for the optional mailing;
                        ' duplicates are kept.
                        Dim InSoluto As New List(Of String)


                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado()
                            Dim Documentos As List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim ParcialidadInt As Integer = 0
                            Dim ImpPagado As Double = 0
                            Dim ImpSaldoAnt As Double = 0
                            Dim ImpSaldoAntImporte As Double = 0
                            Dim PropinaInt As Double = 0
                            Dim PropinaPagadaB As Boolean = False

                            Dim _BusinessComprobante As New Facturak.BusinessLayer.CLS_ComprobanteBAL

                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If

                            Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                            ' Any earlier document, cancelled or not, sets PropinaPagadaB.
                            If Documentos.Count > 0 Then
                                PropinaPagadaB = True
                                Dim facturasPagadas As Integer = 0

                                For Each Doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos
                                    Dim pago As Facturak.EntityObjects.Complementos.CLS_Pago = _Complemento_RecepcionPagosBAL.GetComplementoByNumDoc(Doc.OperacionId)

                                    If pago IsNot Nothing AndAlso _
                                        pago.ComprobanteId > 0 AndAlso pago.ComprobanteBookId > 0 Then

                                        Dim Comprobante As CLS_ComprobanteInfo = _BusinessComprobante.GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)

                                        If Not Comprobante.IsCancelled Then
                                            facturasPagadas += 1
                                        End If
                                    End If
                                Next

                                ' The next instalment is the number of earlier payments with live
                                ' vouchers plus one.
                                ParcialidadInt = facturasPagadas + 1
                                Dim Ultimo As Integer = Documentos.Count
                                ImpSaldoAnt = Documentos(Ultimo - 1).ImpSaldoInsoluto

                                ImpSaldoAntImporte = If(Documentos(Ultimo - 1).ImpPagado <> Documentos(Ultimo - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Ultimo - 1).ImpPagado) > CDbl(Documentos(Ultimo - 1).ImpSaldoInsoluto), Documentos(Ultimo - 1).ImpSaldoInsoluto, Documentos(Ultimo - 1).ImpPagado)

                                ' Takes the smaller of the last document's paid and outstanding
                                ' tip when they differ. Example: paid 80 and outstanding 20 give
                                ' 20.
                                PropinaInt = If(Documentos(Ultimo - 1).PropinaPagada <> Documentos(Ultimo - 1).PropinaInsoluto AndAlso CDbl(Documentos(Ultimo - 1).PropinaPagada) > CDbl(Documentos(Ultimo - 1).PropinaInsoluto), Documentos(Ultimo - 1).PropinaInsoluto, Documentos(Ultimo - 1).PropinaPagada)


                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            If ClienteId = 0 Then
                                Cliente = sClient.GetClient(RfcCliente)
                            Else
                                Cliente = sClient.GetClient(RfcCliente, ClienteId)
                            End If

                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If
                            ' Ledger balance by client account and folio number.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                            If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)

                            DoctoRe.TipoCambioFactura = o.Paridad

                            DoctoRe.MetodoDePagoDR = o.MetodoPago
                            ' A non-PIP invoice without a live earlier payment gets "1", a PIP
                            ' invoice an empty string.
                            DoctoRe.NumParcialidad = If(ParcialidadInt = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), ParcialidadInt.ToString())

                            Dim PropinasCtas As Double = 0
                            ' CuentasPropinas is split on commas without trimming, so each entry
                            ' must match Identificacion exactly. For example, "A, B" yields " B",
                            ' which does not match "B".
                            Dim Propinas() As String = MOD_General.gGeneralConfig.CuentasPropinas.Split(",")

                            ' Sums the Importe of the invoice's detail lines whose Identificacion
                            ' is in that list. Example: list "A,B" and lines A 100, B 50 and C 30
                            ' give 150.
                            For Each p As CLS_OperacionDetalleInfo In o.Detalle
                                If Propinas.Contains(p.Identificacion) Then
                                    PropinasCtas += p.Importe
                                End If
                            Next

                            DoctoRe.PropinaAnt = If(PropinaInt = 0, System.Convert.ToDouble(o.Propina) + PropinasCtas, PropinaInt)
                            DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)


                            ' Balance and tip are divided by a positive Paridad for any currency
                            ' other than MXN; otherwise both are only rounded.
                            If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then

                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                                DoctoRe.PropinaAnt = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt) / o.Paridad, Decimales)

                            Else
                                DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                DoctoRe.PropinaAnt = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt), Decimales)
                            End If

                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)

                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            ' When earlier documents exist but give a tip value of 0, the tip
                            ' fields are zeroed after the paid tip is taken from PropinaAnt.
                            If PropinaInt = 0 And PropinaPagadaB Then
                                DoctoRe.PropinaPagada = If(o.MetodoPago <> "PIP", "0", DoctoRe.PropinaAnt)
                                DoctoRe.PropinaInsoluto = "0"
                                DoctoRe.GranTotal = "0"
                                DoctoRe.PropinaAnt = "0"
                            Else
                                DoctoRe.PropinaPagada = If(o.MetodoPago <> "PIP", "0", DoctoRe.PropinaAnt)

                                ' Example: PropinaAnt 170 on a non-PIP row gives PropinaPagada 0
                                ' and PropinaInsoluto 170.00.
                                DoctoRe.PropinaInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.PropinaAnt) - Convert.ToDecimal(DoctoRe.PropinaPagada), Decimales)
                                DoctoRe.GranTotal = "0"
                            End If

                            DoctoReList.Add(DoctoRe)

                            ' Empty addresses are skipped here; the rest are validated only at
                            ' mailing time.
                            If Not String.IsNullOrEmpty(o.Receptor.Email) Then
                                InSoluto.Add(o.Receptor.Email)
                            End If
                        Next

                        frmPagos.OperacionListPropina = OperacionList
                        frmPagos.SetDocuments(DoctoReList)

                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        frmPagos.txtCodigoTrans2Name.Text = OperacionList(0).Receptor.RazonSocial

                        ' IsDBNull returns False for the loaded configuration, so
                        ' CuentaPagoDefault prefills the account box.
                        frmPagos.txtCuentasPagosReal.Text = If(Not IsDBNull(gGeneralConfig), gGeneralConfig.CuentaPagoDefault, String.Empty)

                        If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                        ' Cancel skips everything below and reaches Return Nothing, which yields
                        ' False.
                        If frmPagos.ShowDialog() = DialogResult.OK Then

                            If SplashScreenManager1.IsSplashFormVisible Then
                            Else
                                SplashScreenManager1.ShowWaitForm()
                            End If

                            Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)
                            PagosList.Add(frmPagos.Pago)
                            SplashScreenManager1.SetWaitFormDescription("Generando Pagos")

                            ' Add 11112014
                            If String.IsNullOrEmpty(OperacionList(0).ResidenciaFiscal) Then
                                OperacionList(0).ResidenciaFiscal = frmPagos.txtReceptorResidenciaFiscal.EditValue
                            End If


                            If String.IsNullOrEmpty(OperacionList(0).NumRegIdTrib) Then
                                OperacionList(0).NumRegIdTrib = frmPagos.txtReceptorNumRegIdTrib.EditValue
                            End If

                            OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, _
                                                                                   OperacionList(0).Receptor.Rfc, _
                                                                                   OperacionList(0).Receptor.RazonSocial, _
                                                                                   OperacionList(0).ResidenciaFiscal, _
                                                                                   OperacionList(0).NumRegIdTrib, _
                                                                                   String.Empty, _
                                                                                   String.Empty, _
                                                                                   Nothing, _
                                                                                   String.Empty)

                            ' Dialog totals are copied onto the operation only when they are not
                            ' empty.
                            If Not String.IsNullOrEmpty(PagosList(0).TotalPropina) Then
                                OperacionPago.Propina = PagosList(0).TotalPropina
                            End If

                            If Not String.IsNullOrEmpty(PagosList(0).GranTotalPago) Then
                                OperacionPago.GranTotal = PagosList(0).GranTotalPago
                            End If

                            Dim bOper As New CLS_OperacionBAL

                            ' The first save gives the operation its id before the addenda lookup
                            ' and voucher creation.
                            Dim OperId As Integer = bOper.Save(OperacionPago)
                            OperacionPago.Id = OperId

                            SplashScreenManager1.SetWaitFormDescription("Creando Cfdi de Pago")


                            Dim Adden As CLS_AddendaInfo
                            ' The addenda is chosen by receptor RFC, voucher type id and order
                            ' number.
                            Adden = CLS_Addenda.SelectAddenda(OperacionPago.Receptor.Rfc, OperacionPago.TipoComprobante.Id, OperacionPago.NumeroOrden)

                            Dim Comprobante As CLS_ComprobanteInfo = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                           _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Adden, Nothing)

                            ' Posting depends only on idCxCProcesoDeContabilizacion, as in
                            ' GenerarPagoOASIS. Modes 0 and 2 post with the client id, and any
                            ' other mode posts nothing.
                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then

                                SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")

                                OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago(frmPagos.Pago, False, ClienteId, Nothing)
                            Else
                                Select Case gGeneralConfig.idCxCProcesoDeContabilizacion
                                    Case 1

                                    Case 2

                                        SplashScreenManager1.SetWaitFormDescription("Generando Póliza del Pago")
                                        OperacionPago.cxcFolioPoliza = _RecepcionPagosBAL.GenerarPolizaPago_DorlaTix(frmPagos.Pago, False, ClienteId)
                                End Select
                            End If

                            SplashScreenManager1.SetWaitFormDescription("Guardando Pagos")

                            frmPagos.Pago.OperacionId = OperacionPago.Id
                            ' Save returns the new payment id used for linking and mailing.
                            PagosList(0).Id = _RecepcionPagosBAL.Save(PagosList)

                            SplashScreenManager1.SetWaitFormDescription("Timbrando Pagos")
                            Dim operBox As New CLS_OperacionBAL

                            OperacionPago.Id = Comprobante.OperationId
                            OperacionPago.BookId = Comprobante.OperationBookId
                            ' The second save uses the voucher's operation id and book, which must
                            ' exist by now.
                            operBox.Save(OperacionPago)

                            ' Actualizar los datos de la factura generada al pago
                            If Comprobante IsNot Nothing Then
                                ' Links the saved payment to the voucher's id and book and to the
                                ' operation id.
                                _RecepcionPagosBAL.UpdatePagoGen(PagosList(0).Id, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            End If


                            ' Addresses are trimmed, validated and joined with commas without
                            ' spaces. With none valid, no mail is sent and the method still
                            ' returns True.
                            If SeEnviaAlGenerar Then
                                Dim Email As String = String.Empty
                                For Each item In InSoluto
                                    If PROCNASA.BusinessLayer.CLS_Email.IsValidEmailAddress(item.Trim()) Then
                                        Email += IIf(String.IsNullOrEmpty(Email), item.Trim(), String.Format(",{0}", item.Trim()))
                                    End If
                                Next

                                If Not String.IsNullOrEmpty(Email) Then
                                    _RecepcionPagosBAL.EnvioCorreoPago(PagosList(0).Id, Email, False, False, False, String.Empty, String.Empty)
                                End If
                            End If

                            Return True
                        End If
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Return Nothing in a Boolean function yields False, on cancel and on error.
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds the voucher of the existing payment IDP on the xFEC1120110 form. It reuses the
    ''' folio and operation of the voucher already linked to IDP, then writes the dialog's payment
    ''' list back with ActualizarPagos. A cancelled dialog leaves through Exit Try and, like an
    ''' error, returns False.
    ''' </summary>
    Public Function TimbrarPagoOASIS(ByVal OperacionList As List(Of CLS_OperacionInfo), ByRef OperacionPago As CLS_OperacionInfo, ByVal IDP As Integer) As Boolean
        Try
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            Using frmPagos As New xFEC1120110

                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()

                If OperacionList.Count > 0 Then
                    If OperacionList.Contains(Nothing) Then
                        Throw New Exception("La lista de facturas contiene elementos nulos.")
                    Else
                        Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                        Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                        Dim ClienteId As Integer = OperacionList(0).IDCliente
                        frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                        For Each o As CLS_OperacionInfo In OperacionList
                            Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado()
                            ' The ledger balance read here sets both the previous balance and, for
                            ' non-PIP rows, the paid amount.
                            Dim ImpPagado As Double = 0

                            If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                            End If

                            If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                            End If

                            If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                            End If

                            Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                            Dim Cliente As New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                            ' The client is looked up by RFC alone when there is no client id,
                            ' otherwise by RFC and id.
                            If ClienteId = 0 Then
                                Cliente = sClient.GetClient(RfcCliente)
                            Else
                                Cliente = sClient.GetClient(RfcCliente, ClienteId)
                            End If

                            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                            End If

                            ' Ledger balance by client account and folio number.
                            ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                            ' Only "MN" is normalized here; an empty currency stays empty.
                            If String.Compare(o.Moneda, "MN", True) = 0 Then
                                o.Moneda = "MXN"
                            End If

                            Dim Decimales As Integer = 2
                            Decimales = frmPagos.Decimales(o.Moneda)

                            DoctoRe.Id = 0  ' o.Id
                            DoctoRe.IdDocumento = o.UUID
                            DoctoRe.Serie = o.FolioSerie
                            DoctoRe.Folio = o.FolioNumber
                            DoctoRe.MonedaDR = o.Moneda
                            DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)
                            DoctoRe.TipoCambioFactura = o.Paridad
                            DoctoRe.MetodoDePagoDR = o.MetodoPago

                            ' The instalment is always 1 here; earlier documents are not
                            ' consulted.
                            DoctoRe.NumParcialidad = 1
                            ' The previous balance is the ledger balance when it is non-zero, else
                            ' the invoice total.
                            DoctoRe.ImpSaldoAnt = If(ImpPagado = 0, o.TotalImporte, ImpPagado)

                            ' A non-PIP invoice in a currency other than MXN with a positive
                            ' Paridad has its balance divided by Paridad; otherwise the balance is
                            ' only rounded.
                            DoctoRe.ImpSaldoAnt = Math.Round(If(o.MetodoPago <> "PIP" AndAlso o.Moneda <> "MXN" AndAlso o.Paridad > 0, Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Convert.ToDecimal(DoctoRe.ImpSaldoAnt)), Decimales)

                            ' Non-PIP rows take the ledger balance as the paid amount when it is
                            ' positive. So an MXN invoice with balance 500 gets ImpSaldoAnt 500,
                            ' ImpPagado 500 and ImpSaldoInsoluto 0; with no balance the paid
                            ' amount is "0". PIP rows are paid in full.
                            DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", If(ImpPagado > 0, ImpPagado, "0"), DoctoRe.ImpSaldoAnt)
                            DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                            ' Unless clients pay by lot, the tip is ExtraNumerico1, paid in full
                            ' with nothing outstanding.
                            If MOD_General.gGeneralConfig.TipoPagoClientes <> eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.Por_Lote Then
                                DoctoRe.PropinaAnt = o.ExtraNumerico1
                                DoctoRe.PropinaPagada = o.ExtraNumerico1
                                DoctoRe.PropinaInsoluto = 0

                                ' Example: ExtraNumerico1 50 and ImpPagado 500 give GranTotal 550.
                                DoctoRe.GranTotal = o.ExtraNumerico1 + DoctoRe.ImpPagado
                            End If

                            DoctoReList.Add(DoctoRe)
                        Next

                        ' Loads the rows into the dialog grid before the header fields are set.
                        frmPagos.SetDocuments(DoctoReList)

                        frmPagos.Pago.Id = 0
                        frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                        frmPagos.Pago.FormaDePagoP = OperacionList(0).FormaPago
                        frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                        frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                        frmPagos.Pago.NumOperacion = String.Empty
                        frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                        frmPagos.Pago.CtaOrdenante = String.Empty
                        frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                        frmPagos.Pago.TipoCadPago = String.Empty
                        frmPagos.Pago.CertPago = String.Empty
                        frmPagos.Pago.CadPago = String.Empty
                        frmPagos.Pago.SelloPago = String.Empty
                        frmPagos.Pago.RFC = RfcCliente

                        ' The account of payment IDP is shown locked, and the paid-amount column
                        ' is locked as well.
                        Dim CuentaPago As String = _Complemento_RecepcionPagosBAL.CuentaPago(IDP)
                        frmPagos.txtCuentasPagosReal.Text = CuentaPago.ToString()
                        frmPagos.txtCuentasPagosReal.Enabled = False
                        frmPagos.dgvDoctosRelacionados.Columns.ColumnByName("colImpPagado").OptionsColumn.AllowEdit = False

                        frmPagos.txtCodigoTrans2Name.Text = OperacionList(0).Receptor.RazonSocial

                        ' Para poder modificar el Importe Pagado en cada pago
                        If MOD_General.gGeneralConfig.TipoPagoClientes <> eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.Por_Lote Then
                            ' Outside lot mode the paid-tip column is locked too.
                            frmPagos.dgvDoctosRelacionados.Columns("colPropinaPagada").OptionsColumn.AllowEdit = False ' 07/09/2015
                        End If

                        ' Exit Try skips the rest of the Try block, the Using disposes the form,
                        ' and execution reaches Return Nothing, which yields False.
                        If frmPagos.ShowDialog() <> DialogResult.OK Then Exit Try

                        Dim PagosList As New List(Of Facturak.EntityObjects.Complementos.CLS_Pago)

                        PagosList.Add(frmPagos.Pago)

                        ' The operation comes from the first invoice's ExpedidoEn and receptor
                        ' data, without a related UUID.
                        OperacionPago = _RecepcionPagosBAL.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, _
                                                                               OperacionList(0).Receptor.Rfc, _
                                                                               OperacionList(0).Receptor.RazonSocial, _
                                                                               OperacionList(0).ResidenciaFiscal, _
                                                                               OperacionList(0).NumRegIdTrib,
                                                                               String.Empty,
                                                                               String.Empty,
                                                                               Nothing,
                                                                               String.Empty)

                        If ClienteId > 0 Then OperacionPago.IDCliente = ClienteId

                        ' Loads the complement stored for IDP and then its voucher, whose folio
                        ' number the new voucher keeps.
                        Dim CFDPago As Facturak.EntityObjects.Complementos.CLS_Pago = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL().GetComplementoByNumDoc(IDP)
                        Dim _BusinessComprobante As Facturak.BusinessLayer.CLS_ComprobanteBAL = New Facturak.BusinessLayer.CLS_ComprobanteBAL()
                        Dim comprobData As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                        Dim Comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()

                        comprobData.Id = CFDPago.ComprobanteId
                        comprobData.ComprobanteBookId = CFDPago.ComprobanteBookId
                        comprobData = _BusinessComprobante.GetComprobante(comprobData)
                        OperacionPago.FolioNumber = comprobData.FolioNumber


                        Dim _OperDAO As New CLS_OperacionDAO()
                        Dim _SerieBAL As New BusinessLayer.CLS_SerieBAL()
                        ' The existing voucher's series supplies OperationType and, with the
                        ' folio, finds the operation whose Id is reused.
                        Dim Serie As CLS_SerieInfo = _SerieBAL.GetSeriesBySerie(comprobData.FolioSeries)

                        Dim oInfoOper As CLS_OperacionInfo = _OperDAO.GetOperacionBySerieFolioOper(Serie, OperacionPago)
                        OperacionPago.Id = oInfoOper.Id

                        Comprobante = _RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _
                                                                                   _RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)

                        ' The series' operation type is set before CLS_ComprobanteBAL.Save stores
                        ' the voucher.
                        Comprobante.OperationType = Serie.OperationType
                        _BusinessComprobante.Save(Comprobante, Nothing)

                        ' Actualizar los datos de la factura generada al pago
                        If Comprobante IsNot Nothing Then
                            _RecepcionPagosBAL.UpdatePagoGen(IDP, Comprobante.Id, Comprobante.ComprobanteBookId, OperacionPago.Id)
                            ' After linking, ActualizarPagos writes the dialog's payment list to
                            ' the stored payment IDP.
                            _RecepcionPagosBAL.ActualizarPagos(IDP, PagosList)
                        End If
                        ' True only after the voucher is saved, linked and the payments updated.
                        Return True
                    End If
                Else
                    Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message))
        End Try

        ' Return Nothing in a Boolean function yields False, on cancel and on error.
        Return Nothing
    End Function

    ''' <summary>
    ''' Prepares a payment on xFEC1120010 and returns the Pago the user accepted, without creating
    ''' or saving anything. PagoSeleccionado supplies rows already in a payment being edited, and
    ''' PagosList supplies earlier payments whose balances update the new rows. Extras and
    ''' PM_SucursalInfo carry the dialog's residence data and branch back to the caller. Returns
    ''' Nothing on cancel, on error, and when OperacionList is Nothing or empty.
    ''' </summary>
    Public Function GenerarPagoMulti(ByVal OperacionList As List(Of CLS_OperacionInfo), ByVal PagoSeleccionado As Facturak.EntityObjects.Complementos.CLS_Pago, _
                                     ByVal PagosList As List(Of Facturak.EntityObjects.Complementos.CLS_Pago), ByRef Extras As String, _
                                     Optional Compensacion As String = "", _
                                     Optional ByVal ExpedPorSucursal As Boolean = False, Optional ByRef PM_SucursalInfo As CLS_SurcursalInfo = Nothing) As Facturak.EntityObjects.Complementos.CLS_Pago
        Try
            SetProgramMessage("Preparando para generar...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If


            ' ImpSaldoAntList collects every non-empty previous balance passed to the dialog.
            ' ListDetalle is filled only when there are no invoices.
            Dim ListDetalle As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
            Dim ImpSaldoAntList As New List(Of String)

            SetProgramMessage("Generando el pago...")
            ' Shows the wait form unless one is already visible; there is no OmitirSplash
            ' parameter here.
            If SplashScreenManager1.IsSplashFormVisible Then
            Else
                SplashScreenManager1.ShowWaitForm()
            End If
            SplashScreenManager1.SetWaitFormDescription("Generando el pago...")

            Using frmPagos As New xFEC1120010
                Dim _Complemento_RecepcionPagosBAL As BusinessLayer.Complementos.CLS_RecepcionPagosBAL = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL()
                Dim _SucursalBAL As New BusinessLayer.CLS_SucursalBAL
                Dim PagoSaldoInsoluto As Double = 0

                ' A list that is Nothing or empty skips the dialog entirely and leads to Return
                ' Nothing.
                If OperacionList IsNot Nothing AndAlso OperacionList.Count > 0 Then

                    If OperacionList.Count > 0 Then
                        ' Declared outside the loop; each invoice, and later each selected-payment
                        ' row, sets it again before it is used.
                        Dim Decimales As Integer = 2

                        If OperacionList.Contains(Nothing) Then
                            Throw New Exception("La lista de facturas contiene elementos nulos.")
                        Else
                            Dim DoctoReList As New List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)
                            Dim RfcCliente As String = OperacionList(0).Receptor.Rfc
                            Dim ClienteId As Integer = OperacionList(0).IDCliente


                            frmPagos.Monedas = New Business.CLS_CFDIMonedaBAL().GetMonedas()

                            For Each o As CLS_OperacionInfo In OperacionList
                                Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado
                                Dim Documentos As List(Of Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado)


                                Dim Parcialidad As Integer = 0
                                Dim ImpPagado As Double = 0
                                Dim ImpSaldoAnt As Double = 0
                                Dim ImpSaldoAntImporte As Double = 0
                                Dim _BusinessComprobante As New Facturak.BusinessLayer.CLS_ComprobanteBAL

                                If o.TipoComprobante.TipoCfd <> TypeCFD.Facturas Then
                                    Throw New Exception("No puede agregar comprobantes que no sean Facturas. Verifique.")
                                End If

                                If o.Receptor Is Nothing OrElse o.Receptor.Rfc = String.Empty OrElse o.Receptor.Rfc <> RfcCliente Then
                                    Throw New Exception("No puede agregar comprobantes que sean de diferente receptor. Verifique.")
                                End If

                                If String.IsNullOrEmpty(o.cxcFolioPoliza) Then
                                    Throw New Exception("La factura con el Folio:" + o.Id.ToString + " no esta contabilizada. Intente contabilizar la factura nuevamente para generar el pago.")
                                End If

                                ' Earlier related documents stored for the invoice's UUID; their
                                ' Count is read directly.
                                Documentos = _Complemento_RecepcionPagosBAL.GetDocumentsByUUID(o.UUID)

                                If Documentos.Count > 0 Then
                                    Dim facturasPagadas As Integer = 0

                                    For Each doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In Documentos
                                        Dim pago As Facturak.EntityObjects.Complementos.CLS_Pago = _Complemento_RecepcionPagosBAL.GetComplementoByNumDoc(doc.OperacionId)

                                        If pago IsNot Nothing AndAlso _
                                            pago.ComprobanteId > 0 AndAlso pago.ComprobanteBookId > 0 Then

                                            Dim Comprobante As CLS_ComprobanteInfo = _BusinessComprobante.GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)

                                            If Not Comprobante.IsCancelled Then
                                                facturasPagadas += 1
                                            End If
                                        End If
                                    Next

                                    ' Example: two earlier documents with live vouchers give
                                    ' instalment 3.
                                    Parcialidad = facturasPagadas + 1
                                    Dim Ultimo As Integer = Documentos.Count
                                    ImpSaldoAnt = Documentos(Ultimo - 1).ImpSaldoInsoluto

                                    ' Takes the smaller of the last document's paid amount and
                                    ' remaining balance when they differ. Example: paid 500 and
                                    ' remaining 300 give 300.
                                    ImpSaldoAntImporte = If(Documentos(Ultimo - 1).ImpPagado <> Documentos(Ultimo - 1).ImpSaldoInsoluto AndAlso CDbl(Documentos(Ultimo - 1).ImpPagado) > CDbl(Documentos(Ultimo - 1).ImpSaldoInsoluto), Documentos(Ultimo - 1).ImpSaldoInsoluto, _
                                    Documentos(Ultimo - 1).ImpPagado)

                                End If

                                Dim sClient As New eBook.BusinessLayer.DefaultBooks.Client()
                                Dim Cliente As eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                                If ClienteId = 0 Then
                                    Cliente = sClient.GetClient(RfcCliente)
                                Else
                                    Cliente = sClient.GetClient(RfcCliente, ClienteId)
                                End If

                                If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                                    Throw New Exception("No se pudo obtener la cuenta contable del cliente " + RfcCliente + ", verifique que esté registrada en la P-816.")
                                End If
                                ImpPagado = Convert.ToDouble(New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL(o.BookId) With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Cliente.CveCtaContable, o.FolioNumber))

                                ' Running sum of previous balances or totals, one per invoice.
                                PagoSaldoInsoluto += If(ImpSaldoAnt > 0, ImpSaldoAnt, o.TotalImporte)

                                If String.Compare(o.Moneda, "MN", True) = 0 OrElse String.IsNullOrEmpty(o.Moneda) Then
                                    o.Moneda = "MXN"
                                End If

                                Decimales = frmPagos.Decimales(o.Moneda)

                                ' When a payment is being edited, an invoice already among its
                                ' documents is not recomputed here; its row is copied from that
                                ' payment further down.
                                If PagoSeleccionado IsNot Nothing Then
                                    Dim existeDoc As Boolean = False

                                    ' existeDoc ends True only when the payment has documents and
                                    ' none of them has this UUID. Example: documents X and Y with
                                    ' invoice Z give True, invoice Y gives False, and a payment
                                    ' with no documents gives False, so the invoice is left out.
                                    For Each doc As Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado In PagoSeleccionado.Documentos
                                        If doc.IdDocumento <> o.UUID Then
                                            existeDoc = True
                                        Else
                                            existeDoc = False
                                            Exit For
                                        End If

                                    Next

                                    ' A new invoice is computed like the rows in GenerarPago:
                                    ' foreign-currency balances are divided by Paridad, non-PIP
                                    ' rows start unpaid and PIP rows are fully paid.
                                    If existeDoc Then
                                        DoctoRe.Id = 0  ' o.Id
                                        DoctoRe.IdDocumento = o.UUID
                                        DoctoRe.Serie = o.FolioSerie
                                        DoctoRe.Folio = o.FolioNumber
                                        DoctoRe.MonedaDR = o.Moneda
                                        DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)

                                        DoctoRe.TipoCambioFactura = o.Paridad

                                        DoctoRe.MetodoDePagoDR = o.MetodoPago
                                        DoctoRe.NumParcialidad = If(Parcialidad = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), Parcialidad.ToString())
                                        DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)

                                        If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then
                                            DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                                        Else
                                            DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                        End If


                                        DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)
                                        DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                                        DoctoReList.Add(DoctoRe)

                                        ' Only a non-empty previous balance goes to
                                        ' ImpSaldoAntList.
                                        If Not String.IsNullOrEmpty(DoctoRe.ImpSaldoAnt) Then
                                            ImpSaldoAntList.Add(DoctoRe.ImpSaldoAnt)
                                        End If
                                    End If
                                Else
                                    ' Without a payment being edited, every invoice gets a freshly
                                    ' computed row.
                                    DoctoRe.Id = 0  ' o.Id
                                    DoctoRe.IdDocumento = o.UUID
                                    DoctoRe.Serie = o.FolioSerie
                                    DoctoRe.Folio = o.FolioNumber
                                    DoctoRe.MonedaDR = o.Moneda
                                    DoctoRe.TipoCambioDR = If(OperacionList(0).Moneda <> o.Moneda, o.Paridad, String.Empty)

                                    DoctoRe.TipoCambioFactura = o.Paridad

                                    DoctoRe.MetodoDePagoDR = o.MetodoPago
                                    DoctoRe.NumParcialidad = If(Parcialidad = 0, If(o.MetodoPago <> "PIP", "1", String.Empty), Parcialidad.ToString())
                                    DoctoRe.ImpSaldoAnt = If(ImpSaldoAnt = 0, o.TotalImporte, ImpSaldoAnt)

                                    If String.Compare(o.Moneda, "MXN", True) <> 0 AndAlso o.Paridad > 0 Then
                                        DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) / o.Paridad, Decimales)
                                    Else
                                        DoctoRe.ImpSaldoAnt = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt), Decimales)
                                    End If


                                    DoctoRe.ImpPagado = If(o.MetodoPago <> "PIP", "0", DoctoRe.ImpSaldoAnt)
                                    DoctoRe.ImpSaldoInsoluto = Math.Round(Convert.ToDecimal(DoctoRe.ImpSaldoAnt) - Convert.ToDecimal(DoctoRe.ImpPagado), Decimales)

                                    DoctoReList.Add(DoctoRe)

                                    If Not String.IsNullOrEmpty(DoctoRe.ImpSaldoAnt) Then
                                        ImpSaldoAntList.Add(DoctoRe.ImpSaldoAnt)
                                    End If
                                End If

                            Next

                            ' Rows of the payment being edited are appended unchanged after the
                            ' invoice rows, with Id reset to 0.
                            If PagoSeleccionado IsNot Nothing Then
                                If PagoSeleccionado.Documentos.Count > 0 Then
                                    For Each item In PagoSeleccionado.Documentos
                                        Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado

                                        ' Decimals follow each copied row's own currency; the
                                        ' copied amounts are not rounded again.
                                        Decimales = frmPagos.Decimales(item.MonedaDR)

                                        DoctoRe.Id = 0
                                        DoctoRe.IdDocumento = item.IdDocumento
                                        DoctoRe.Serie = item.Serie
                                        DoctoRe.Folio = item.Folio
                                        DoctoRe.MonedaDR = item.MonedaDR
                                        DoctoRe.TipoCambioDR = item.TipoCambioDR
                                        DoctoRe.TipoCambioFactura = item.TipoCambioFactura
                                        DoctoRe.MetodoDePagoDR = item.MetodoDePagoDR
                                        DoctoRe.NumParcialidad = item.NumParcialidad
                                        DoctoRe.ImpSaldoAnt = item.ImpSaldoAnt
                                        DoctoRe.ImpPagado = item.ImpPagado
                                        DoctoRe.ImpSaldoInsoluto = item.ImpSaldoInsoluto


                                        DoctoReList.Add(DoctoRe)

                                        If Not String.IsNullOrEmpty(DoctoRe.ImpSaldoAnt) Then
                                            ImpSaldoAntList.Add(DoctoRe.ImpSaldoAnt)
                                        End If
                                    Next

                                End If
                            Else
                                ' This runs only when no payment is being edited: each row found
                                ' in an earlier payment continues from it. Example: earlier
                                ' instalment 2 with 400 remaining gives instalment 3, ImpSaldoAnt
                                ' 400, ImpPagado 0 and ImpSaldoInsoluto 400. If several earlier
                                ' payments hold the document, the last one in PagosList wins, and
                                ' ImpSaldoAntList keeps the values computed before this update.
                                If PagosList IsNot Nothing AndAlso PagosList.Count > 0 Then
                                    For Each Doctores In DoctoReList
                                        For Each pago As Facturak.EntityObjects.Complementos.CLS_Pago In PagosList
                                            For Each DoctorePago In pago.Documentos
                                                If Doctores.IdDocumento = DoctorePago.IdDocumento Then
                                                    Doctores.NumParcialidad = DoctorePago.NumParcialidad + 1
                                                    Doctores.ImpSaldoAnt = DoctorePago.ImpSaldoInsoluto
                                                    Doctores.ImpPagado = 0
                                                    Doctores.ImpSaldoInsoluto = DoctorePago.ImpSaldoInsoluto
                                                End If
                                            Next
                                        Next
                                    Next

                                End If
                            End If

                            frmPagos.OperacionListPropina = OperacionList
                            frmPagos.SetDocuments(DoctoReList)

                            frmPagos.Pago.Id = 0
                            frmPagos.Pago.FechaPago = DateTime.Now.ToString("yyyy-M-dTHH:mm:ss")
                            ' The payment form is the edited payment's value when there is one,
                            ' else Compensacion when it is given, else the first invoice's
                            ' FormaPago.
                            frmPagos.Pago.FormaDePagoP = If(PagoSeleccionado Is Nothing, If(String.IsNullOrEmpty(Compensacion), OperacionList(0).FormaPago, Compensacion), PagoSeleccionado.FormaDePagoP)
                            frmPagos.Pago.MonedaP = OperacionList(0).Moneda
                            frmPagos.Pago.TipoCambioP = IIf(OperacionList(0).Moneda = "MXN", String.Empty, OperacionList(0).Paridad)
                            frmPagos.Pago.NumOperacion = String.Empty
                            frmPagos.Pago.RfcEmisorCtaOrd = String.Empty
                            frmPagos.Pago.CtaOrdenante = String.Empty
                            frmPagos.Pago.RfcEmisorCtaBen = String.Empty
                            frmPagos.Pago.TipoCadPago = String.Empty
                            frmPagos.Pago.CertPago = String.Empty
                            frmPagos.Pago.CadPago = String.Empty
                            frmPagos.Pago.SelloPago = String.Empty
                            frmPagos.Pago.RFC = RfcCliente

                            frmPagos.txtClienteRazonSocial.Text = OperacionList(0).Receptor.RazonSocial

                            ' With per-branch issuing, a branch passed in by the caller wins.
                            ' Without one, the first invoice's ExpedidoEn is used, with
                            ' SucursalIDAux empty when its Id is not positive.
                            If ExpedPorSucursal Then
                                If PM_SucursalInfo IsNot Nothing Then
                                    frmPagos.CodigoPostalSucursal = PM_SucursalInfo.CodigoPostal
                                    frmPagos.NombreSucursal = PM_SucursalInfo.Nombre
                                    frmPagos.SucursalIDAux = PM_SucursalInfo.Id
                                Else
                                    frmPagos.CodigoPostalSucursal = OperacionList(0).ExpedidoEn.CodigoPostal
                                    frmPagos.NombreSucursal = OperacionList(0).ExpedidoEn.Nombre
                                    frmPagos.SucursalIDAux = If(OperacionList(0).ExpedidoEn.Id > 0, OperacionList(0).ExpedidoEn.Id.ToString().Trim(), String.Empty)

                                End If
                            End If

                            frmPagos.txtNumCtaCheAffBen.Text = If(Not IsDBNull(gGeneralConfig), gGeneralConfig.CuentaPagoDefault, String.Empty)
                            ' Previous balances of all rows, computed and copied, go to the
                            ' dialog.
                            frmPagos.ImpSaldoAntList = ImpSaldoAntList
                            ' The form receives the same wait-form manager as this class.
                            frmPagos.SplashScreenManager3 = SplashScreenManager1

                            ' Any result other than OK clears the status text and returns Nothing.
                            If frmPagos.ShowDialog() = DialogResult.OK Then
                                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()

                                Dim _Sucursal As New CLS_SurcursalInfo
                                ' The branch selected in the dialog.
                                _Sucursal = frmPagos.S_SucursalInfo

                                ' Extras joins the residence and NumRegIdTrib with a comma, which
                                ' the callers split on. Example: "R" and "N" give "R,N". An empty
                                ' field still leaves the comma in place.
                                Extras = frmPagos.txtReceptorResidenciaFiscal.Text + "," + _
                                        frmPagos.txtReceptorNumRegIdTrib.Text

                                ' Through ByRef, the dialog's branch replaces the caller's
                                ' PM_SucursalInfo.
                                PM_SucursalInfo = _Sucursal
                                SetProgramMessage(String.Empty)
                                ' The accepted Pago goes back to the caller, which does any
                                ' saving.
                                Return frmPagos.Pago
                            Else
                                SetProgramMessage(String.Empty)
                                Return Nothing
                            End If
                        End If
                    Else
                        Throw New Exception("No hay facturas en la lista. Agregue facturas antes de generar el pago.")
                    End If
                Else
                    ' Without invoices, rows of PagoSeleccionado are copied into ListDetalle, or,
                    ' with no selected payment, ListDetalle is updated from PagosList. No dialog
                    ' opens, and the function then reaches Return Nothing.
                    If PagoSeleccionado IsNot Nothing Then
                        If PagoSeleccionado.Documentos.Count > 0 Then
                            For Each item In PagoSeleccionado.Documentos
                                Dim DoctoRe As New Facturak.EntityObjects.Complementos.CLS_DoctoRelacionado

                                DoctoRe.Id = 0
                                DoctoRe.IdDocumento = item.IdDocumento
                                DoctoRe.Serie = item.Serie
                                DoctoRe.Folio = item.Folio
                                DoctoRe.MonedaDR = item.MonedaDR
                                DoctoRe.TipoCambioDR = item.TipoCambioDR
                                DoctoRe.TipoCambioFactura = item.TipoCambioFactura
                                DoctoRe.MetodoDePagoDR = item.MetodoDePagoDR
                                DoctoRe.NumParcialidad = item.NumParcialidad
                                DoctoRe.ImpSaldoAnt = item.ImpSaldoAnt
                                DoctoRe.ImpPagado = item.ImpPagado
                                DoctoRe.ImpSaldoInsoluto = item.ImpSaldoInsoluto


                                ListDetalle.Add(DoctoRe)

                                If Not String.IsNullOrEmpty(DoctoRe.ImpSaldoAnt) Then
                                    ImpSaldoAntList.Add(DoctoRe.ImpSaldoAnt)
                                End If
                            Next

                        End If
                    Else
                        If PagosList IsNot Nothing AndAlso PagosList.Count > 0 Then
                            For Each Doctores In ListDetalle
                                For Each pago As Facturak.EntityObjects.Complementos.CLS_Pago In PagosList
                                    For Each DoctorePago In pago.Documentos
                                        If Doctores.IdDocumento = DoctorePago.IdDocumento Then
                                            Doctores.NumParcialidad = DoctorePago.NumParcialidad + 1
                                            Doctores.ImpSaldoAnt = DoctorePago.ImpSaldoInsoluto
                                            Doctores.ImpPagado = 0
                                            Doctores.ImpSaldoInsoluto = DoctorePago.ImpSaldoInsoluto
                                        End If
                                    Next
                                Next
                            Next

                        End If
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Any error shows its text in an information box and execution reaches Return Nothing.
            MessageBox.Show(String.Format("Ocurrió el siguiente error al generar el pago.{0}{1}", vbNewLine, ex.Message), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Reached on error and on the no-invoice path; callers get Nothing instead of a Pago.
        Return Nothing
    End Function


    ''' <summary>
    ''' Replaces dtFactAux with an empty table of four string columns: folio, series, book id and
    ''' operation id. Any error is swallowed.
    ''' </summary>
    Public Sub createTableAuxPago()
        Try
            ' A new instance each call, so rows from a previous GenerarPago call are dropped.
            dtFactAux = New DataTable("FacturasAuxPag")

            dtFactAux.Columns.Add("Comp_Folio", GetType(System.String))
            dtFactAux.Columns.Add("Comp_Serie", GetType(System.String))
            dtFactAux.Columns.Add("Comp_BookId", GetType(System.String))
            dtFactAux.Columns.Add("Oper_Id", GetType(System.String))


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row in column order folio, series, book id, operation id; ADO.NET converts each
    ''' value to the string columns. If dtFactAux has not been created, the error is swallowed and
    ''' no row is added.
    ''' </summary>
    Public Sub AddFactAux(ByVal Oper As CLS_OperacionInfo)
        Try
            dtFactAux.Rows.Add(Oper.FolioNumber, Oper.FolioSerie, Oper.BookId, Oper.Id)


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the license serial or the project code from PROCNASA's global
    ''' configuration equals a fixed value. GenerarPago then posts the payment even when automatic
    ''' posting is off.
    ''' </summary>
    Private Function go() As Boolean

        Try

            Dim sCode As String = PROCNASA.[GLOBAL].CONFIG.LicenseCode

            Dim LicenseSerial As String = PROCNASA.[GLOBAL].CONFIG.LicenseSerial
            Dim ProjectCode As Integer = PROCNASA.[GLOBAL].CONFIG.ProjectCode
            ' Or evaluates both comparisons, and either match is enough for True.
            If LicenseSerial = "martinez14" Or ProjectCode = 94646 Then

                go = True
            Else
                go = False
            End If


        Catch ex As Exception
            ' On an exception the message is shown and the function returns its default value,
            ' False.
            MessageBox.Show("Error: " & ex.Message)
        End Try


    End Function

End Class
