Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' Print formats and rules (xFEC710010, xFEC830010, xFEC710111, xFEC101010), series and their keys
''' (xFEC240112, xFEC240410, xFEC240210, FC210010), folio balance (xFEC260010).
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

    ''' <summary>
    ''' A series saved in its dialog (xFEC240112) with its next folio is offered by the type and
    ''' series dialog (FC210010) for its type; the same name again is refused with its message.
    ''' </summary>
    <Test>
    Public Sub SeriesCreatedInItsDialogIsOfferedForIssuingAndARepeatedNameIsRefused()
        Dim name = "S" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Dim texts As New List(Of String)
        For i = 1 To 2
            Using frm As New xFEC240112(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
                frm.Show()
                Application.DoEvents()
                CType(MainWindowTests.Control(frm, "TextEdit2"), DevExpress.XtraEditors.TextEdit).Text = name
                CType(MainWindowTests.Control(frm, "LookUpEdit1"), DevExpress.XtraEditors.LookUpEdit).EditValue = 2
                CType(MainWindowTests.Control(frm, "SpinEdit2"), DevExpress.XtraEditors.SpinEdit).Value = 5
                CType(MainWindowTests.Control(frm, "btnAgregar"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            End Using
        Next
        Assert.IsTrue(texts.Any(Function(t) t.Contains("La serie fué guardada correctamente")), String.Join("|", texts))
        Assert.IsTrue(texts.Any(Function(t) t.Contains("La serie que ha introducido ya existe")), String.Join("|", texts))
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(name)
        Assert.IsNotNull(serie, String.Join("|", texts))
        Assert.AreEqual(2, serie.OperationType)
        Assert.AreEqual(5, serie.NextFolio)
        Using frm As New FC210010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            ' FC210010 loads its lists when activated.
            frm.Activate()
            Dim until = Now.AddSeconds(5)
            While CType(MainWindowTests.Control(frm, "cboSerie"), ComboBox).DataSource Is Nothing AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            CType(MainWindowTests.Control(frm, "cboOperacion"), ComboBox).SelectedValue = 2
            Assert.IsNotNull(CType(MainWindowTests.Control(frm, "cboSerie"), ComboBox).DataSource, String.Join("|", texts))
            Dim offered = CType(CType(MainWindowTests.Control(frm, "cboSerie"), ComboBox).DataSource, DataTable).DefaultView
            CollectionAssert.Contains(offered.Cast(Of DataRowView).Select(Function(r) r("Serie")).ToArray(), name)
        End Using
    End Sub

    ''' <summary>
    ''' The key file that xFEC240410 writes for a series and its folio range loads in the series
    ''' wizard (xFEC240210), which saves the series with its folios after asking, since the SAT has
    ''' not registered them; a file whose folios no longer match its key is refused.
    ''' </summary>
    <Test>
    Public Sub SeriesKeyFileLoadsInTheWizardWithItsFolioRange()
        Dim name = "K" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Dim texts As New List(Of String)
        Using frm As New xFEC240410(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim values As New Dictionary(Of String, String) From {{"txtRfc", "EKU9003173C9"}, {"txtSerie", name}, {"txtClaveAprobacion", "12345"}, {"spnAnyAprobacion", "2010"},
                                                                  {"spnFolioInicial", "1"}, {"spnFolioFinal", "500"}, {"txtVersion", "2.0"}, {"txtDisplayCadenaEstado", "Activo"}}
            For Each pair In values
                CType(MainWindowTests.Control(frm, pair.Key), DevExpress.XtraEditors.TextEdit).Text = pair.Value
            Next
            CType(MainWindowTests.Control(frm, "cmdProcesar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
        End Using
        Dim file = Path.Combine(Application.StartupPath, "TempFiles", "EKU9003173C9_" & name & "_1_500.xml")
        Assert.IsTrue(IO.File.Exists(file), String.Join("|", texts))
        Using frm As New xFEC240210(), boxes = MainWindowTests.Answer(texts, DialogResult.Yes)
            frm.Show()
            Application.DoEvents()
            Assert.IsTrue(CBool(Invoke(frm, "WizardPage1Form_LoadData", file)))
            Dim serie = CType(frm.GetType().GetField("ser_LLAVESFOLIOS", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), CLS_SerieInfo)
            Assert.IsTrue(CBool(Invoke(frm, "WizardPage3Finish", serie)))
            Assert.IsTrue(texts.Any(Function(t) t.Contains("no se encuentran registrados en el SAT")), String.Join("|", texts))
            Dim folios = New CLS_SerieBAL().GetSeriesBySerie(name).Folios.Single()
            Assert.AreEqual({12345L, 2010L, 1L, 500L}, {folios.ApprovalNumber, folios.ApprovalYear, folios.FirstFolio, folios.LastFolio})
            IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<FolioFinal>500</FolioFinal>", "<FolioFinal>900</FolioFinal>"))
            Assert.IsFalse(CBool(Invoke(frm, "WizardPage1Form_LoadData", file)))
        End Using
    End Sub

    ''' <summary>
    ''' An Excel file loaded as the template of a print format (xFEC710111) is kept as its
    ''' attachment, byte for byte, and makes it an Excel-template format; loading another file asks
    ''' before replacing it.
    ''' </summary>
    <Test>
    Public Sub ExcelTemplateIsAttachedToItsPrintFormatAndReplacedOnConfirmation()
        Dim template As New CLS_PrintTemplateInfo With {.Descripcion = "Excel " & Guid.NewGuid().ToString("N")}
        Dim xls = Path.Combine(Path.GetTempPath(), "fmt" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xlsx")
        Dim texts As New List(Of String)
        For Each content In {New Byte() {1, 2, 3}, New Byte() {4, 5}}
            IO.File.WriteAllBytes(xls, content)
            Using frm As New xFEC710111(template), boxes = MainWindowTests.Answer(texts, DialogResult.Yes)
                frm.Show()
                Application.DoEvents()
                CType(MainWindowTests.Control(frm, "TxtUbicacion"), DevExpress.XtraEditors.ButtonEdit).Text = xls
                CType(MainWindowTests.Control(frm, "btnCargar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            End Using
        Next
        Assert.AreEqual(1, texts.Where(Function(t) t.Contains("La Plantilla ya existe")).Count(), String.Join("|", texts))
        Dim attachment = New CLS_FileAttach().GetFileAttach(CLS_PrintTemplateInfo.TypeName, template.Id, True)
        CollectionAssert.AreEqual(New Byte() {4, 5}, attachment.FileData)
        Dim saved = New CLS_PrintTemplateBAL().GetPrintTemplate(template.Id)
        Assert.AreEqual(LORVAVEX.MINETRA.Satelites.Facturak.ExtensibleFramework.Service.EnuReportType.Excel.TemplateFile, saved.ReportType)
        Assert.AreEqual(Path.GetFileName(xls), saved.ReportName)
    End Sub

    ''' <summary>
    ''' The print rule screen (xFEC830010) offers the print formats and refuses a rule with no name
    ''' with its message, saving nothing.
    ''' </summary>
    <Test>
    Public Sub PrintRuleWithoutNameIsRefusedWithItsMessage()
        Dim formato = New CLS_PrintTemplateBAL().Save(New CLS_PrintTemplateInfo With {.Descripcion = "Regla " & Guid.NewGuid().ToString("N")})
        Dim before = New CLS_PrintRuleBAL().GetPrintRulesTable().Rows.Count
        Dim texts As New List(Of String)
        Using frm As New xFEC830010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim formatos = CType(CType(MainWindowTests.Control(frm, "TemplateNameLookUpEdit"), DevExpress.XtraEditors.LookUpEdit).Properties.DataSource, DataTable)
            Assert.AreEqual(1, formatos.Select("TemplateId = " & formato).Length)
            CType(MainWindowTests.Control(frm, "BarButton_Save"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        Assert.IsTrue(texts.Any(Function(x) x.Contains("El nombre de la regla dentro del sistema es requerido")), String.Join("|", texts))
        Assert.AreEqual(before, New CLS_PrintRuleBAL().GetPrintRulesTable().Rows.Count)
    End Sub

    ''' <summary>
    ''' The RTF report chosen for a receipt type in xFEC530110 is kept as the type's attachment and
    ''' becomes its report (RTF, with the file's name); replacing it asks first.
    ''' </summary>
    <Test>
    Public Sub RtfReportOfAReceiptTypeIsAttachedAndReplacedOnConfirmation()
        Dim id = CInt(SqlHelper.ExecuteScalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion) VALUES ('RTF " & Guid.NewGuid().ToString("N") & "') RETURNING Id",
                                              LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString))
        Dim rtf = Path.Combine(Path.GetTempPath(), "rep" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".rtf")
        Dim texts As New List(Of String)
        For Each content In {"{\rtf1 uno}", "{\rtf1 dos}"}
            IO.File.WriteAllText(rtf, content)
            Using frm As New xFEC530110(New CLS_TipoComprobanteBAL().GetTipoComprobante(id)), boxes = MainWindowTests.Answer(texts, DialogResult.Yes)
                frm.Show()
                Application.DoEvents()
                CType(MainWindowTests.Control(frm, "edtReporteRTF"), DevExpress.XtraEditors.ButtonEdit).Text = rtf
                CType(MainWindowTests.Control(frm, "btnObtenerNvoArch"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            End Using
        Next
        Assert.AreEqual(1, texts.Where(Function(t) t.Contains("Ya existe un archivo RTF")).Count(), String.Join("|", texts))
        Dim attachment = New CLS_FileAttach().GetFileAttach(CLS_TipoComprobanteInfo.TypeName, id, True)
        Assert.AreEqual("{\rtf1 dos}", Text.Encoding.UTF8.GetString(attachment.FileData))
        Dim tipo = New CLS_TipoComprobanteBAL().GetTipoComprobante(id)
        Assert.AreEqual({"RTF", Path.GetFileName(rtf)}, {tipo.ReportType, tipo.ReportName})
    End Sub

#Region "Helpers"

    Private Shared Function Invoke(ByVal form As Form, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
    End Function

#End Region

End Class
