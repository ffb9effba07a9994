Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common

''' <summary>
''' Issued CFDI: invoices stamped through the program (PAC stand-in, test CSD under tests/Data) are
''' listed for their month and handled through the grid actions of CLS_Invoices; e-mail reaches the
''' local SMTP server (smtp.sh); the archive (Guardata) takes and cancels them.
''' </summary>
<TestFixture>
Public Class IssuedTests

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

    ''' <summary>An operation of 100.00 plus 16% VAT in a series of its own, stamped by the program.</summary>
    Friend Shared Function StampedInvoice() As CLS_ComprobanteInfo
        Dim serie As New CLS_SerieInfo With {.Serie = "I" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        Return New CLS_OperacionBAL().CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
    End Function

    ''' <summary>The month's issued list in a grid, with the invoice's row check-marked (none when Nothing).</summary>
    Private Shared Function Selection(ByVal Invoice As CLS_ComprobanteInfo) As GridCheckMarksSelection
        Dim table = New CLS_ComprobanteBAL().GetComprobantesEmitidosTable(Now.Year, Now.Month)
        Dim grid As New DevExpress.XtraGrid.GridControl()
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        grid.DataSource = table
        Dim marks As New GridCheckMarksSelection(view)
        If Invoice IsNot Nothing Then
            Dim index = table.Rows.IndexOf(table.Select("Id = " & Invoice.Id).Single())
            marks.SelectRow(view.GetRowHandle(index), True)
        End If
        Return marks
    End Function

    ''' <summary>Runs the action answering each message box it opens with Result; returns their texts.</summary>
    Friend Shared Function Answering(ByVal Action As Action, Optional ByVal Result As DialogResult = DialogResult.Yes) As List(Of String)
        Dim texts As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            box.DialogResult = Result
                                        Next
                                    End Sub
            answer.Start()
            Action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' A stamped invoice is in its month's issued list; resending it from the grid reaches the local
    ''' SMTP server at the address of the grid with its PDF and XML, and marks it sent; its PDF is exported
    ''' from the report of its type and its preview shows the invoice report.
    ''' </summary>
    <Test>
    Public Sub ListedInvoiceIsResentWithPdfAndXml()
        Dim info = StampedInvoice()
        Dim marks = Selection(info)
        Dim address = String.Format("cliente-{0}@example.test", Guid.NewGuid().ToString("N"))
        CType(marks.GetSelectedRow(0), DataRowView)("EmailReceptor") = address

        Dim texts = Answering(Sub() Assert.IsTrue(New CLS_Invoices().ReSendByEmail(marks, New XtraProgressControl())))

        Assert.Contains("Envio realizado exitosamente.", texts)
        Dim mails = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(address)).ToList()
        Assert.AreEqual(1, mails.Count)
        Dim name = New CLS_ComprobanteBAL().GetComprobanteOutputFileName(info)
        StringAssert.Contains(name & ".pdf", mails(0))
        StringAssert.Contains(name & ".xml", mails(0))
        Assert.IsTrue(New CLS_ComprobanteBAL().GetComprobanteByUUID(info.UUID).IsSent)

        texts = Answering(Sub() Assert.IsTrue(New CLS_Invoices().ShowPDF(Selection(info), Nothing)))
        Dim temp = MOD_General.gSystemConfig.TempDirectory.Replace("\", "/") & "x"
        Assert.AreEqual(1, Directory.GetFiles(Path.GetDirectoryName(temp), String.Format("*{0}_{1}_{2:yyyy}-*.pdf", info.FolioSeries, info.FolioNumber, Now)).Length, String.Join("|", texts))

        texts = Answering(Sub() Assert.IsTrue(New CLS_Invoices().PrintPreview(Selection(info))), DialogResult.OK)
        Assert.AreEqual(1, texts.Count, String.Join("|", texts))
        StringAssert.Contains("XtraReportFactura", texts(0))
    End Sub

    ''' <summary>
    ''' A print rule for the invoice's series gives its format: a Crystal format (report type
    ''' FEC77001S) sends the invoice with that report exported to PDF.
    ''' </summary>
    <Test>
    Public Sub PrintRuleOfTheSeriesSendsWithItsFormat()
        Dim info = StampedInvoice()
        Dim template As New CLS_PrintTemplateInfo With {.Descripcion = "Formato " & info.FolioSeries, .ReportName = info.FolioSeries & ".rpt", .Report = "rpt", .ReportType = "FEC77001S"}
        Call New CLS_PrintTemplateBAL().Save(template)
        Dim rule As New CLS_RuleInfo With {.Nombre = info.FolioSeries, .TemplateId = template.Id}
        rule.Rules.Add(New CLS_RuleInfo.CLS_RuleFieldsInfo With {.RuleFieldName = "⦅Comprobante.Serie⦆", .RuleFieldValue = info.FolioSeries})
        Call New CLS_PrintRuleBAL().Save(rule)
        Assert.AreEqual(template.Id, New CLS_ComprobanteBAL().GetComprobantePrintRule(info).Id)

        info.Email = String.Format("regla-{0}@example.test", Guid.NewGuid().ToString("N"))
        Assert.AreEqual(1, New CLS_Invoices().SendByMailSelector(info))
        Dim mail = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Single(Function(t) t.Contains(info.Email))
        StringAssert.Contains(New CLS_ComprobanteBAL().GetComprobanteOutputFileName(info) & ".pdf", mail)
    End Sub

    ''' <summary>
    ''' Cancelling from the grid cancels at the PAC stand-in and shows it in the row; cancelling it
    ''' again only says it was cancelled before. With no row marked, the actions say so.
    ''' </summary>
    <Test>
    Public Sub InvoiceIsCancelledOnceAndTheChecksGiveTheirMessages()
        Dim info = StampedInvoice()
        Dim marks = Selection(info)
        Dim texts = Answering(Sub() Assert.IsTrue(New CLS_Invoices().Cancel(marks, New XtraProgressControl())))
        Assert.AreEqual(1, CType(marks.GetSelectedRow(0), DataRowView)("EsCancelado"))
        Assert.AreEqual("Cancelado", New CLS_ComprobanteBAL().EstatusAnteSAT(info.EmisorRFC, info.ReceptorRfc, 116, info.UUID))

        texts = Answering(Sub() Assert.IsFalse(New CLS_Invoices().Cancel(Selection(info), New XtraProgressControl())))
        Assert.IsTrue(texts.Any(Function(t) t.Contains("ya ha sido cancelado antes")), String.Join("|", texts))

        Dim none = Selection(Nothing)
        texts = Answering(Sub()
                              Call New CLS_Invoices().ReSendByEmail(none, New XtraProgressControl())
                              Call New CLS_Invoices().CopyOperation(none, New XtraProgressControl())
                          End Sub)
        CollectionAssert.AreEqual({"Debe seleccionar al menos un registro.", "Debe seleccionar al menos un registro"}, texts)
    End Sub

    ''' <summary>
    ''' Copying an invoice from the grid makes a new, not generated operation with its lines; an
    ''' invoice with no receptor address is not resent and says why.
    ''' </summary>
    <Test>
    Public Sub InvoiceIsCopiedIntoANewOperation()
        Dim info = StampedInvoice()
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(info.FolioSeries)
        Dim before = New CLS_OperacionBAL().GetOperacion(serie, info.OperationId)

        Dim texts = Answering(Sub() Assert.IsTrue(New CLS_Invoices().CopyOperation(Selection(info), New XtraProgressControl())))

        Assert.Contains("Proceso Finalizado", texts)
        Dim copy = New CLS_OperacionBAL().GetOperacion(serie, before.Id + 1)
        Assert.IsNotNull(copy)
        Assert.IsFalse(copy.IsGenerated)
        Assert.AreEqual(0, copy.CfdId)
        Assert.AreEqual(1, copy.Detalle.Count)
        Assert.AreEqual(100D, copy.Detalle(0).Importe)

        texts = Answering(Sub() Call New CLS_Invoices().ReSendByEmail(Selection(info), New XtraProgressControl()))
        Assert.IsTrue(texts.Any(Function(t) t.Contains("no tiene correo")), String.Join("|", texts))
    End Sub

    ''' <summary>
    ''' The archive (Guardata) takes a stamped invoice, then its cancellation, and reads both back by
    ''' UUID; the invoice records that it is cancelled in the archive. An unknown UUID is an error.
    ''' </summary>
    <Test>
    Public Sub ArchiveTakesStampedThenCancelledInvoice()
        Dim info = StampedInvoice()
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

            Assert.AreEqual(1, guardata.StartImportation(Guid.NewGuid().ToString(), archive, splash, "Emitido", counter).Count)
        End Using
    End Sub

End Class
