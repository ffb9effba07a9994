' The global user is swapped for one with 32 granted permissions, the test certificate is saved,
' and one comprobante type is created for the whole fixture. Teardown deletes the certificate and
' restores the original user. Every StampedInvoice call puts its invoice in a fresh series of that
' type. Tests can then find their own rows among older data and check columns that come from the
' type. Screens are driven through reflection (Member, Find, Mark), and their message texts come
' back from IssuedTests.Answering. Results are read from grid data sources, the database, the mail
' folder and the written files.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.MINETRA.WinForms.Common

''' <summary>
''' Reports and queries over the issued CFDI, on invoices stamped through the program (PAC
''' stand-in, test CSD under tests/Data): pending e-mail (xFEC510010), cancelled and pending-SAT
''' cancellations (xFEC550010, xFEC600010), the monthly SAT report (xFEC560010), folio statistics
''' (Forms.xFEP140010), the date-range export (xFEC820110), the SQL interface (xFEC760010), the mass XML
''' download (xFEC580010), the concentrator list (xFEC510011), withholding CFDI (CLS_InvoicesRetencion) and an
''' invoice with its payments (xFER150010). Mail reaches the local SMTP server (smtp.sh).
''' </summary>
<TestFixture>
Public Class ReportsTests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    ''' <summary>
    ''' EFACTURAS_MAIL overrides the mail folder's default path. Delivered messages are read from
    ''' its "new" subfolder.
    ''' </summary>
    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")
    Private cert As CLS_CertificadoInfo
    Private Shared tipoId As Integer
    Private usuario As LORVAVEX.PROCNASA.Classes.CLS_UsuarioInfo

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
        ' The current global user is kept here so the teardown can put it back.
        usuario = LORVAVEX.PROCNASA.GLOBAL.gUsuario
        LORVAVEX.PROCNASA.GLOBAL.gUsuario = New LORVAVEX.PROCNASA.Classes.CLS_UsuarioInfo With {.Login = "listas", .Nombre = "Listas", .Permisos = Enumerable.Repeat(True, 32).ToArray()}
        Dim bal As New CLS_CertificadoBAL()
        cert = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        bal.Save(cert)
        ' The type id is shared, so the shared StampedInvoice can stamp every series with it. Its
        ' description "Factura listas" shows up in the date-range export line.
        tipoId = CInt(SqlHelper.ExecuteScalar("INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, ReportType) VALUES ('Factura listas', 'XtraReportFactura') RETURNING Id",
                                              LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString))
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveCertificate()
        Call New CLS_CertificadoBAL().Delete(cert)
        LORVAVEX.PROCNASA.GLOBAL.gUsuario = usuario
    End Sub

    ''' <summary>An operation of 100.00 plus 16% VAT, in a series of its own, stamped by the program.</summary>
    Private Shared Function StampedInvoice(Optional ByVal Rfc As String = "XAXX010101000", Optional ByVal Cantidad As Integer = 2) As CLS_ComprobanteInfo
        Dim serie As New CLS_SerieInfo With {.Serie = "R" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .OperationType = tipoId}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = Rfc, .RazonSocial = "CLIENTE " & serie.Serie},
                                              .FormaPago = "99", .MetodoPago = "PPD", .Moneda = "MXN", .UsoCFDI = "G03"}
        ' The amount is 50 × Cantidad and the VAT is 8 × Cantidad, which is 16%. The default of 2
        ' gives 100 + 16 = 116. Cantidad 3 gives 174 and Cantidad 5 gives 290, so their totals
        ' differ.
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = Cantidad, .ValorUnitario = 50, .Importe = 50 * Cantidad, .IvaPorciento = 16, .IvaImporte = 8 * Cantidad})
        Dim bal As New CLS_OperacionBAL()
        Return bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
    End Function

    Private Shared Function Find(Of T As Class)(ByVal Form As Form, ByVal Name As String) As T
        ' The search covers nested controls and takes the first match. TryCast yields Nothing for
        ' a control of another type, and a name with no match throws.
        Return TryCast(Form.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>A member of the form (a bar item, a field) by its name.</summary>
    Private Shared Function Member(Of T As Class)(ByVal Form As Object, ByVal Name As String) As T
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim prop = Form.GetType().GetProperty(Name, Flags)
        Return TryCast(If(prop IsNot Nothing, prop.GetValue(Form), Form.GetType().GetField(Name, Flags).GetValue(Form)), T)
    End Function

    ''' <summary>Check-marks, in the form's selection over the view, the rows that match; returns the selection.</summary>
    Private Shared Function Mark(ByVal Form As Form, ByVal Selection As String, ByVal View As String, ByVal Match As Func(Of DataRow, Boolean)) As GridCheckMarksSelection
        Dim marks = Member(Of GridCheckMarksSelection)(Form, Selection)
        Dim gv = Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(Form, View)
        ' Every row handle of the view is visited. Only the rows whose DataRow passes Match are
        ' check-marked, so SelectedCount tells the caller how many matched.
        For handle = 0 To gv.RowCount - 1
            If Match(gv.GetDataRow(handle)) Then marks.SelectRow(handle, True)
        Next
        Return marks
    End Function

    ''' <summary>
    ''' A stamped invoice pending e-mail is sent from xFEC510010 to the receptor's address, with its
    ''' PDF and XML, and is marked sent in its row and in the database.
    ''' </summary>
    <Test>
    Public Sub PendingInvoiceIsSentByMailAndMarkedSent()
        ' A unique address lets the mail check pick out this test's message among all delivered
        ' mail.
        Dim address = String.Format("pendiente-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim info = StampedInvoice()
        Using form As New xFEC510010()
            form.Show()
            Application.DoEvents()
            Dim marks = Mark(form, "gridCheckMarksSelection", "GridView1", Function(r) CInt(r("RegistrosId")) = info.Id)
            Assert.AreEqual(1, marks.SelectedCount)
            Dim row = CType(marks.GetSelectedRow(0), DataRowView)
            ' The address is written into the selected row, so the send goes to it and not to the
            ' receptor stored in the data.
            row("Email") = address

            Dim texts = IssuedTests.Answering(Sub() Member(Of DevExpress.XtraBars.BarItem)(form, "ebbButton2").PerformClick())

            Assert.Contains("Envío(s) realizado(s) exitosamente.", texts, String.Join("|", texts))
            Assert.AreEqual(1, row("EnvioEmail"))
        End Using
        ' Exactly one delivered message names the address, and it carries an XML attachment.
        Dim mails = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Where(Function(m) m.Contains(address)).ToList()
        Assert.AreEqual(1, mails.Count)
        StringAssert.Contains(".xml", mails(0))
        Assert.IsTrue(New CLS_ComprobanteBAL().GetComprobanteByUUID(info.UUID).IsSent)
        ' A sent invoice must drop out of the pending-send table as well as be flagged.
        Assert.IsFalse(New CLS_ComprobanteBAL().GetComprobantesPendientesEnvioTableSS().Rows.Cast(Of DataRow).Any(Function(r) CInt(r("RegistrosId")) = info.Id))
    End Sub

    ''' <summary>
    ''' The main window opens the pending e-mail list (xFEC510010) and the cancelled receivables
    ''' (xFEC550010) as its child screens.
    ''' </summary>
    <Test>
    Public Sub MainWindowOpensThePendingAndCancelledLists()
        StampedInvoice()
        Using main As New xFEC800010()
            IssuedTests.Answering(Sub()
                                      main.Show()
                                      Application.DoEvents()
                                  End Sub, DialogResult.OK)
            For Each pair In {({"MuestraSeguridad", GetType(xFEC510010)}), ({"MuestraSeries", GetType(xFEC550010)})}
                ' The private methods are invoked by reflection. MuestraSeguridad must open an
                ' xFEC510010 child and MuestraSeries an xFEC550010 child.
                IssuedTests.Answering(Sub() main.GetType().GetMethod(CStr(pair(0)), BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, Nothing), DialogResult.OK)
                Assert.IsTrue(main.MdiChildren.Any(Function(f) f.GetType() Is CType(pair(1), Type)), CStr(pair(0)))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Two invoices cancelled in the system and pending at the SAT are listed in xFEC600010 and
    ''' cancelled together at the SAT; one already cancelled at the SAT is not offered. xFEC550010
    ''' lists a cancelled invoice of its series.
    ''' </summary>
    <Test>
    Public Sub PendingCancellationsAreCancelledAtTheSat()
        Dim pendientes = {StampedInvoice(), StampedInvoice()}
        Dim yaCancelada = StampedInvoice()
        Dim bal As New CLS_ComprobanteBAL()
        ' This invoice is cancelled at the SAT before the screen opens, so it must not be offered.
        Assert.AreEqual(1, bal.CancelaCFDIRetry(bal.GetComprobanteByUUID(yaCancelada.UUID), False))
        ' The two pending ones are only flagged cancelled in the system, which leaves them waiting
        ' for cancellation at the SAT.
        SqlHelper.ExecuteNonQuery(String.Format("UPDATE FACTURAK_COMPROBANTES SET IsCancelled = true WHERE Id IN ({0}, {1})", pendientes(0).Id, pendientes(1).Id),
                                  LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        Dim ids = {pendientes(0).Id, pendientes(1).Id, yaCancelada.Id}

        Using form As New xFEC600010()
            form.Show()
            Application.DoEvents()
            ' Of the three ids, only the two pending invoices should be listed and marked.
            Assert.AreEqual(2, Mark(form, "checkSelection", "GridView1", Function(r) ids.Contains(CInt(r("Id")))).SelectedCount)

            Dim texts = IssuedTests.Answering(Sub() Member(Of DevExpress.XtraBars.BarItem)(form, "CancelarBarButtonItem").PerformClick())

            Assert.IsFalse(texts.Any(Function(m) m.StartsWith("Hubo un fallo")), String.Join("|", texts))
            ' After the cancellation, none of the three ids remains in the grid's view.
            Assert.IsFalse(CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView).Cast(Of DataRowView).Any(Function(r) ids.Contains(CInt(r("Id")))))
        End Using
        For Each info In pendientes
            Assert.IsTrue(bal.GetComprobanteByUUID(info.UUID).isCancelledSAT)
            Assert.AreEqual("Cancelado", bal.EstatusAnteSAT(info.EmisorRFC, info.ReceptorRfc, info.Total, info.UUID))
        Next

        ' The series holds only the invoice already cancelled, so exactly one row is expected. On
        ' failure the message dumps the view's filter, series and statuses.
        Using form As New xFEC550010 With {.ViewSeries = yaCancelada.FolioSeries}
            form.Show()
            Application.DoEvents()
            Dim rows = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView)
            Assert.AreEqual(1, rows.Count, rows.RowFilter & " " & String.Join(",", rows.Cast(Of DataRowView).Select(Function(r) r("Serie").ToString() & r("Estatus").ToString())))
            Assert.AreEqual(yaCancelada.UUID, rows(0)("Referencia"))
        End Using
    End Sub

    ''' <summary>
    ''' Two CFDI stamped for the company are listed in xFEC580010 by the download service for the
    ''' day, and the two marked are downloaded from the store into the chosen folder, one XML each.
    ''' </summary>
    <Test>
    Public Sub TwoListedInvoicesAreDownloadedToAFolder()
        Dim cn = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        Dim rfc = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL().GetCompaniaInfo().Rfc
        Dim companyId As Object = Nothing
        ' When the company has no RFC, a temporary company is inserted and its id kept, so the
        ' Finally deletes only what this test created.
        If String.IsNullOrEmpty(rfc) Then
            rfc = "LIS010101AA1"
            companyId = SqlHelper.ExecuteScalar("INSERT INTO EBOOK_COMPANIA (Rfc, RazonSocial) VALUES ('LIS010101AA1', 'Listas') RETURNING Id", cn)
        End If
        Dim folder = Path.Combine(Path.GetTempPath(), "listas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            ' Totals of their own: the store names each XML after its date and total.
            Dim uuids = {StampedInvoice(rfc, 3).UUID, StampedInvoice(rfc, 5).UUID}
            Using form As New xFEC580010(), chooser As New Timer With {.Interval = 100}
                AddHandler chooser.Tick, Sub()
                                             For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                                 ' The folder chooser is recognised through the box's
                                                 ' private owner field. Its path is set to the
                                                 ' temporary folder and it is answered OK, while any
                                                 ' other modal box gets Yes.
                                                 Dim owner = box.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)
                                                 If TypeOf owner Is FolderBrowserDialog Then CType(owner, FolderBrowserDialog).SelectedPath = folder
                                                 box.DialogResult = If(owner Is Nothing, DialogResult.Yes, DialogResult.OK)
                                             Next
                                         End Sub
                form.Show()
                Application.DoEvents()
                Member(Of DevExpress.XtraEditors.DateEdit)(form, "dtFechaInicial").EditValue = Date.Today
                Member(Of DevExpress.XtraEditors.DateEdit)(form, "dtFechaFinal").EditValue = Date.Today
                Member(Of DevExpress.XtraEditors.SimpleButton)(form, "SimpleButton1").PerformClick()
                Assert.AreEqual(2, Mark(form, "checkMarksSelection", "GridView1", Function(r) uuids.Contains(CStr(r("UUID")))).SelectedCount)
                ' The chooser timer starts only before the download click, so it answers just the
                ' download's dialogs.
                chooser.Start()
                Member(Of DevExpress.XtraBars.BarItem)(form, "BuscarBarButtonItem").PerformClick()
            End Using
            Dim files = Directory.GetFiles(folder, "*.xml")
            Assert.AreEqual(2, files.Length)
            ' Each of the two files must contain one of the two UUIDs.
            Assert.AreEqual(2, files.Count(Function(f) uuids.Any(Function(u) File.ReadAllText(f).Contains(u))))
        Finally
            Directory.Delete(folder, True)
            If companyId IsNot Nothing Then SqlHelper.ExecuteNonQuery("DELETE FROM EBOOK_COMPANIA WHERE Id = " & CInt(companyId), cn)
        End Try
    End Sub

    ''' <summary>
    ''' xFEC510011 lists the month's stamped invoices not yet sent to the concentrator.
    ''' </summary>
    <Test>
    Public Sub ConcentratorListsTheMonthsInvoicesNotSent()
        Dim info = StampedInvoice()
        Using form As New xFEC510011()
            form.Show()
            Application.DoEvents()
            Member(Of DevExpress.XtraBars.BarEditItem)(form, "BarPeriodoControl").EditValue = info.InvoiceDate.Year
            ' The month is chosen by its Spanish name, at index Month − 1. March gives index 2,
            ' "Marzo".
            Member(Of DevExpress.XtraBars.BarEditItem)(form, "BarMesControl").EditValue = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}(info.InvoiceDate.Month - 1)
            Member(Of DevExpress.XtraBars.BarItem)(form, "Procesar").PerformClick()
            Dim rows = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataTable).Select("Id = " & info.Id)
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual(False, rows(0)("Enviado"))
        End Using
    End Sub

    ''' <summary>
    ''' A withholding CFDI is stamped by the program (Commit), shown in the viewer with its stamp and
    ''' cancelled at the SAT through CLS_InvoicesRetencion.
    ''' </summary>
    <Test>
    Public Sub WithholdingIsStampedViewedAndCancelled()
        ' The withholding is inserted directly with a total operation amount of 1000. The status
        ' lookups below pass that same amount.
        Dim id = CInt(SqlHelper.ExecuteScalar("INSERT INTO FACTURAK_RETENCIONES (Serie, FolioInt, LugarExpRetenc, CveRetenc, RfcE, NomDenRazSocE, RegimenFiscalE, " &
            "RfcR, NomDenRazSocR, DomicilioFiscalR, MesIni, MesFin, Ejercicio, MontoTotOperacion, MontoTotGrav, MontoTotRet) VALUES ('RET', 7, '06000', '14', " &
            "'AAA010101AAA', 'EMISOR', '601', 'XAXX010101000', 'RECEPTOR', '06000', 1, 1, 2026, 1000, 1000, 100) RETURNING Id", LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString))
        Dim retenciones As New CLS_InvoicesRetencion()

        Dim texts = IssuedTests.Answering(Sub() retenciones.Commit(id), DialogResult.OK)
        ' A single message is expected from Commit, the notice that the XML was created.
        Assert.AreEqual(1, texts.Count, String.Join("|", texts))
        StringAssert.StartsWith("Se ha creado el XML del CFDI", texts(0))
        Dim r = New CLS_RetencionesBAL().GetRetencion(id).Retenciones
        StringAssert.Contains("retenciones:Complemento", r.CFDXML)
        Assert.AreEqual("Vigente", New CLS_ComprobanteBAL().EstatusAnteSAT(r.RfcE, r.RfcR, 1000, r.UUID))

        texts = IssuedTests.Answering(Sub() retenciones.ViewXML(id.ToString()), DialogResult.OK)
        ' Viewing shows exactly one form, titled as the comprobante preview.
        CollectionAssert.AreEqual({"Vista Previa del Comprobante"}, texts)

        texts = IssuedTests.Answering(Sub() retenciones.CancelarRetencion(id.ToString()), DialogResult.OK)
        StringAssert.StartsWith("La Operación de Cancelación Fiscal ha concluido correctamente", texts.Single())
        Assert.AreEqual("Cancelado", New CLS_ComprobanteBAL().EstatusAnteSAT(r.RfcE, r.RfcR, 1000, r.UUID))
        Assert.IsTrue(New CLS_RetencionesBAL().GetRetencion(id).Retenciones.IsCancelledSAT)
    End Sub

    ''' <summary>
    ''' The complements administrator (xFEP110010) lists the month's invoices with their sent,
    ''' cancelled and complement flags.
    ''' </summary>
    <Test>
    Public Sub ComplementsAdministratorListsTheMonthsInvoices()
        Dim info = StampedInvoice()
        Using form As New xFEP110010()
            form.Show()
            Application.DoEvents()
            Member(Of DevExpress.XtraEditors.SpinEdit)(form, "txtYear").EditValue = info.InvoiceDate.Year
            ' This screen takes lowercase month names, while xFEC560010 below takes uppercase
            ' ones.
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(form, "cmbPeriodosMes").EditValue = {"enero", "febrero", "marzo", "abril", "mayo", "junio", "julio", "agosto", "septiembre", "octubre", "noviembre", "diciembre"}(info.InvoiceDate.Month - 1)
            Member(Of DevExpress.XtraEditors.SimpleButton)(form, "btnCreate").PerformClick()
            Dim rows = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView).Table.Select("Id = " & info.Id)
            Assert.AreEqual(1, rows.Length)
            ' A freshly stamped invoice shows 0 in all three flags: not sent, not cancelled and
            ' without a complement.
            Assert.AreEqual({0, 0, 0}, {rows(0)("wasSent"), rows(0)("wasCancelled"), rows(0)("WithComplemento")})
        End Using
    End Sub

    ''' <summary>
    ''' The month's stamped invoices are listed in xFEC560010 and written to the monthly SAT report,
    ''' one line per invoice with its receptor, series, folio, amounts, status and effect.
    ''' </summary>
    <Test>
    Public Sub MonthlySatReportHasOneLinePerInvoiceOfTheMonth()
        Dim info = StampedInvoice()
        Dim file = Path.Combine(Path.GetTempPath(), "listas-" & info.UUID & ".txt")
        Using form As New xFEC560010()
            form.Show()
            Application.DoEvents()
            Member(Of DevExpress.XtraEditors.SpinEdit)(form, "SpinEdit1").EditValue = info.InvoiceDate.Year
            ' The year and the uppercase month name select the invoice's month before the search
            ' fills the grid.
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(form, "RibbonComboBox").EditValue = {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}(info.InvoiceDate.Month - 1)
            Member(Of DevExpress.XtraEditors.SimpleButton)(form, "SimpleButton1").PerformClick()
            Dim table = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView).Table
            ' The report is written from the DataTable behind the grid, so it holds what the
            ' screen listed.
            Call New CLS_ComprobanteBAL().CreateMonthlySatReport(table, file, info.InvoiceDate.Year, info.InvoiceDate.Month)
        End Using
        Dim lines = IO.File.ReadAllLines(file).Where(Function(l) l.Contains(info.UUID)).ToList()
        Assert.AreEqual(1, lines.Count)
        ' The expected line carries the default 116.00 total and 16.00 VAT, and the invoice date
        ' formatted as in the report.
        Assert.AreEqual(String.Format("|XAXX010101000|{0}|{1}|{2}|{3:dd/MM/yyyy HH:mm:ss}|116.00|16.00|1|I||||", info.FolioSeries, info.FolioNumber, info.UUID, info.InvoiceDate), lines(0))
    End Sub

    ''' <summary>
    ''' xFEC820110 lists the invoices issued in the date range, and its interface file has one CSV line
    ''' for each; received ones are not listed.
    ''' </summary>
    <Test>
    Public Sub DateRangeExportListsTheIssuedInvoices()
        Dim info = StampedInvoice()
        Dim file = Path.Combine(Path.GetTempPath(), "listas-" & info.UUID & ".csv")
        Using form As New xFEC820110 With {.SourceDataFrom = xFEC820110.TypeSource.Facturak}
            form.Show()
            Application.DoEvents()
            ' The range starts the day before the invoice date, so the invoice falls inside it.
            Member(Of DevExpress.XtraEditors.DateEdit)(form, "DateEdit1").EditValue = info.InvoiceDate.Date.AddDays(-1)
            Member(Of DevExpress.XtraEditors.SimpleButton)(form, "SimpleButton1").PerformClick()
            Dim table = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView).Table
            Assert.AreEqual(1, table.Select(String.Format("UUID = '{0}'", info.UUID)).Length)
            Call New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_InterfazAlbedorBAL().CreateInterfazFileReport(table, file)

            ' Switching the source to ValidaNET and searching again must not list the issued
            ' invoice.
            form.SourceDataFrom = xFEC820110.TypeSource.ValidaNET
            Member(Of DevExpress.XtraEditors.SimpleButton)(form, "SimpleButton1").PerformClick()
            table = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource, DataView).Table
            Assert.AreEqual(0, table.Select(String.Format("UUID = '{0}'", info.UUID)).Length)
        End Using
        Dim lines = IO.File.ReadAllLines(file)
        StringAssert.Contains(",Folio,Serie,Número de serie,Fecha,Nombre,RFC,", lines(0))
        ' The invoice's line shows its 116 total with six decimals and the fixture's type
        ' description "Factura listas".
        Assert.AreEqual(1, lines.Count(Function(l) l.Contains(info.UUID) AndAlso l.Contains(",116.000000,Factura listas,Vigente,MXN,")))
    End Sub

    ''' <summary>
    ''' xFEC760010 shows today's invoices and payments of the SQL interface, and filters those with an error.
    ''' </summary>
    <Test>
    Public Sub SqlInterfaceShowsTodaysInvoicesAndPayments()
        Dim clave = Guid.NewGuid().ToString("N")
        ' Three rows share one key: an invoice of today marked OK, an invoice created three days
        ' ago, and a payment of today marked Error.
        SqlHelper.ExecuteNonQuery(String.Format("INSERT INTO Satelites_Facturak_Interface_Invoices (CVE_INTERFAZ, C_RESULTADO) VALUES ('{0}', 'OK'); " &
            "INSERT INTO Satelites_Facturak_Interface_Invoices (CVE_INTERFAZ, FC_CREACION) VALUES ('{0}', now() - interval '3 days'); " &
            "INSERT INTO Satelites_Facturak_Interface_Payments (CVE_INTERFAZ, C_RESULTADO) VALUES ('{0}', 'Error')", clave), LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        Using form As New xFEC760010()
            form.Show()
            Application.DoEvents()
            Dim rows = CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridControl").DataSource, DataTable).Select(String.Format("CVE_INTERFAZ = '{0}'", clave))
            ' Only today's rows should be listed: one invoice (ES_PAGO 0) and one payment (ES_PAGO
            ' 1). The invoice from three days ago is left out.
            CollectionAssert.AreEquivalent({0, 1}, rows.Select(Function(r) CInt(r("ES_PAGO"))))
        End Using
    End Sub

    ''' <summary>
    ''' The folio statistics list the invoices issued up to the cut-off day, with the folio range
    ''' authorised for their series.
    ''' </summary>
    <Test>
    Public Sub FolioStatisticsListTheInvoicesUpToTheCutOffWithTheirRange()
        Dim cn = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        ' A dedicated EST series gets a folio range of 1 to 50 and two comprobantes. Folio 3 is
        ' dated the evening of the cut-off day and folio 4 the next morning.
        SqlHelper.ExecuteNonQuery("INSERT INTO FACTURAK_SERIES (Serie) VALUES ('EST'); " &
            "INSERT INTO FACTURAK_FOLIOS (SerieId, FirstFolio, LastFolio) SELECT Id, 1, 50 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 3, '1999-05-31 18:00', 'UNO', 10 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 4, '1999-06-01 09:00', 'DOS', 20 FROM FACTURAK_SERIES WHERE Serie = 'EST'", cn)

        Using form As New Forms.xFEP140010 With {.FechaCorte = New DateTime(1999, 5, 31)}
            form.Show()
            Application.DoEvents()
            Dim grid = CType(form.Controls.Find("GridControl1", True)(0), DevExpress.XtraGrid.GridControl)
            Dim rows = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r("Serie").ToString() = "EST").ToList()
            ' Only folio 3 is listed, so the cut-off keeps the whole cut-off day and nothing after
            ' it.
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual(3, rows(0)("Folio"))
            Assert.AreEqual("1-50", rows(0)("RangoFolios"))
            Assert.AreEqual(1999, rows(0)("Año"))
        End Using
    End Sub

    ''' <summary>
    ''' An invoice paid in two instalments shows in xFER150010 with both payments and paid minus
    ''' previous balances.
    ''' </summary>
    <Test>
    Public Sub InvoiceIsShownWithItsPayments()
        Dim info = StampedInvoice()
        For Each pago In {({"1", "116", "50"}), ({"2", "66", "66"})}
            ' Each statement chains its inserts: a payment comprobante in series P, a
            ' FACTURAK_PAGOS row for it, and a document row for the invoice. The first instalment
            ' pays 50 of 116 and the second pays 66 of 66.
            SqlHelper.ExecuteNonQuery(String.Format("WITH c AS (INSERT INTO FACTURAK_COMPROBANTES (FolioSeries, FolioNumber, ReceptorRfc, InvoiceDate) VALUES ('P', {0}, 'XAXX010101000', now()) RETURNING Id), " &
                "p AS (INSERT INTO FACTURAK_PAGOS (ComprobanteId) SELECT Id FROM c RETURNING Id) " &
                "INSERT INTO FACTURAK_PAGOS_DOCTOS (OperacionId, UUID, NumParcialidad, ImpSaldoAnt, ImpPagado) SELECT Id, '{1}', '{0}', '{2}', '{3}' FROM p", pago(0), info.UUID, pago(1), pago(2)),
                LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        Next

        Using form As New xFER150010 With {.UUID = info.UUID}
            form.Show()
            Application.DoEvents()
            ' The asserts go by the values these controls hold, whatever their names say.
            Assert.AreEqual(2, CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridGrupos").DataSource, DataTable).Rows.Count)
            Assert.AreEqual(info.UUID, Find(Of Control)(form, "txtTraslados").Text)
            Assert.AreEqual("NO", Find(Of Control)(form, "txtUUID").Text)
            ' The paid amounts 50 + 66 = 116, less the previous balances 116 + 66 = 182, give −66.
            Assert.AreEqual(116D - 182D, CDec(Find(Of DevExpress.XtraEditors.TextEdit)(form, "TextEdit5").EditValue))
        End Using
    End Sub

End Class
