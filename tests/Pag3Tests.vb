' Tests the payment complement screen xFEC1130010 by driving its private controls, which Member
' returns as Object so that calls on them bind late. Setup runs in each test: it saves the
' certificate, makes sure a general config, the public client and a payment series exist, and
' inserts an invoice receipt type whose Id goes into the shared factura field. Invoice uses that
' field to create and stamp a 116.00 PPD invoice in a fresh series, and posts it when asked.
' AddToNewEntry lists the month, adds an entry and ticks invoices, while the Answer timer fills
' the payment dialog and answers message boxes.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

<TestFixture>
Public Class Pag3Tests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    ''' <summary>
    ''' Holds the Id of the invoice type inserted by the latest Setup; Invoice depends on Setup
    ''' having run first.
    ''' </summary>
    Private Shared factura As Integer

    ''' <summary>
    ''' Payment complement (xFEC1130010): the month's stamped invoices are listed; a payment entry is
    ''' added, two posted PPD invoices go into it through the payment dialog, and "Generar complemento"
    ''' stamps one receipt that pays both and links the saved payment to it.
    ''' </summary>
    <Test>
    Public Sub PaymentComplementPaysTwoInvoicesInOneReceipt()
        ' The certificate is deleted in Finally, so a failed assertion still removes it.
        Dim cert = Setup()
        Try
            ' Two invoices of 116 each, both posted to receivables so that they can be paid.
            Dim uuids = {Invoice(True), Invoice(True)}
            Dim texts As New List(Of String)
            Using form As New xFEC1130010(), boxes = Answer(texts)
                AddToNewEntry(form, uuids)
                Assert.AreEqual(1, CType(Member(form, "PagosList"), IList).Count, String.Join(" | ", texts))
                ' Member returns Object, so SelectRow and PerformClick are resolved at run time;
                ' the first entry is selected and then stamped.
                Member(form, "GridViewDocRel").SelectRow(0, True)
                Member(form, "bsiFacturar").PerformClick()
            End Using

            ' Finds the stamped payment receipt by joining payments, their documents and receipts
            ' on the first invoice's UUID, keeping only generated payments.
            Dim receipt = New CLS_ComprobanteBAL().GetComprobanteByUUID(CStr(PaymentTests.Scalar("SELECT c.UUID FROM FACTURAK_PAGOS p JOIN FACTURAK_PAGOS_DOCTOS d ON d.OperacionId = p.Id JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId WHERE d.IdDocumento = @p AND p.IsGenerated", uuids(0))))
            Dim docs = XDocument.Parse(receipt.CFDXML).Descendants().Where(Function(e) e.Name.LocalName = "DoctoRelacionado")
            ' DoctoRelacionado elements are matched by local name whatever their namespace, and
            ' their IdDocumento values must be exactly the two UUIDs.
            CollectionAssert.AreEquivalent(uuids, docs.Select(Function(e) CStr(e.Attribute("IdDocumento"))), String.Join(" | ", texts))
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' An invoice not posted to receivables is refused when it is added to a payment entry: the
    ''' message names it and no payment is taken.
    ''' </summary>
    <Test>
    Public Sub InvoiceNotPostedIsRefused()
        Dim cert = Setup()
        Try
            Dim texts As New List(Of String)
            Using form As New xFEC1130010(), boxes = Answer(texts)
                ' Invoice(False) is stamped but never posted, which is the case the screen
                ' refuses.
                AddToNewEntry(form, {Invoice(False)})
                Assert.AreEqual(0, CType(Member(form, "PagosList"), IList).Count)
            End Using
            Assert.IsTrue(texts.Any(Function(t) t.Contains("no está afectando a cuentas por cobrar")), String.Join(" | ", texts))
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Adding an invoice to an entry that already pays another: the entry keeps both documents and its
    ''' amount is what they pay together.
    ''' </summary>
    <Test>
    Public Sub InvoiceAddedToAnEntryJoinsItsPayment()
        Dim cert = Setup()
        Try
            Dim texts As New List(Of String)
            Using form As New xFEC1130010(), boxes = Answer(texts)
                ' Both invoices exist before AddToNewEntry filters the month, so the one added
                ' later is already in the invoices grid.
                Dim added = Invoice(True)
                AddToNewEntry(form, {Invoice(True)})
                Member(form, "GridViewDocRel").SelectRow(0, True)
                Dim invoices As DataTable = Member(form, "GridControl2").DataSource
                ' Converts the added invoice's row in the grid's table to a row index, ticks it,
                ' and SimpleButton2 then adds it to the selected entry.
                Member(form, "GridViewPago").SelectRow(invoices.Rows.IndexOf(invoices.Select("IdDocumento = '" & added & "'").Single()), True)
                Member(form, "SimpleButton2").PerformClick()
                Dim pagos As IList = Member(form, "PagosList")
                Assert.AreEqual(1, pagos.Count, String.Join(" | ", texts))
                Assert.AreEqual(2, pagos(0).Documentos.Count)
                ' Each invoice is paid its full balance, 116 + 116 = 232.
                Assert.AreEqual(232D, CDec(pagos(0).Monto))
                Assert.AreEqual(2, CType(Member(form, "DtDocRelacionados"), DataTable).Rows.Count)
            End Using
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Removing a payment entry: a later entry that pays the same invoice is rebased as if the removed
    ''' payment never happened (its instalment drops by one and its balances grow by the removed amount).
    ''' </summary>
    <Test>
    Public Sub RemovedEntryRebasesTheLaterOne()
        Dim cert = Setup()
        Try
            Dim texts As New List(Of String)
            ' With "50" queued, the first document in the payment dialog pays 50 and every later
            ' one pays its remaining balance.
            Using form As New xFEC1130010(), boxes = Answer(texts, "50")
                Dim uuid = Invoice(True)
                AddToNewEntry(form, {uuid})
                ' SimpleButton1 adds a second entry, which is selected at index 1.
                Member(form, "SimpleButton1").PerformClick()
                Member(form, "GridViewDocRel").SelectRow(1, True)
                Dim invoices As DataTable = Member(form, "GridControl2").DataSource
                Member(form, "GridViewPago").SelectRow(invoices.Rows.IndexOf(invoices.Select("IdDocumento = '" & uuid & "'").Single()), True)
                Member(form, "SimpleButton2").PerformClick()
                Dim pagos As IList = Member(form, "PagosList")
                Assert.AreEqual(2, pagos.Count, String.Join(" | ", texts))
                ' The second entry pays the same invoice, so it is instalment 2, paying the
                ' remaining 116 − 50 = 66.
                Assert.AreEqual("2", CStr(pagos(1).Documentos(0).NumParcialidad))

                Member(form, "GridViewDocRel").SelectRow(0, True)
                ' SimpleButton3 removes the selected first entry, the one that paid 50.
                Member(form, "SimpleButton3").PerformClick()
                Assert.AreEqual(1, pagos.Count, String.Join(" | ", texts))
                Dim doc = pagos(0).Documentos(0)
                ' Rebased as if the 50 never happened: instalment 1, previous balance 116, and 116
                ' − 66 = 50 left unpaid.
                Assert.AreEqual({1D, 116D, 50D}, {CDec(doc.NumParcialidad), CDec(doc.ImpSaldoAnt), CDec(doc.ImpSaldoInsoluto)})
            End Using
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the month's invoices, adds a payment entry and adds the invoices with these UUIDs to it
    ''' (the payment dialog, when it opens, is filled by Answer).
    ''' </summary>
    Private Shared Sub AddToNewEntry(ByVal form As xFEC1130010, ByVal uuids As String())
        form.Show()
        Application.DoEvents()
        Dim mes = Member(form, "teMes")
        ' The month is picked by index Now.Month − 1 from the editor's items, which relies on them
        ' being in calendar order.
        mes.Text = CStr(mes.Properties.Items(Now.Month - 1))
        Member(form, "SeDate").Value = CDec(Now.Year)
        Member(form, "BtnFiltrar").PerformClick()
        Dim invoices As DataTable = Member(form, "GridControl2").DataSource
        Member(form, "SimpleButton1").PerformClick()
        Member(form, "GridViewDocRel").SelectRow(0, True)
        For Each uuid In uuids
            Dim row = invoices.Select(String.Format("IdDocumento = '{0}'", uuid)).Single()
            ' GridView5 turns the table index into a row handle, which is then ticked in
            ' GridViewPago.
            Member(form, "GridViewPago").SelectRow(Member(form, "GridView5").GetRowHandle(invoices.Rows.IndexOf(row)), True)
        Next
        Member(form, "SimpleButton2").PerformClick()
    End Sub

    ''' <summary>The issuer's certificate, the client with its account, a payment series and an invoice type.</summary>
    Private Shared Function Setup() As CLS_CertificadoInfo
        Program.CargaConfiguracion()
        MOD_General.gSinfConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        Dim certBAL As New CLS_CertificadoBAL()
        Dim cert = certBAL.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certBAL.Save(cert)
        ' Inserts only when the table is empty, so repeated Setup runs add nothing more.
        PaymentTests.Scalar("INSERT INTO SINF_GENERALCONFIG (CveCtaMayorClientes) SELECT @p WHERE NOT EXISTS (SELECT 1 FROM SINF_GENERALCONFIG)", "105")
        ' Inserts the public client only when its RFC is not already present.
        PaymentTests.Scalar("INSERT INTO EBOOK_CLIENTES (RFC, NombreComercial, CveCtaContable) SELECT @p, 'PUBLICO EN GENERAL', '105-001' WHERE NOT EXISTS (SELECT 1 FROM EBOOK_CLIENTES WHERE RFC = @p)", "XAXX010101000")
        ' A payment series is created only when none exists whose receipt type has TipoCfd 4.
        If CLng(PaymentTests.Scalar("SELECT COUNT(*) FROM FACTURAK_SERIES s JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType WHERE t.TipoCfd = @p", 4)) = 0 Then
            Dim tipo = CInt(PaymentTests.Scalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, TipoCfd, TipoOperacion) VALUES ('Pago', @p, 4) RETURNING Id", 4))
            Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = "P" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .OperationType = tipo}, True)
        End If
        ' Every Setup inserts another invoice type row, and factura always points at the newest
        ' one.
        factura = CInt(PaymentTests.Scalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, TipoCfd) VALUES ('Factura', @p) RETURNING Id", 1))
        Return cert
    End Function

    ''' <summary>A PPD invoice of 116.00 stamped by the program, posted to receivables when Post; its UUID.</summary>
    Private Shared Function Invoice(ByVal Post As Boolean) As String
        ' A fresh series for each invoice, so each one starts at folio 1.
        Dim serie As New CLS_SerieInfo With {.Serie = "I" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .OperationType = factura}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim sucursal = CInt(PaymentTests.Scalar("INSERT INTO FACTURAK_SUCURSALES (Nombre, Rfc, CodigoPostal) VALUES ('Matriz', 'AAA010101AAA', '06000') RETURNING Id", 0))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .ExpedidoEn = New CLS_SucursalBAL().GetSucursal(sucursal),
                                              .FormaPago = "99", .MetodoPago = "PPD", .Moneda = "MXN", .UsoCFDI = "S01",
                                              .Subtotal = 100, .TotalIva = 16, .TotalImporte = 116, .GranTotal = 116}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        ' Save returns the operation Id; the operation is reloaded and stamped, and the result
        ' carries its UUID and folio.
        Dim c = bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
        If Post Then
            Dim o = bal.GetOperacion(serie, c.OperationId)
            ' Posts the invoice to receivables and keeps the resulting policy folio on the
            ' operation, which UpdateFolioPolizaCXC then stores.
            o.cxcFolioPoliza = New CLS_ContabilizaBAL().ContabilizaFactura("FV", New CLS_ContabilizaBAL().ObtenInfoFACTURA(c.FolioSeries, c.FolioNumber))
            bal.UpdateFolioPolizaCXC(o, False)
        End If
        Return c.UUID
    End Function

    ''' <summary>
    ''' Fills the payment dialog (xFEC1120010) once it has loaded: each document paid the next of the
    ''' amounts given, else in full; form of payment 03, accepted. Every other modal box is answered OK
    ''' (Yes where it asks) and its text kept.
    ''' </summary>
    Private Shared Function Answer(ByVal texts As List(Of String), ByVal ParamArray amounts As String()) As Timer
        ' The queue is shared by every payment dialog for the timer's whole life, so each amount
        ' is used only once.
        Dim pays As New Queue(Of String)(amounts)
        ' Keeps a box from being handled again on a later tick while it is still closing.
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                                   If TypeOf box Is xFEC1120010 Then
                                       ' Until cpx holds text the dialog counts as still loading,
                                       ' and it is retried on the next tick.
                                       If String.IsNullOrEmpty(Member(box, "cpx")) Then Continue For
                                       answered.Add(box)
                                       ' The inner DataGridView is read from the grid control's
                                       ' private Grid field so that its cells can be edited
                                       ' directly.
                                       Dim grid As DataGridView = GetType(DevExpress.XtraGrid.GridControl).GetField("Grid", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Member(box, "GridControl1"))
                                       Dim column = grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = "ImpPagado").Index
                                       For Each r As DataGridViewRow In grid.Rows
                                           grid.CurrentCell = r.Cells(column)
                                           ' Each amount is typed through the grid's editing
                                           ' control between BeginEdit and EndEdit, so the edit is
                                           ' committed the same way as user input.
                                           grid.BeginEdit(True)
                                           grid.EditingControl.Text = If(pays.Count > 0, pays.Dequeue(), CStr(CType(r.DataBoundItem, DataRowView)("ImpSaldoAnt")))
                                           grid.EndEdit()
                                       Next
                                       Member(box, "FormaDePagoTextEdit").Text = "03"
                                       Member(box, "ValidarEditarCommandBarItem").PerformClick()
                                       ' If validation does not leave DialogResult at OK, the
                                       ' dialog is closed so that the test does not hang.
                                       If box.DialogResult <> DialogResult.OK Then box.Close()
                                   Else
                                       answered.Add(box)
                                       ' A box's text is taken as its title plus every private
                                       ' string field, since its message field is not known by
                                       ' name.
                                       texts.Add(box.Text & ": " & String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                                       Dim buttons = box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).FirstOrDefault(Function(f) f.FieldType Is GetType(MessageBoxButtons))
                                       ' OK for OK/Cancel boxes and Yes for all others.
                                       box.DialogResult = If(buttons IsNot Nothing AndAlso CType(buttons.GetValue(box), MessageBoxButtons) = MessageBoxButtons.OKCancel, DialogResult.OK, DialogResult.Yes)
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Looks only at members visible from the runtime type, so private members declared in a base
    ''' class are not found, and a name with neither a property nor a field fails on GetValue.
    ''' </summary>
    Private Shared Function Member(ByVal form As Form, ByVal name As String) As Object
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = form.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(form)
        Return form.GetType().GetField(name, flags).GetValue(form)
    End Function

End Class
