Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.WinForms.Common

''' <summary>
''' Facturas Electrónicas Concentradas (xFEC540011), opened from the main window: the month's invoices
''' stamped through the program are listed, and the marked one is previewed, exported, resent and
''' cancelled through the screen's buttons.
''' </summary>
<TestFixture>
Public Class Conc3Tests

    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub Connect()
        cert = OperTests.SaveCertificate()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveCertificate()
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

#Region "Helpers"

    ''' <summary>A control or member of the form by its name (WithEvents fields stand as properties).</summary>
    Private Shared Function Member(Of T)(ByVal frm As Object, ByVal name As String) As T
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim prop = frm.GetType().GetProperty(name, flags)
        Return CType(If(prop IsNot Nothing, prop.GetValue(frm), frm.GetType().GetField(name, flags).GetValue(frm)), T)
    End Function

    ''' <summary>
    ''' Opens the screen from the main window's navigation, lists this month and marks the invoice's row;
    ''' then runs Action on it, answering each message box (Yes; OK on its last ones) and choosing Folder
    ''' in a folder dialog. Returns the texts of the boxes.
    ''' </summary>
    Private Shared Function OnScreen(ByVal Invoice As CLS_ComprobanteInfo, ByVal Action As Action(Of Form), Optional ByVal Folder As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Using main As New xFEC800010(), answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            Dim owner = box.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)
                                            If TypeOf owner Is FolderBrowserDialog Then CType(owner, FolderBrowserDialog).SelectedPath = Folder
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            box.DialogResult = If(owner IsNot Nothing, DialogResult.OK, DialogResult.Yes)
                                        Next
                                    End Sub
            answer.Start()
            main.WindowState = FormWindowState.Normal
            main.Show()
            Application.DoEvents()
            Dim item = Member(Of Object)(main, "NavBarItem4")
            item.GetType().GetMethod("RaiseLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, {Nothing})
            Dim frm = main.MdiChildren.OfType(Of xFEC540011)().Single()
            Application.DoEvents()
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(frm, "txtFolio").Text = MonthName(Now.Month)
            Member(Of DevExpress.XtraEditors.SpinEdit)(frm, "tbrNumCertificado").Value = Now.Year
            Member(Of Button)(frm, "btnBuscarPorFiltro").PerformClick()
            Dim table = CType(Member(Of DevExpress.XtraGrid.GridControl)(frm, "grdCFD").DataSource, DataTable)
            Assert.IsNotNull(table, String.Join("|", texts))
            If Invoice IsNot Nothing Then
                Dim row = table.Select(String.Format("UUID = '{0}'", Invoice.UUID)).Single()
                Dim view = Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(frm, "grvCFD")
                Member(Of GridCheckMarksSelection)(frm, "check").SelectRow(view.GetRowHandle(table.Rows.IndexOf(row)), True)
            End If
            Action(frm)
        End Using
        Return texts
    End Function

    Private Shared Sub Click(ByVal frm As Form, ByVal item As String)
        Member(Of DevExpress.XtraBars.BarItem)(frm, item).PerformClick()
    End Sub

#End Region

    ''' <summary>
    ''' The main window's "Facturas Electrónicas Concentradas" item opens the screen, which lists the
    ''' month's invoice stamped through the program.
    ''' </summary>
    <Test>
    Public Sub MainWindowOpensTheScreenAndItListsTheMonthsInvoice()
        Dim info = IssuedTests.StampedInvoice()
        Dim listed As DataRow = Nothing
        Dim texts = OnScreen(Nothing, Sub(frm)
                                          Dim table = CType(Member(Of DevExpress.XtraGrid.GridControl)(frm, "grdCFD").DataSource, DataTable)
                                          listed = table.Select(String.Format("UUID = '{0}'", info.UUID)).SingleOrDefault()
                                      End Sub)
        Assert.IsNotNull(listed, String.Join("|", texts))
        Assert.AreEqual(info.FolioNumber, CInt(listed("Folio")))
    End Sub

    ''' <summary>
    ''' The marked invoice is previewed with its report and its XML and PDF are exported to the folder
    ''' chosen; with nothing marked the preview says so.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsPreviewedAndExported()
        Dim info = IssuedTests.StampedInvoice()
        Dim folder = Path.Combine(Path.GetTempPath(), "conc3-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim texts = OnScreen(info, Sub(frm)
                                           Click(frm, "btnImprimir")
                                           Click(frm, "mnuExportXML")
                                           Click(frm, "mnuExportPDF")
                                           Member(Of GridCheckMarksSelection)(frm, "check").ClearSelection()
                                           Click(frm, "btnImprimir")
                                       End Sub, folder)
            Assert.IsTrue(texts.Any(Function(t) t.Contains("XtraReportFactura")), String.Join("|", texts))
            Dim name = New CLS_ComprobanteBAL().GetComprobanteOutputFileName(info)
            StringAssert.Contains(info.UUID, File.ReadAllText(Path.Combine(folder, name & ".xml")))
            Assert.IsTrue(File.Exists(Path.Combine(folder, name & ".pdf")), String.Join("|", Directory.GetFiles(folder)))
            Assert.AreEqual("Debe seleccionar al menos un registro", texts.Last())
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resending the marked invoice mails it with its PDF and XML to the local SMTP server at the
    ''' address of its row.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsResentByMail()
        Dim address = String.Format("conc3-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim info = IssuedTests.StampedInvoice()
        Dim texts = OnScreen(info, Sub(frm)
                                       CType(Member(Of GridCheckMarksSelection)(frm, "check").GetSelectedRow(0), DataRowView)("EmailReceptor") = address
                                       Click(frm, "btnEnviarEmail")
                                   End Sub)
        Assert.Contains("Envio realizado exitosamente.", texts)
        Dim mail = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Single(Function(t) t.Contains(address))
        Dim name = New CLS_ComprobanteBAL().GetComprobanteOutputFileName(info)
        StringAssert.Contains(name & ".pdf", mail)
        StringAssert.Contains(name & ".xml", mail)
    End Sub

    ''' <summary>
    ''' Cancelling the marked invoice cancels it at the stamping stand-in; a second cancel says it
    ''' already was.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsCancelledOnce()
        Dim info = IssuedTests.StampedInvoice()
        Dim texts = OnScreen(info, Sub(frm) Click(frm, "btnCancelarConfirmar"))
        Dim read = New CLS_ComprobanteBAL().GetComprobanteByUUID(info.UUID)
        Assert.IsTrue(read.IsCancelled, String.Join("|", texts))
        Assert.AreEqual("Cancelado", New CLS_ComprobanteBAL().EstatusAnteSAT(info.EmisorRFC, info.ReceptorRfc, 116, info.UUID))
        texts = OnScreen(info, Sub(frm) Click(frm, "btnCancelarConfirmar"))
        Assert.IsTrue(texts.Any(Function(t) t.Contains("ya ha sido cancelado")), String.Join("|", texts))
    End Sub

    ''' <summary>
    ''' The payments review relaunches the program with the session's user (USR=...,PWD=...,MDL=0),
    ''' the form the start takes.
    ''' </summary>
    <Test>
    Public Sub PaymentsReviewRelaunchesTheProgramWithTheSession()
        Dim before = Process.GetProcesses().Select(Function(p) p.Id).ToList()
        Dim texts = OnScreen(Nothing, Sub(frm) Click(frm, "cmdListaPagos"))
        Dim usuario = LORVAVEX.PROCNASA.GLOBAL.gUsuario
        Dim session = String.Format("USR={0},PWD={1},MDL=0", usuario.Login, usuario.Password)
        Dim started = Process.GetProcesses().Where(Function(p) Not before.Contains(p.Id) AndAlso CommandLine(p.Id).Contains(session)).ToList()
        Try
            Assert.AreEqual(1, started.Count, String.Join("|", texts))
            StringAssert.Contains("eFacturasWinForms.exe", CommandLine(started(0).Id))
        Finally
            started.ForEach(Sub(p) p.Kill())
        End Try
    End Sub

    Private Shared Function CommandLine(ByVal Pid As Integer) As String
        Try
            Return File.ReadAllText("/proc/" & Pid & "/cmdline").Replace(ChrW(0), " "c)
        Catch
            Return String.Empty
        End Try
    End Function

End Class
