' Tests that drive the payment screens as a user would, with no human at the keyboard. Answer and
' PayAll start 100 ms WinForms timers. Their ticks run while a modal dialog's message loop is
' pumping, so they can fill or answer dialogs that a blocking PerformClick or GenerarPago has
' opened. Member reaches non-public controls by reflection, and Scalar checks results with direct
' SQL against the configured system database. PaymentSetup stores the test certificate in the
' certificate field and builds two stamped invoices. Each caller pairs it with PaymentTeardown in
' a Finally, which deletes that same certificate.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

<TestFixture>
Public Class PaymentTests

    ''' <summary>
    ''' Three folders up from the test output directory, the Data folder holds csd.cer and csd.key,
    ''' the certificate pair loaded by the stamping tests.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    ''' <summary>
    ''' The payment chain of an operation: the header screen (xFEC1020010) leaves the operation's
    ''' header of the system's CFDI version; the payment (xFEC1040010), user (xFEC1080010) and branch
    ''' (xFEC1100010) screens add a row through their dialog, edit it and delete it.
    ''' </summary>
    <Test>
    Public Sub PaymentChainAddsEditsAndDeletesRows()
        ' The configuration is loaded before the first Scalar call, because Scalar and the screens
        ' read the system connection string from it.
        Program.CargaConfiguracion()
        ' A random seven-digit operation keeps the rows this run creates apart from those of
        ' earlier runs, so the count below can expect exactly one.
        Dim op = New Random().Next(1000000, 9999999)
        Using header As New xFEC1020010 With {.OperationID = op, .BookID = 7}
            ' Show runs the form's load. DoEvents lets its queued messages finish before the Using
            ' disposes the form.
            header.Show()
            Application.DoEvents()
        End Using
        Assert.AreEqual(1L, Scalar("SELECT COUNT(*) FROM CFDI_DOCTO_ENCABEZADO_RP WHERE Operacion_Id = @p AND Operacion_Book_Id = 7 AND Version = '4.0'", op))

        ' Each Walk passes the add, edit and delete buttons, the dialog's save button and the
        ' dialog fields. The query reads the field that receives the first name.
        Walk(New xFEC1040010 With {.OperationID = op}, {"bt_nuevoPago", "bt_editarPago", "bt_eliminarPago"}, "bas",
             {"cliModelo", "cliTipoDoc", "_NcliTipoDocDest", "cliPorcentaje"}, "SELECT ModelDocterceros FROM CFDI_DOCTO_PAGOS_RP WHERE OperationID = @p", op)
        Walk(New xFEC1080010 With {.OperationID = op}, {"RibbonAdd", "RibbonSaveItem", "RibbonDelete"}, "BarButtonItem7",
             {"bxw", "bxu"}, "SELECT Usuario FROM CFDI_DOCTO_USUARIOS_RP WHERE PayrollsTotal_PayrollID = @p", op)
        Walk(New xFEC1100010 With {.OperationID = op}, {"bbiNuevo", "bbiModificar", "bbiEliminar"}, "btnBorrador",
             {"cfw", "cfx", "cfu", "cfr"}, "SELECT Domicilio FROM CFDI_DOCTO_SUCURSALES_RP WHERE OperationID = @p", op)
    End Sub

    ''' <summary>
    ''' Receipts pending stamping (XFEC1000110): a payment receipt of the day that the SAT doesn't know
    ''' is listed; stamping it makes a new receipt of its series that pays the same invoice and
    ''' substitutes it, and the row shows the new UUID.
    ''' </summary>
    <Test>
    Public Sub PendingReceiptIsListedAndStampedAgain()
        Program.CargaConfiguracion()
        Dim certBAL As New CLS_CertificadoBAL()
        ' The certificate is processed from the Data files and saved. The Finally at the end
        ' deletes it even when an assert fails.
        Dim cert = certBAL.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certBAL.Save(cert)
        Try
            Dim invoice = StampedInvoice()
            ' Scalar always binds a parameter named p, so statements that use none still pass a
            ' dummy 0.
            Dim tipo = CInt(Scalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, TipoCfd, TipoOperacion) VALUES ('Pago', 4, 4) RETURNING Id", 0))
            ' A fresh series of "P" plus eight uppercase hex digits starts at folio 1 and cannot
            ' clash with any series from earlier runs.
            Dim serie As New CLS_SerieInfo With {.Serie = "P" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .OperationType = tipo}
            Call New CLS_SerieBAL().Save(serie, True)
            Dim bal As New CLS_RecepcionPagosBAL()
            Dim pago As New CLS_Pago With {.FechaPago = Now.ToString("yyyy-MM-ddTHH:mm:ss"), .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = "116"}
            ' The payment settles the whole invoice: a previous balance of 116 less 116 paid
            ' leaves an unpaid balance of 0.
            pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = invoice.UUID, .Serie = invoice.FolioSeries, .ImpSaldoAnt = "116", .ImpPagado = "116", .ImpSaldoInsoluto = "0"})
            Dim cfdi As XNamespace = "http://www.sat.gob.mx/cfd/4"
            ' A minimal 4.0 Comprobante of type P holds only the payment complement that
            ' ConvertPagotoCFDPago builds. It is stored as the XML of the pending receipt, which
            ' the stamping step reads back.
            Dim xml = New XElement(cfdi + "Comprobante", New XAttribute("Version", "4.0"), New XAttribute("TipoDeComprobante", "P"), New XAttribute("Total", "0"),
                                   New XElement(cfdi + "Complemento", bal.ConvertPagotoCFDPago(New List(Of CLS_Pago) From {pago}))).ToString()
            ' A random UUID that was never stamped is what makes this receipt one the SAT does not
            ' know.
            Dim pending = Guid.NewGuid().ToString().ToUpper()
            Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                  cmd As New NpgsqlCommand("INSERT INTO FACTURAK_COMPROBANTES (ComprobanteBookId, FolioSeries, FolioNumber, UUID, CFDXML, InvoiceDate, EmisorRFC, ReceptorRfc, ReceptorName) " &
                                           "VALUES (1, @s, 1, @u, @x, now(), 'AAA010101AAA', 'XAXX010101000', 'PUBLICO EN GENERAL')", cn)
                cmd.Parameters.AddWithValue("s", serie.Serie)
                cmd.Parameters.AddWithValue("u", pending)
                cmd.Parameters.AddWithValue("x", xml)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using

            ' Answer(Nothing) fills no dialog. It only answers Yes to every modal box that
            ' stamping raises, until the Using disposes its timer.
            Using form As New xFEC1000110(), boxes = Answer(Nothing)
                form.Show()
                Member(form, "SubmitSimpleButton").PerformClick()
                Dim table As DataTable = Member(form, "dtComprobantesParaPagar")
                ' Single demands exactly one listed row with the pending UUID, so a missing or
                ' duplicated listing fails here.
                Dim row = table.Select(String.Format("[Folio Fiscal] = '{0}'", pending)).Single()
                Dim view = Member(form, "GridView1")
                ' GetRowHandle turns the row's index in the DataTable into the view's row handle,
                ' which is what the check-mark selection takes.
                Member(form, "GridCheckMarksSelection").SelectRow(view.GetRowHandle(table.Rows.IndexOf(row)), True)
                Member(form, "AddPagoButtonItem").PerformClick()

                Assert.IsTrue(CBool(row("Orden SAT")))
                ' After stamping, the row's Folio Fiscal holds the new UUID, so the new receipt is
                ' fetched by it.
                Dim stamped = XDocument.Parse(New CLS_ComprobanteBAL().GetComprobanteByUUID(CStr(row("Folio Fiscal"))).CFDXML)
                Assert.AreEqual(serie.Serie, CStr(stamped.Root.Attribute("Serie")))
                ' The CfdiRelacionado pointing at the pending UUID is what makes the new receipt a
                ' substitute for it.
                Assert.AreEqual(pending, CStr(stamped.Descendants().Single(Function(e) e.Name.LocalName = "CfdiRelacionado").Attribute("UUID")))
                Assert.AreEqual(invoice.UUID, CStr(stamped.Descendants().Single(Function(e) e.Name.LocalName = "DoctoRelacionado").Attribute("IdDocumento")))
            End Using
        Finally
            certBAL.Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Generating a payment (cls_RecepcionPagos.GenerarPago): two stamped PPD invoices of one client go to
    ''' the payment dialog (xFEC1120010) with their balances; paying both in full there, the payment is
    ''' saved, stamped through the payment complement path and linked to its receipt.
    ''' </summary>
    <Test>
    Public Sub PaymentForTwoInvoicesIsGeneratedAndStamped()
        Dim invoices = PaymentSetup()
        Try
            ' The fully qualified name picks the WinForms CLS_RecepcionPagos over any type of that
            ' name in the imported business namespaces.
            Dim pago As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CLS_RecepcionPagos = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CLS_RecepcionPagos()
            Dim operacion As CLS_OperacionInfo = Nothing
            Dim ok As Boolean
            Dim texts As New List(Of String)
            ' The same list collects both the dialog's message texts and any exception from
            ' PayAll, so a failed assert shows what went wrong. An extra of 0 pays each balance
            ' exactly.
            Using Answer(Sub(dialog) PayAll(dialog, 0, texts), texts)
                ok = pago.GenerarPago(invoices, operacion, True)
            End Using
            Assert.IsTrue(ok, String.Join(" | ", texts))
            ' The receptor's RFC is shared by every setup run, so ORDER BY Id DESC LIMIT 1 picks
            ' the payment just generated.
            Dim row = Scalar("SELECT ComprobanteId FROM FACTURAK_PAGOS WHERE RFC = @p ORDER BY Id DESC LIMIT 1", invoices(0).Receptor.Rfc)
            Dim receipt = New CLS_ComprobanteBAL().GetComprobante(New CLS_ComprobanteInfo With {.Id = CInt(row), .ComprobanteBookId = CInt(Scalar("SELECT ComprobanteBookId FROM FACTURAK_PAGOS WHERE ComprobanteId = @p", row))})
            Dim docs = XDocument.Parse(receipt.CFDXML).Descendants().Where(Function(e) e.Name.LocalName = "DoctoRelacionado").ToList()
            ' AreEquivalent ignores order and needs both invoice UUIDs and nothing more, one
            ' DoctoRelacionado each.
            CollectionAssert.AreEquivalent(invoices.Select(Function(o) o.UUID), docs.Select(Function(e) CStr(e.Attribute("IdDocumento"))))
            ' With extra 0, each document pays its 116 balance, leaving 116 − 116 = 0 unpaid.
            Assert.IsTrue(docs.All(Function(e) CDec(e.Attribute("ImpSaldoInsoluto")) = 0))

            ' Stamping the payment again (TimbrarPago) makes a new receipt of the same folio for it.
            Dim idp = CInt(Scalar("SELECT Id FROM FACTURAK_PAGOS WHERE ComprobanteId = @p", row))
            ' Clearing the list keeps the second assertion's message to the texts of this run.
            texts.Clear()
            ' With an extra of −1, PayAll's loop runs up to −1, so no cell is edited. It only sets
            ' the payment form and accepts.
            Using Answer(Sub(dialog) PayAll(dialog, -1, texts), texts)
                ok = pago.TimbrarPago(invoices, operacion, idp)
            End Using
            Assert.IsTrue(ok, String.Join(" | ", texts))
            ' The same payment row now points at the new receipt. The receipt is read back in the
            ' first receipt's book.
            Dim again = New CLS_ComprobanteBAL().GetComprobante(New CLS_ComprobanteInfo With {.Id = CInt(Scalar("SELECT ComprobanteId FROM FACTURAK_PAGOS WHERE Id = @p", idp)), .ComprobanteBookId = receipt.ComprobanteBookId})
            Assert.AreNotEqual(receipt.UUID, again.UUID)
            Assert.AreEqual(receipt.FolioNumber, again.FolioNumber)
        Finally
            PaymentTeardown()
        End Try
    End Sub

    ''' <summary>
    ''' The payment dialog refuses an amount above a document's balance: the message says so, the dialog
    ''' stays open and no payment is generated.
    ''' </summary>
    <Test>
    Public Sub AmountAboveBalanceIsRefused()
        Dim invoices = PaymentSetup()
        Try
            Dim texts As New List(Of String)
            ' The always-true @p = @p only gives Scalar's bound parameter a use, so this counts
            ' every payment row.
            Dim before = Scalar("SELECT COUNT(*) FROM FACTURAK_PAGOS WHERE @p = @p", 0)
            Dim ok As Boolean
            ' An extra of 1 asks each document to pay 117 against a balance of 116, which the
            ' dialog must refuse.
            Using Answer(Sub(dialog) PayAll(dialog, 1, texts), texts)
                ok = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CLS_RecepcionPagos().GenerarPago(invoices, Nothing, True)
            End Using
            Assert.IsFalse(ok)
            Assert.IsTrue(texts.Any(Function(t) t.Contains("menor al Actual Saldo")), String.Join(" | ", texts))
            ' An unchanged count shows that no payment row was written.
            Assert.AreEqual(before, Scalar("SELECT COUNT(*) FROM FACTURAK_PAGOS WHERE @p = @p", 0))
        Finally
            PaymentTeardown()
        End Try
    End Sub

    ''' <summary>
    ''' This field is set by PaymentSetup and read by PaymentTeardown, so it only holds the
    ''' certificate of the current test.
    ''' </summary>
    Private certificate As CLS_CertificadoInfo

    ''' <summary>Two PPD invoices of one client, stamped, posted, the client in the accounting book.</summary>
    Private Function PaymentSetup() As List(Of CLS_OperacionInfo)
        Program.CargaConfiguracion()
        ' The gSinf connection string is pointed at the same system database, so the parts of
        ' payment generation that read it see the rows inserted here.
        LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.MOD_General.gSinfConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        Dim certBAL As New CLS_CertificadoBAL()
        certificate = certBAL.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certBAL.Save(certificate)
        ' The insert only runs when SINF_GENERALCONFIG is empty, so repeated runs keep a single
        ' row.
        Scalar("INSERT INTO SINF_GENERALCONFIG (CveCtaMayorClientes) SELECT @p WHERE NOT EXISTS (SELECT 1 FROM SINF_GENERALCONFIG)", "105")
        ' A series whose comprobante type has TipoCfd 4 is created only when none exists yet, and
        ' later runs reuse it.
        If CLng(Scalar("SELECT COUNT(*) FROM FACTURAK_SERIES s JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType WHERE t.TipoCfd = @p", 4)) = 0 Then
            Dim tipo = CInt(Scalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, TipoCfd, TipoOperacion) VALUES ('Pago', @p, 4) RETURNING Id", 4))
            Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = "P" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .OperationType = tipo}, True)
        End If
        ' The client is inserted only if its RFC is absent.
        Scalar("INSERT INTO EBOOK_CLIENTES (RFC, NombreComercial, CveCtaContable) SELECT @p, 'PUBLICO EN GENERAL', '105-001' WHERE NOT EXISTS (SELECT 1 FROM EBOOK_CLIENTES WHERE RFC = @p)", "XAXX010101000")
        Dim invoices As New List(Of CLS_OperacionInfo)
        For i = 1 To 2
            Dim c = StampedInvoice()
            ' The operation behind each stamped invoice is reloaded through its series. Its stamp
            ' data is then copied back onto it: UUID, folio and a total of 116 (100 plus 16% VAT).
            Dim serie = New CLS_SerieBAL().GetSeriesBySerie(c.FolioSeries)
            Dim o = New CLS_OperacionBAL().GetOperacion(serie, c.OperationId)
            o.UUID = c.UUID : o.FolioSerie = c.FolioSeries : o.FolioNumber = CInt(c.FolioNumber) : o.TotalImporte = 116D
            o.TipoComprobante = New CLS_TipoComprobanteInfo With {.TipoCfd = TypeCFD.Facturas}
            ' Each invoice gets its own policy folio, POL-1 and POL-2.
            o.cxcFolioPoliza = "POL-" & i
            invoices.Add(o)
        Next
        Return invoices
    End Function

    Private Sub PaymentTeardown()
        Call New CLS_CertificadoBAL().Delete(certificate)
    End Sub

    ''' <summary>Once the dialog has loaded (it has read the client's account, cpx), pays each document its balance plus extra in the grid (none when extra is negative), then accepts.</summary>
    Private Shared Sub PayAll(ByVal dialog As Form, ByVal extra As Decimal, ByVal texts As List(Of String))
        ' The timer polls every 100 ms until the dialog's cpx member is non-empty. It is then
        ' disposed at once, so the body runs a single time.
        Dim wait As New Timer With {.Interval = 100}
        AddHandler wait.Tick, Sub()
                                  If String.IsNullOrEmpty(Member(dialog, "cpx")) Then Return
                                  wait.Dispose()
                                  Try
                                      ' typed into the Importe pagado cell of each document, as a user does
                                      Dim grid As DataGridView = GetType(DevExpress.XtraGrid.GridControl).GetField("Grid", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Member(dialog, "GridControl1"))
                                      Dim column = grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = "ImpPagado").Index
                                      For i = 0 To If(extra < 0, -1, grid.Rows.Count - 1)
                                          ' Each row's previous balance comes from the bound
                                          ' DataRowView. A balance of 116 with an extra of 1 is
                                          ' typed as "117".
                                          Dim saldo = CDec(CType(grid.Rows(i).DataBoundItem, DataRowView)("ImpSaldoAnt"))
                                          grid.CurrentCell = grid.Rows(i).Cells(column)
                                          grid.BeginEdit(True)
                                          ' Invariant culture always writes a dot as the decimal
                                          ' separator, whatever the thread culture is.
                                          grid.EditingControl.Text = (saldo + extra).ToString(Globalization.CultureInfo.InvariantCulture)
                                          grid.EndEdit()
                                      Next
                                      Member(dialog, "FormaDePagoTextEdit").Text = "03"
                                      Member(dialog, "ValidarEditarCommandBarItem").PerformClick()
                                  Catch ex As Exception
                                      ' An exception thrown inside the tick is stored in texts
                                      ' rather than left to escape from the timer handler.
                                      texts.Add(ex.ToString())
                                  End Try
                                  ' Closing a dialog that did not end with OK lets the blocked
                                  ' GenerarPago or TimbrarPago call return, for example after a
                                  ' refused amount.
                                  If dialog.DialogResult <> DialogResult.OK Then dialog.Close()
                              End Sub
        wait.Start()
    End Sub

    ''' <summary>An operation of 100.00 plus 16% VAT issued at a branch, in a series of its own, stamped by the program.</summary>
    Private Shared Function StampedInvoice() As CLS_ComprobanteInfo
        ' Each call makes its own "I" series at folio 1. The stamped invoice is then the only
        ' comprobante of that series.
        Dim serie As New CLS_SerieInfo With {.Serie = "I" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        ' A branch row is inserted on each call. GetSucursal reads it back as the invoice's place
        ' of issue.
        Dim sucursal = CInt(Scalar("INSERT INTO FACTURAK_SUCURSALES (Nombre, Rfc, CodigoPostal) VALUES ('Matriz', 'AAA010101AAA', '06000') RETURNING Id", 0))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .ExpedidoEn = New CLS_SucursalBAL().GetSucursal(sucursal),
                                              .FormaPago = "99", .MetodoPago = "PPD", .Moneda = "MXN", .UsoCFDI = "S01"}
        ' Two units at 50 make an amount of 100, and 16% VAT on it is 16, for a total of 116.
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        ' Save returns the operation id that GetOperacion needs. CreateCfdWithLorvavexLibrary2
        ' stamps the reloaded operation and returns its comprobante.
        Return bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
    End Function

    ''' <summary>
    ''' Adds a row through the screen's dialog, edits it, deletes it; query reads the row's first field.
    ''' </summary>
    Private Shared Sub Walk(ByVal form As Form, ByVal buttons As String(), ByVal save As String, ByVal fields As String(), ByVal query As String, ByVal op As Integer)
        ' The Using disposes the screen once all three steps have run, even when an assert fails.
        Using form
            form.Show()
            ' Take(2) runs the add and edit buttons through the fill dialog. The delete button
            ' comes last, with no fill.
            For Each button In buttons.Take(2)
                Using Answer(Sub(dialog)
                                 For Each f In fields
                                     ' Each field gets the button name plus the field name, and
                                     ' cliPorcentaje gets "5". After bt_nuevoPago, cliModelo holds
                                     ' "bt_nuevoPagocliModelo", which the assert below expects
                                     ' from the query.
                                     Member(dialog, f).Text = If(f = "cliPorcentaje", "5", button & f)
                                 Next
                                 ' BeginInvoke delays the save click until the fill returns and
                                 ' the dialog's message loop takes it up again.
                                 dialog.BeginInvoke(New Action(Sub() Member(dialog, save).PerformClick()))
                             End Sub)
                    Member(form, button).PerformClick()
                End Using
                ' The button name in the assert message shows whether the add or the edit step
                ' failed.
                Assert.AreEqual(button & fields(0), Scalar(query, op), button)
            Next
            Using Answer(Nothing)
                Member(form, buttons(2)).PerformClick()
            End Using
            ' ExecuteScalar returns Nothing when the query finds no row, so a null result shows
            ' the row was deleted.
            Assert.IsNull(Scalar(query, op), buttons(2))
        End Using
    End Sub

    ''' <summary>
    ''' Fills the first dialog that opens and answers Yes to each message box.
    ''' </summary>
    Private Shared Function Answer(ByVal fill As Action(Of Form), Optional ByVal texts As List(Of String) = Nothing) As Timer
        ' The answered list keeps a form from being handled again on later ticks while it is still
        ' open, for instance while its delayed save is pending.
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Only visible modal forms are handled, so the screen under test,
                               ' shown modelessly, is never answered or closed.
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                                   answered.Add(box)
                                   If TypeOf box Is LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm AndAlso fill IsNot Nothing Then
                                       fill(box)
                                   Else
                                       ' The texts record each box's title and the values of its
                                       ' private string fields, which is how message texts reach
                                       ' the asserts.
                                       If texts IsNot Nothing Then texts.Add(box.Text & ": " & String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                                       ' Setting DialogResult on a modal form closes it and ends
                                       ' its ShowDialog call.
                                       box.DialogResult = DialogResult.Yes
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The timer is returned so that the caller's Using disposes it and answering stops.
        Return t
    End Function

    Friend Shared Function Scalar(ByVal SQL As String, ByVal p As Object) As Object
        ' Each call opens and closes its own connection, so calls made from timer ticks and from
        ' the test share no state.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            cmd.Parameters.AddWithValue("p", p)
            cn.Open()
            ' ExecuteScalar returns the first column of the first row, Nothing when there is no
            ' row, and DBNull for a null value.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Member(ByVal form As Form, ByVal name As String) As Object
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim t = form.GetType()
        ' A property is looked up first, then a field, public or not. A name that matches neither
        ' makes GetField return Nothing, and the GetValue call then fails.
        Dim p = t.GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(form)
        Return t.GetField(name, flags).GetValue(form)
    End Function

End Class
