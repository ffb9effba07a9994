Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Payment receipts (CLS_InvoicesPagos and the CLS_RecepcionPagosBAL members it calls): a payment
''' of a stamped PPD invoice is stamped as a receipt, sent by e-mail to the local SMTP server (smtp.sh).
''' </summary>
<TestFixture>
Public Class PaymentReceiptTests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Dim bal As New CLS_CertificadoBAL()
        cert = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        bal.Save(cert)
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveCertificate()
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

    ''' <summary>An operation of the receiver Rfc, in a series of its own, saved and read back.</summary>
    Private Shared Function SavedOperation(ByVal MetodoPago As String, ByVal Rfc As String) As CLS_OperacionInfo
        Dim serie As New CLS_SerieInfo With {.Serie = "R" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = Rfc, .RazonSocial = "CLIENTE " & Rfc},
                                              .FormaPago = "99", .MetodoPago = MetodoPago, .Moneda = "MXN", .UsoCFDI = "S01"}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        Return bal.GetOperacion(serie, bal.Save(serie, op))
    End Function

    ''' <summary>
    ''' A saved payment of the stamped PPD invoice, stamped as a receipt of its own operation and
    ''' joined to it (as cls_RecepcionPagos.TimbrarPago does); the receiver is a client of its own with
    ''' the given e-mail.
    ''' </summary>
    Private Shared Function StampedPayment(ByVal Email As String) As CLS_Pago
        Dim Rfc = "EMI010101" & Guid.NewGuid().ToString("N").Substring(0, 3).ToUpper()
        Using cn As New Npgsql.NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
              cmd As New Npgsql.NpgsqlCommand("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Email) VALUES (@r, @r, @e)", cn)
            cmd.Parameters.AddWithValue("r", Rfc)
            cmd.Parameters.AddWithValue("e", Email)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
        Dim invoice = New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(SavedOperation("PPD", Rfc))
        Dim bal As New CLS_RecepcionPagosBAL()
        Dim pago As New CLS_Pago With {.FechaPago = Now.ToString("yyyy-MM-ddTHH:mm:ss"), .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = "116"}
        pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = invoice.UUID, .Serie = invoice.FolioSeries, .ImpSaldoAnt = "116", .ImpPagado = "116", .ImpSaldoInsoluto = "0"})
        bal.Save(New List(Of CLS_Pago) From {pago})
        Dim op = SavedOperation("PUE", Rfc)
        op.Detalle.Clear()
        Dim receipt = bal.CreateCfdWithLorvavexLibrary2(op, bal.ConvertPagotoCFDPago(New List(Of CLS_Pago) From {pago}), Nothing)
        bal.UpdatePagoGen(pago.Id, receipt.Id, receipt.ComprobanteBookId, op.Id)
        Return bal.GetComplementoByNumDoc(pago.Id)
    End Function

    ''' <summary>Runs the action answering each message box it opens with Yes; returns how many it answered.</summary>
    Private Shared Function Answering(ByVal Action As Action) As Integer
        Dim count As Integer
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            count += 1
                                            box.DialogResult = DialogResult.Yes
                                        Next
                                    End Sub
            answer.Start()
            Action()
        End Using
        Return count
    End Function

    ''' <summary>
    ''' The stamped receipt of a payment is in the month's issued list and the month's payment report;
    ''' sending it from the receipts' grid (CLS_InvoicesPagos.EvioPagoF) reaches the receiver's address
    ''' at the local SMTP server with its PDF and XML; a payment that isn't stamped sends nothing.
    ''' </summary>
    <Test>
    Public Sub StampedReceiptIsListedAndSentByMail()
        Dim address = String.Format("pago-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim pago = StampedPayment(address)
        Dim bal As New CLS_RecepcionPagosBAL()
        Assert.AreEqual(1, New CLS_ComprobanteBAL().GetComprobantesEmitidosTable(Now.Year, Now.Month).Select("Id = " & pago.ComprobanteId).Length)
        Assert.AreEqual(1, bal.GetRepSubPagosAnt(CStr(Now.Year), CStr(Now.Month)).Select("Pago = " & pago.Id).Length)

        Answering(Sub() Call New CLS_InvoicesPagos().EvioPagoF(CStr(pago.Id)))

        Dim receipt = New CLS_ComprobanteBAL().GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)
        Dim mails = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(address)).ToList()
        Assert.AreEqual(1, mails.Count)
        Dim name = New CLS_ComprobanteBAL().GetComprobanteOutputFileName(receipt)
        StringAssert.Contains(name & ".pdf", mails(0))
        StringAssert.Contains(name & ".xml", mails(0))

        Dim unstamped As New CLS_Pago With {.FechaPago = pago.FechaPago, .Monto = "1"}
        bal.Save(New List(Of CLS_Pago) From {unstamped})
        Assert.AreEqual(0, bal.EnvioCorreoPago(unstamped.Id, address, False, False, True, String.Empty, String.Empty))
    End Sub

    ''' <summary>
    ''' Cancelling a receipt from the grid (CLS_InvoicesPagos.CancelarPago, no questions) cancels its
    ''' CFDI at the PAC and it reads back cancelled; a payment that doesn't exist cancels nothing and
    ''' says so.
    ''' </summary>
    <Test>
    Public Sub ReceiptIsCancelled()
        Dim pago = StampedPayment("cancel@example.test")
        Dim invoices As New CLS_InvoicesPagos()

        Answering(Sub() invoices.CancelarPago(CStr(pago.Id), False))

        Dim receipt = New CLS_ComprobanteBAL().GetComprobanteByBookIdNum_Doc(pago.ComprobanteId, pago.ComprobanteBookId)
        Assert.IsTrue(receipt.IsCancelled)
        Assert.AreEqual("Cancelado", New CLS_ComprobanteBAL().EstatusAnteSAT(receipt.EmisorRFC, receipt.ReceptorRfc, receipt.Total, receipt.UUID))
        Assert.AreEqual(1, Answering(Sub() invoices.CancelarPago("0", False)))
    End Sub

    ''' <summary>
    ''' Deleting from the grid (CLS_InvoicesPagos.SuprimirPago, no questions) removes the payment with
    ''' its documents; several ids at once are refused and delete nothing.
    ''' </summary>
    <Test>
    Public Sub PaymentIsDeletedOneAtATime()
        Dim bal As New CLS_RecepcionPagosBAL()
        Dim pagos As New List(Of CLS_Pago)
        For i = 1 To 2
            Dim pago As New CLS_Pago With {.FechaPago = Now.ToString("yyyy-MM-ddTHH:mm:ss"), .Monto = "10"}
            pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = Guid.NewGuid().ToString().ToUpper(), .ImpPagado = "10"})
            pagos.Add(pago)
        Next
        bal.Save(pagos)
        Dim invoices As New CLS_InvoicesPagos()

        Assert.AreEqual(1, Answering(Sub() invoices.SuprimirPago(pagos(0).Id & "," & pagos(1).Id, False)))
        Assert.IsNotNull(bal.GetComplementoByNumDoc(pagos(0).Id))

        invoices.SuprimirPago(CStr(pagos(0).Id), False)

        Assert.IsNull(bal.GetComplementoByNumDoc(pagos(0).Id))
        Assert.IsEmpty(bal.GetDocumentsByUUID(pagos(0).Documentos(0).IdDocumento))
        Assert.IsNotNull(bal.GetComplementoByNumDoc(pagos(1).Id))
    End Sub

End Class
