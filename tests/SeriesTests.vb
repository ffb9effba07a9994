Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' Print formats and rules (xFEC710010, xFEC830010, xFEC101010), folio balance (xFEC260010).
''' </summary>
<TestFixture>
Public Class SeriesTests

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' A print rule whose filter matches an invoice's data gives it the rule's print format, the
    ''' rule of higher priority first; an invoice that matches no filter gets none. Deleting the
    ''' rule as a document of its book (as the rule list does) removes it with its filters.
    ''' </summary>
    <Test>
    Public Sub PrintRuleOfHighestPriorityChoosesTheFormatOfMatchingInvoices()
        Dim templates As New CLS_PrintTemplateBAL()
        Dim general = templates.Save(New CLS_PrintTemplateInfo With {.Descripcion = "General", .ReportType = "XtraReport", .Report = "<r/>"})
        Dim publico = templates.Save(New CLS_PrintTemplateInfo With {.Descripcion = "Publico", .ReportType = "XtraReport", .Report = "<p/>"})
        Dim rules As New CLS_PrintRuleBAL()
        Dim low As New CLS_RuleInfo With {.Nombre = "Publico", .TemplateId = publico, .Prioridad = 2}
        low.Rules.Add(New CLS_RuleInfo.CLS_RuleFieldsInfo With {.RuleFieldName = "⦅CFD.ReceptorRfc⦆", .RuleFieldValue = "XAXX010101000"})
        rules.Save(low)
        Dim high As New CLS_RuleInfo With {.Nombre = "Serie Z", .TemplateId = general, .Prioridad = 1}
        high.Rules.Add(New CLS_RuleInfo.CLS_RuleFieldsInfo With {.RuleFieldName = "⦅CFD.FolioSeries⦆", .RuleFieldValue = "Z"})
        rules.Save(high)

        Dim bal As New CLS_ComprobanteBAL()
        Assert.AreEqual(publico, bal.GetComprobantePrintRule(New CLS_ComprobanteInfo With {.FolioSeries = "Y", .ReceptorRfc = "XAXX010101000"}).Id)
        Assert.AreEqual(general, bal.GetComprobantePrintRule(New CLS_ComprobanteInfo With {.FolioSeries = "Z", .ReceptorRfc = "XAXX010101000"}).Id)
        Assert.IsNull(bal.GetComprobantePrintRule(New CLS_ComprobanteInfo With {.FolioSeries = "Y", .ReceptorRfc = "AAA010101AAA"}))

        For Each rule In {low, high}
            Dim document As New CLS_Book_Document(New CLS_Book().GetBook(LORVAVEX.MINETRA.Startup.Global_Variables.CurrentBookCode))
            document.SetNumDocto(rule.Numero)
            document.Delete()
            Assert.IsNull(rules.GetPrintRule(rule.Numero))
        Next
    End Sub

    ''' <summary>
    ''' The folio balance counts the folios loaded from the licence and the stamped invoices.
    ''' </summary>
    <Test>
    Public Sub FolioBalanceCountsLoadedAndStampedFolios()
        Dim bal As New CLS_FoliosControlBAL()
        Dim before = bal.GetEntityObject()
        bal.AddFolios(100)
        bal.AddFolios(-30)
        SqlHelper.ExecuteNonQuery("INSERT INTO FACTURAK_COMPROBANTES (FolioSeries, FolioNumber, UUID, EmisorRFC) VALUES ('SF', 1, 'saldo-" & Guid.NewGuid().ToString() & "', 'EKU9003173C9')",
                                  LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        Dim after = bal.GetEntityObject()
        Assert.AreEqual(before.FoliosComprados + 70, after.FoliosComprados)
        Assert.AreEqual(before.FolioConsumidos + 1, after.FolioConsumidos)
        Assert.AreEqual("Vigente", after.Folios.Rows(after.Folios.Rows.Count - 1)("Estatus"))
    End Sub

End Class
