' Loads the program configuration once, then tests the catalogs the main window relies on.
' Certificates are processed from the test .cer and .key files, stored, looked up by date and
' deleted through CLS_CertificadoBAL, both directly and through the certificate screen. Series are
' tested with their folio ranges. Each certificate test deletes what it stored in a Finally block,
' so a later GetCertificadoActivo(Now) does not find a leftover certificate.
Imports System.Security.Cryptography
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

''' <summary>
''' Catalogs the main window checks before it opens a screen (ValidaEmpresaCerficado, ValidaSeries)
''' and the folio grid reads, against the test database.
''' </summary>
<TestFixture>
Public Class CatalogTests

    ''' <summary>
    ''' The Data folder sits three directory levels above the test output directory.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' Only the file paths and the password are set here, and ProcessCertificatePrivateFile fills
    ''' in the rest of the info from the files.
    ''' </summary>
    Private Shared Function TestCertificate(ByVal Password As String) As CLS_CertificadoInfo
        Return New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = Password}
    End Function

    <Test>
    Public Sub ProcessedCertificateBecomesTheActiveOne()
        Dim bal As New CLS_CertificadoBAL()
        ' The expected serial number and RFC are those of the test certificate file.
        Dim info = bal.ProcessCertificatePrivateFile(TestCertificate("12345678a"))
        Assert.AreEqual("30001000000500003416", info.SerialNumber)
        Assert.AreEqual("AAA010101AAA", info.Rfc)
        Try
            Assert.Greater(bal.Save(info), 0)
            Dim active = bal.GetCertificadoActivo(Now)
            Assert.AreEqual(info.Id, active.Id)
            Assert.AreEqual(New X509Certificates.X509Certificate2(info.Certificate).NotAfter, active.ValidTo)
            ' A date one day before ValidFrom must give Nothing, so the lookup checks the start of
            ' validity as well as the end.
            Assert.IsNull(bal.GetCertificadoActivo(info.ValidFrom.AddDays(-1)), "not yet in force")
        Finally
            bal.Delete(info)
        End Try
    End Sub

    ''' <summary>
    ''' The certificate screen (xFEC230110): its Guardar button processes the .cer/.key and, once the
    ''' SAT-list warning is accepted, stores the certificate the main window then finds.
    ''' </summary>
    <Test>
    Public Sub CertificateScreenStoresTheCertificate()
        Dim captions As New List(Of String)
        ' PerformClick blocks while a modal message box is open. The timer ticks on the UI thread
        ' inside that box's message loop, records its caption and answers Yes, and that is what
        ' lets the click return.
        Using frm As New xFEC230110(), answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        ' The list is copied before the loop, because setting
                                        ' DialogResult closes the box and changes OpenForms.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot frm AndAlso f.Modal).ToList()
                                            captions.Add(box.Text)
                                            box.DialogResult = DialogResult.Yes
                                        Next
                                    End Sub
            ' The file paths and the password are filled in before the form is shown, which is
            ' where the Guardar button reads them.
            frm.Controls.Find("KeyFileButtonEdit", True).Single().Text = Path.Combine(DataDir, "csd.key")
            frm.Controls.Find("CerFileButtonEdit", True).Single().Text = Path.Combine(DataDir, "csd.cer")
            frm.Controls.Find("PasswordTextEdit", True).Single().Text = "12345678a"
            frm.Show()
            answer.Start()
            CType(frm.Controls.Find("ProcessButtonSimple", True).Single(), Button).PerformClick()
        End Using
        Dim bal As New CLS_CertificadoBAL()
        Dim saved = bal.GetCertificadoActivo(Now)
        Try
            ' Order matters: the certificate-validation warning comes first, and then the import
            ' confirmation.
            CollectionAssert.AreEqual({"Validacion de certificado", "Importar Certificado de seguridad"}, captions)
            Assert.AreEqual("30001000000500003416", saved.SerialNumber)
        Finally
            bal.Delete(saved)
        End Try
    End Sub

    <Test>
    Public Sub WrongKeyPasswordIsRefused()
        ' The wrong password must surface as a CryptographicException from reading the key, and no
        ' info is returned.
        Assert.Throws(Of CryptographicException)(Sub() Call New CLS_CertificadoBAL().ProcessCertificatePrivateFile(TestCertificate("otra")))
    End Sub

    <Test>
    Public Sub OnlyActiveSeriesCountAndFoliosLinkToTheirSeries()
        Dim bal As New CLS_SerieBAL()
        ' The database may hold other series, so only the change in count is asserted.
        Dim before = bal.GetSeries().Count
        ' A random six-character suffix keeps the series name unique between runs.
        Dim name = "T" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim activa As New CLS_SerieInfo With {.Serie = name, .OperationType = 1, .FirstFolio = 1, .LastFolio = 100, .NextFolio = 11}
        activa.Folios.Add(New CLS_FoliosInfo With {.ApprovalNumber = 123, .ApprovalYear = 2010, .FirstFolio = 1, .LastFolio = 100})
        Dim inactiva As New CLS_SerieInfo With {.Serie = name & "X", .Active = False}
        bal.Save(activa, False)
        bal.Save(inactiva, False)

        ' Only one series is added to the count, so GetSeries must leave out the one saved with
        ' Active False.
        Assert.AreEqual(before + 1, bal.GetSeries().Count)
        ' The trailing space is deliberate: the lookup has to find the series despite it.
        Assert.AreEqual(123, bal.GetSeriesBySerie(name & " ").Folios.Single().ApprovalNumber)
        Dim serie = bal.GetSeriesTable().Select(String.Format("xml = '{0}'", name)).Single()
        ' There are 90 remaining folios: the series runs from 1 to 100 and NextFolio is 11, so
        ' folios 11 to 100 give 100 - 11 + 1 = 90.
        Assert.AreEqual(90, serie("RemainingFolios"))
        ' The details table holds one row per folio range, and the series was saved with a single
        ' range.
        Assert.AreEqual(1, bal.GetSeriesDetailsTable().Select(String.Format("xml = '{0}'", name)).Length)
    End Sub

End Class
