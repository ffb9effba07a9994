Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The CFDI core: an operation of the test database becomes a sealed CFDI that the PAC stand-in
''' stamps (with the test CSD under tests/Data), is cancelled and its status read back.
''' </summary>
<TestFixture>
Public Class CfdiCoreTests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    Private Const RfcEmisor As String = "AAA010101AAA"

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
    End Sub

    Private Shared Function SaveCertificate(ByVal KeyFile As String) As CLS_CertificadoInfo
        Dim bal As New CLS_CertificadoBAL()
        Dim info = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        If KeyFile IsNot Nothing Then info.PrivateKey = File.ReadAllBytes(Path.Combine(DataDir, KeyFile))
        bal.Save(info)
        Return info
    End Function

    ''' <summary>
    ''' A series of its own and an operation with one line of 100.00 plus 16% VAT, saved in the test
    ''' database and read back as the screens read it.
    ''' </summary>
    Private Shared Function SavedOperation() As CLS_OperacionInfo
        Dim serie As New CLS_SerieInfo With {.Serie = "T" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = RfcEmisor, .NextFolio = 7}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        Return bal.GetOperacion(serie, bal.Save(serie, op))
    End Function

    ''' <summary>
    ''' The invoicing path (xFEC500210, xFEC540011): the operation is sealed, stamped and stored; the
    ''' comprobante is found by its UUID, the folio comes from the series and the operation is marked
    ''' generated; the SAT status answers Vigente.
    ''' </summary>
    <Test>
    Public Sub OperationBecomesAStampedComprobanteFoundByItsUUID()
        Dim cert = SaveCertificate(Nothing)
        Try
            Dim op = SavedOperation()
            Dim cfd = New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(op)

            Dim read = New CLS_ComprobanteBAL().GetComprobanteByUUID(cfd.UUID)
            Assert.AreEqual(cfd.Id, read.Id)
            StringAssert.Contains("TimbreFiscalDigital", read.CFDXML)
            Assert.AreEqual("4.0", read.Version)
            Assert.AreEqual(7, read.FolioNumber)
            Assert.AreEqual(116D, read.Total)
            Assert.AreEqual(cert.SerialNumber, read.CertificateSerialNumber)
            Assert.AreEqual(RfcEmisor, read.EmisorRFC)
            Dim again = New CLS_OperacionBAL().GetOperacion(op.Serie, op.Id)
            Assert.IsTrue(again.IsGenerated)
            Assert.AreEqual(cfd.Id, again.CfdId)
            Assert.AreEqual(8, New CLS_SerieBAL().GetSeriesBySerie(op.Serie.Serie).NextFolio)
            Assert.AreEqual("Vigente", New CLS_ComprobanteBAL().EstatusAnteSAT(RfcEmisor, "XAXX010101000", 116, cfd.UUID))
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Without a certificate in force at the invoice date nothing is sealed; a seal made with a
    ''' key that is not the certificate's is refused by the PAC with its reason, and the operation
    ''' stays not generated.
    ''' </summary>
    <Test>
    Public Sub MissingCertificateOrWrongSealIsRefused()
        Dim op = SavedOperation()
        op.InvoiceDate = New DateTime(2021, 1, 4)
        Dim ex As Exception = Assert.Throws(Of InvalidOperationException)(Sub() Call New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(op))
        StringAssert.Contains("certificado", ex.Message)
        Assert.AreEqual(7, New CLS_SerieBAL().GetSeriesBySerie(op.Serie.Serie).NextFolio, "no folio taken")

        Dim cert = SaveCertificate("otra-llave.pfx")
        Try
            op.InvoiceDate = DateTime.Now
            ex = Assert.Throws(Of PAC.PACException)(Sub() Call New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(op))
            StringAssert.Contains("sello", ex.Message)
            Assert.IsFalse(New CLS_OperacionBAL().GetOperacion(op.Serie, op.Id).IsGenerated)
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling (CLS_Invoices.Cancel) a stamped CFDI: the PAC answers Cancelado from then on and
    ''' the stored comprobante and its operation read back cancelled; a UUID the PAC never stamped
    ''' is not cancelled.
    ''' </summary>
    <Test>
    Public Sub CancelledComprobanteReadsBackCancelled()
        Dim cert = SaveCertificate(Nothing)
        Try
            Dim op = SavedOperation()
            Dim cfd = New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(op)
            Dim bal As New CLS_ComprobanteBAL()

            Assert.AreEqual(1, bal.CancelaComprobante(cfd, False))

            Assert.AreEqual("Cancelado", bal.EstatusAnteSAT(RfcEmisor, "XAXX010101000", 116, cfd.UUID))
            Dim read = bal.GetComprobanteByUUID(cfd.UUID)
            Assert.IsTrue(read.IsCancelled)
            Assert.IsTrue(read.isCancelledSAT)
            StringAssert.Contains(cfd.UUID, read.AcuseCancelado)
            Assert.IsTrue(New CLS_OperacionBAL().GetOperacion(op.Serie, op.Id).IsCancelled)

            Dim never As New CLS_ComprobanteInfo With {.Id = cfd.Id, .UUID = Guid.NewGuid().ToString().ToUpper(), .EmisorRFC = RfcEmisor}
            Assert.AreEqual(0, bal.CancelaCFDIRetry(never, False))
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' The payment receipt (cls_RecepcionPagos): the payments become a stamped CFDI of type P with the
    ''' Pagos 2.0 complement that names the paid invoice.
    ''' </summary>
    <Test>
    Public Sub PaymentBecomesAStampedReceiptWithItsComplement()
        Dim cert = SaveCertificate(Nothing)
        Try
            Dim op = SavedOperation()
            op.Detalle.Clear()
            Dim pago As New CLS_Pago With {.FechaPago = "2026-12-01T12:00:00", .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = "116"}
            pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = "6F1C1A42-0D5E-4B8C-9A57-3B7F0E1D2C3A", .ImpSaldoAnt = "116", .ImpPagado = "116", .ImpSaldoInsoluto = "0"})
            Dim bal As New CLS_RecepcionPagosBAL()

            Dim cfd = bal.CreateCfdWithLorvavexLibrary2(op, bal.ConvertPagotoCFDPago(New List(Of CLS_Pago) From {pago}), Nothing)

            Dim xml = XDocument.Parse(New CLS_ComprobanteBAL().GetComprobanteByUUID(cfd.UUID).CFDXML)
            Assert.AreEqual("P", CStr(xml.Root.Attribute("TipoDeComprobante")))
            Dim pagos = xml.Descendants().Single(Function(e) e.Name.LocalName = "Pagos")
            Assert.AreEqual("116.00", CStr(pagos.Elements().First().Attribute("MontoTotalPagos")))
            Assert.AreEqual("6F1C1A42-0D5E-4B8C-9A57-3B7F0E1D2C3A", CStr(pagos.Descendants().Single(Function(e) e.Name.LocalName = "DoctoRelacionado").Attribute("IdDocumento")))
        Finally
            Call New CLS_CertificadoBAL().Delete(cert)
        End Try
    End Sub

End Class
