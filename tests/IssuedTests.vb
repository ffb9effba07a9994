Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Issued CFDI: the month's lists, e-mail through the local SMTP server (smtp.sh) and the archive.
''' </summary>
<TestFixture>
Public Class IssuedTests

    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>A stamped issued invoice of March 2024 for the receptor's address, stored through the business layer.</summary>
    Private Shared Function StampedInvoice(ByVal Email As String) As CLS_ComprobanteInfo
        Dim uuid = Guid.NewGuid().ToString()
        Dim xml = "<?xml version=""1.0"" encoding=""utf-8""?>" &
            "<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/4"" xmlns:tfd=""http://www.sat.gob.mx/TimbreFiscalDigital"" Version=""4.0"" Serie=""E"" Folio=""41"" Fecha=""2024-03-05T10:00:00"" SubTotal=""100.00"" Total=""116.00"" Moneda=""MXN"">" &
            "<cfdi:Emisor Rfc=""EKU9003173C9"" Nombre=""EMISOR""/><cfdi:Receptor Rfc=""XAXX010101000"" Nombre=""PUBLICO""/>" &
            "<cfdi:Impuestos TotalImpuestosTrasladados=""16.00""><cfdi:Traslados><cfdi:Traslado Impuesto=""002"" TasaOCuota=""0.160000"" Importe=""16.00""/></cfdi:Traslados></cfdi:Impuestos>" &
            "<cfdi:Complemento><tfd:TimbreFiscalDigital UUID=""" & uuid & """ FechaTimbrado=""2024-03-05T10:01:00"" NoCertificadoSAT=""30001000000500003456""/></cfdi:Complemento>" &
            "</cfdi:Comprobante>"
        Dim info As New CLS_ComprobanteInfo With {.ComprobanteBookId = 7, .CFDXML = xml, .Email = Email}
        Dim bal As New CLS_ComprobanteBAL()
        bal.Save(info)
        Return bal.GetComprobanteByUUID(uuid)
    End Function

    ''' <summary>The messages at the local SMTP server sent to the address.</summary>
    Private Shared Function MailsTo(ByVal Address As String) As List(Of String)
        If Not Directory.Exists(MailDir) Then Return New List(Of String)
        Return Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(Address)).ToList()
    End Function

    ''' <summary>
    ''' Resending an issued invoice reaches the local SMTP server with its PDF and XML, and marks it sent.
    ''' </summary>
    <Test>
    Public Sub ResentInvoiceReachesTheMailServerWithPdfAndXml()
        Dim address = String.Format("cliente-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim info = StampedInvoice(address)
        Dim bal As New CLS_ComprobanteBAL()

        Assert.AreEqual(1, bal.SendByMailEx(info, New XtraReportFactura, bal.GetComprobantePrintRule(info)))

        Dim mails = MailsTo(address)
        Assert.AreEqual(1, mails.Count)
        Dim name = bal.GetComprobanteOutputFileName(info)
        StringAssert.Contains(name & ".pdf", mails(0))
        StringAssert.Contains(name & ".xml", mails(0))
        Assert.IsTrue(bal.GetComprobanteByUUID(info.UUID).IsSent)
    End Sub

    ''' <summary>
    ''' The archive (Guardata) takes a stamped invoice with its taxes, then its cancellation, and reads
    ''' both back by UUID; the invoice records that it is cancelled in the archive.
    ''' </summary>
    <Test>
    Public Sub ArchiveTakesStampedThenCancelledInvoice()
        Dim info = StampedInvoice("archivo@example.test")
        Dim archive = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        Dim guardata As New CLS_Interface2Guardata
        Dim counter As Integer
        Using splash As New DevExpress.XtraSplashScreen.SplashScreenManager()
            Assert.AreEqual(0, guardata.StartImportation(info.UUID, archive, splash, "Emitido", counter).Count)
            Dim stored = New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_gMaestraBAL().GetEntityObjectsByUUID(info.UUID, archive)
            Assert.AreEqual(1, counter)
            Assert.AreEqual(116.0, stored.Total)
            Assert.IsFalse(stored.Cancelado)

            Assert.AreEqual(0, guardata.StartCancelacion(info.UUID, archive, splash, "Emitido", counter).Count)
            Dim cancelled = New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_gMaestraBAL().GetEntityObjectsByUUID(info.UUID, archive)
            Assert.AreEqual(stored.ID, cancelled.ID)
            Assert.IsTrue(cancelled.Cancelado)
            Assert.IsTrue(New CLS_ComprobanteBAL().GetComprobanteByUUID(info.UUID).IsCancelledInGuardata)

            Dim missing = guardata.StartImportation(Guid.NewGuid().ToString(), archive, splash, "Emitido", counter)
            Assert.AreEqual(1, missing.Count)
        End Using
    End Sub

    ''' <summary>An invoice with no receptor address is not sent and stays unsent.</summary>
    <Test>
    Public Sub InvoiceWithoutAddressIsNotSent()
        Dim info = StampedInvoice(String.Empty)
        Dim bal As New CLS_ComprobanteBAL()
        Dim ex = Assert.Throws(Of Exception)(Sub() bal.SendByMailEx(info, New XtraReportFactura, Nothing))
        StringAssert.Contains("no tiene correo", ex.Message)
        Assert.IsFalse(bal.GetComprobanteByUUID(info.UUID).IsSent)
    End Sub

End Class
