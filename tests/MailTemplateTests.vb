Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' E-mail templates (xFEC220012, xFEC250111) and the sending rules that pick them (xFEC840010, xFEC850010).
''' </summary>
<TestFixture>
Public Class MailTemplateTests

    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' A template is created, changed and deleted (a negated Id, as the list's delete button does).
    ''' </summary>
    <Test>
    Public Sub TemplateIsCreatedChangedAndDeleted()
        Dim bal As New CLS_MailTemplateBAL()
        Dim template As New CLS_MailTemplateInfo With {.TemplateName = "Plantilla A", .Body = "<p>Hola</p>"}
        template.ReceiptType.Code = 1
        Dim id = bal.Save(template)
        Assert.Greater(id, 0)

        Dim read = bal.GetMailTemplates().Single(Function(t) t.Id = id)
        Assert.AreEqual(1, read.idDocumentType)
        read.TemplateName = "Plantilla B"
        bal.Save(read)
        Assert.AreEqual("Plantilla B", bal.GetMailTemplate(id).template)

        read.Id *= -1
        bal.Save(read)
        Assert.IsNull(bal.GetMailTemplate(id))
    End Sub

    ''' <summary>
    ''' An invoice of the rule's receipt type whose fields match its filters is sent with the rule's
    ''' subject and the template's text; one of another type, or whose field differs, gets the plain message.
    ''' </summary>
    <Test>
    Public Sub RulePicksTheTemplateForInvoicesOfItsTypeThatMatchItsFilters()
        Dim templateId = New CLS_MailTemplateBAL().Save(New CLS_MailTemplateInfo With {.OperationType = 1, .TemplateName = "Facturas", .Body = "Texto de la plantilla de facturas"})
        Dim rules As New CLS_EmailRulerBAL()
        Dim rule As New CLS_EmailRulersInfo With {.Name = "Publico", .Description = "Factura al publico en general", .IdEmailTemplate = templateId, .OperationType = 1}
        rule.RulerFieldName.Add(New CLS_EmailRulersInfo.RulerFieldNames With {.FieldName = "⦅CFD.ReceptorRfc⦆", .FieldValue = "XAXX010101000"})
        Assert.Greater(rules.Save(rule), 0)

        Dim matching = SendInvoice(1, "XAXX010101000")
        Dim otherType = SendInvoice(2, "XAXX010101000")
        Dim otherField = SendInvoice(1, "AAA010101AAA")
        rules.Delete(rule.ID_Ruler)

        StringAssert.Contains("Subject: Factura al publico en general", matching)
        StringAssert.Contains("Texto de la plantilla de facturas", matching)
        StringAssert.DoesNotContain("Texto de la plantilla de facturas", otherType)
        StringAssert.DoesNotContain("Texto de la plantilla de facturas", otherField)
        StringAssert.Contains("Subject: Comprobante fiscal", otherField)
    End Sub

    ''' <summary>Sends a stamped invoice of the type to a new address and returns the message the SMTP server got.</summary>
    Private Shared Function SendInvoice(ByVal TipoComprobante As Integer, ByVal Rfc As String) As String
        Dim address = String.Format("regla-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim uuid = Guid.NewGuid().ToString()
        Dim xml = "<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/4"" xmlns:tfd=""http://www.sat.gob.mx/TimbreFiscalDigital"" Version=""4.0"" Serie=""R"" Folio=""7"" Fecha=""2024-03-05T10:00:00"" SubTotal=""100.00"" Total=""116.00"" Moneda=""MXN"">" &
            "<cfdi:Emisor Rfc=""EKU9003173C9"" Nombre=""EMISOR""/><cfdi:Receptor Rfc=""" & Rfc & """ Nombre=""RECEPTOR""/>" &
            "<cfdi:Complemento><tfd:TimbreFiscalDigital UUID=""" & uuid & """ FechaTimbrado=""2024-03-05T10:01:00""/></cfdi:Complemento></cfdi:Comprobante>"
        Dim bal As New CLS_ComprobanteBAL()
        bal.Save(New CLS_ComprobanteInfo With {.ComprobanteBookId = 7, .CFDXML = xml, .Email = address, .OperationType = TipoComprobante})
        Dim info = bal.GetComprobanteByUUID(uuid)
        Assert.AreEqual(1, bal.SendByMailEx(info, New XtraReportFactura, Nothing))
        Return Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Single(Function(t) t.Contains(address))
    End Function

End Class
