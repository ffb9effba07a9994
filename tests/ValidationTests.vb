' Drives the received-CFDI import screens end to end against the database, the validation web
' service and a mail folder. Fixture setup saves a signing certificate and stamps two CFDI kept
' for all tests: a wrong-seal copy and a duplicate still stored as issued. Each test's SetUp
' stamps a fresh valid CFDI, writes all three into a new temporary input folder and points the
' global configuration at it. Tests open a form and press its toolbar items through reflection
' inside Answering, which closes and records message boxes. They then check the database, the
' processed folder, private result tables and delivered mail, and TearDown restores the importer
' configuration and removes the folders.
Imports System.Reflection
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Import and validation of received CFDI through the import screens and the validation service:
''' CFDI stamped by the program through the PAC stand-in (a valid one new to the database, one with a
''' wrong seal, one already stored).
''' </summary>
<TestFixture>
Public Class ValidationTests

    ''' <summary>
    ''' Data folder three levels above the test output directory; it holds the csd.cer and csd.key
    ''' pair loaded in StampCfdi.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    ''' <summary>
    ''' Recreated for each test by Folders under a new temporary root; the out folder is only a path
    ''' here.
    ''' </summary>
    Private _root, _input, _processed As String
    ''' <summary>
    ''' _wrongSeal and _duplicate are stamped once per fixture, _valid again for every test.
    ''' </summary>
    Private _valid, _wrongSeal, _duplicate As String

    Private _cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub StampCfdi()
        Program.CargaConfiguracion()
        Dim certBAL As New CLS_CertificadoBAL()
        ' Processes the certificate and private-key files with the fixture password, then saves
        ' the result so the stamping calls can seal with it; DeleteCertificate removes it after
        ' the last test.
        _cert = certBAL.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certBAL.Save(_cert)
        ' The Descripcion text is changed after sealing, so the content no longer matches the
        ' seal; Forget removes the issued copy, so its UUID is not in the database either.
        _wrongSeal = Stamp(True).Replace("Descripcion=""Servicio""", "Descripcion=""Servicio alterado""")
        ' Kept in the database as issued, so importing it meets an existing UUID and is refused as
        ' a duplicate.
        _duplicate = Stamp(False)
    End Sub

    <OneTimeTearDown>
    Public Sub DeleteCertificate()
        Call New CLS_CertificadoBAL().Delete(_cert)
    End Sub

    ''' <summary>
    ''' A CFDI sealed and stamped by the program; with Forget its issued copy leaves the database so
    ''' that it arrives as a new received CFDI.
    ''' </summary>
    Private Shared Function Stamp(ByVal Forget As Boolean) As String
        Return StampComprobante(Forget).CFDXML
    End Function

    Private Shared Function StampComprobante(ByVal Forget As Boolean) As CLS_ComprobanteInfo
        ' A new series per call, for example V plus the first eight hex digits of a GUID in upper
        ' case, so every CFDI starts at folio 1 of its own series; its RFC is the one the supplier
        ' test registers.
        Dim serie As New CLS_SerieInfo With {.Serie = "V" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
        ' One detail line of 100 with 16 percent VAT gives 16, so the CFDI totals 116.00, the
        ' amount counted in the printed results.
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 1, .ValorUnitario = 100, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        ' The value Save returns is passed to GetOperacion to read the operation back; the CFDI is
        ' then built, sealed and stamped from it, giving CFDXML and UUID.
        Dim cfd = bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
        If Forget Then
            ' Removes the issued row by UUID on its own connection, so a later import treats this
            ' CFDI as new.
            Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                  cmd As New NpgsqlCommand("DELETE FROM FACTURAK_COMPROBANTES WHERE UUID = @u", cn)
                cmd.Parameters.AddWithValue("u", cfd.UUID)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return cfd
    End Function

    <SetUp>
    Public Sub Folders()
        ' A fresh GUID-named root per test keeps files of earlier tests or runs out of the input
        ' folder.
        _root = Path.Combine(Path.GetTempPath(), "validation-" & Guid.NewGuid().ToString("N"))
        _input = Directory.CreateDirectory(Path.Combine(_root, "in")).FullName
        _processed = Path.Combine(_root, "out")
        ' Stamped again here because a test that imports it stores its UUID; a new stamp makes it
        ' new for the next test.
        _valid = Stamp(True)
        File.WriteAllText(Path.Combine(_input, "valido.xml"), _valid)
        ' The fixture-wide copies can be reused: the wrong seal is never stored and the duplicate
        ' stays stored.
        File.WriteAllText(Path.Combine(_input, "sello.xml"), _wrongSeal)
        File.WriteAllText(Path.Combine(_input, "duplicado.xml"), _duplicate)
        ' Global settings the import screens read; Clean switches web-service validation off
        ' again.
        gGeneralConfig.ValidateXMLforWebService = True
        gGeneralConfig.ImportedDirectory = _processed
        gGeneralConfig.ImportInputDirectory = _input
    End Sub

    Private _importerConfig As CLS_InterfaseBetaConfigInfo

    ''' <summary>
    ''' The importer configuration of the test folders; the one found is put back afterwards.
    ''' </summary>
    Private Sub ConfigureImporter(ByVal AutoStart As Boolean, ByVal EmailForResults As String)
        Dim bal As New CLS_InterfaseBetaConfigBAL()
        ' Kept for Clean to save back afterwards; cfg is loaded again and changed for the test.
        _importerConfig = bal.LoadConfiguration()
        Dim cfg = If(bal.LoadConfiguration(), New CLS_InterfaseBetaConfigInfo())
        cfg.AutoStart = AutoStart
        cfg.EmailForResults = EmailForResults
        cfg.ImportPath = _input
        cfg.ProcessedPath = _processed
        bal.Save(cfg)
        ' With no configuration before, Clean still saves a blank record under the Id just saved,
        ' replacing the test folders.
        If _importerConfig Is Nothing Then _importerConfig = New CLS_InterfaseBetaConfigInfo With {.Id = cfg.Id}
    End Sub

    <TearDown>
    Public Sub Clean()
        ' Acts only after ConfigureImporter was called; resetting to Nothing keeps a later test
        ' from restoring a stale record.
        If _importerConfig IsNot Nothing Then Call New CLS_InterfaseBetaConfigBAL().Save(_importerConfig)
        _importerConfig = Nothing
        gGeneralConfig.ValidateXMLforWebService = False
        ' Deletes the root recursively, taking the input and processed folders with it.
        If Directory.Exists(_root) Then Directory.Delete(_root, True)
    End Sub

    Private Shared Function Uuid(ByVal Xml As String) As String
        ' Matches by local name so the namespace prefix does not matter; First throws when the
        ' CFDI has no stamp element.
        Return XDocument.Parse(Xml).Descendants().First(Function(e) e.Name.LocalName = "TimbreFiscalDigital").Attribute("UUID").Value
    End Function

    Private Shared Sub Click(ByVal Form As Form, ByVal Item As String)
        ' Reads the named non-public instance property, casts it to a DevExpress bar item and
        ' clicks it as a user would; a wrong name yields Nothing and a NullReferenceException.
        DirectCast(Form.GetType().GetProperty(Item, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), DevExpress.XtraBars.BarItem).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the action, closing every message box it shows; returns their texts.
    ''' </summary>
    Private Shared Function Answering(ByVal Action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks on the calling thread, and a modal dialog's message loop
        ' keeps those ticks running while Action is blocked inside it.
        Using answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        ' Each modal form is logged as caption, colon and text,
                                        ' read from a private msgbox_text field when the form has
                                        ' one and otherwise from its controls' texts joined by
                                        ' spaces; setting DialogResult closes it.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            Dim message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            texts.Add(box.Text & ": " & If(message Is Nothing, String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text)), CStr(message.GetValue(box))))
                                            box.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            ' Action runs synchronously; leaving Using disposes the timer, so only boxes shown
            ' during Action are answered.
            Action()
        End Using
        Return texts
    End Function

    Private Shared Function MailTo(ByVal Address As String) As String
        ' Mail folder from EFACTURAS_MAIL or the default, with its new subfolder; returns the
        ' first message text containing the address, or Nothing.
        Dim dir = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")
        Return Directory.GetFiles(dir).Select(Function(f) File.ReadAllText(f)).FirstOrDefault(Function(m) m.Contains(Address))
    End Function

    ''' <summary>
    ''' xFEC610013: the input folder is loaded; "validate, approve, reject and import" stores the
    ''' valid CFDI, keeps the wrong seal out with its reason, refuses the duplicate and e-mails the
    ''' results to the administrator; the results are printed.
    ''' </summary>
    <Test>
    Public Sub ImporterValidatesInTheServiceAndImportsTheValidOne()
        ' A unique address, so MailTo can only match mail sent by this test.
        Dim admin = "admin-" & Guid.NewGuid().ToString("N") & "@example.com"
        ConfigureImporter(False, admin)
        ' Assigned inside the lambda, which runs before the asserts below.
        Dim table As DataTable
        Dim boxes = Answering(Sub()
                                  Using frm As New xFEC610013 With {.AutoProcess = True, .CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibido}
                                      frm.Show()
                                      ' The search button loads the input folder into the screen
                                      ' before the two toolbar items run in this order.
                                      DirectCast(frm.Controls.Find("SimpleButton_Search_CFD", True).Single(), Button).PerformClick()
                                      Click(frm, "BarButtonItem9")
                                      Click(frm, "BarButtonItem15")
                                      ' Read through reflection while the form is still open,
                                      ' before Using disposes it.
                                      table = DirectCast(GetType(xFEC610013).GetField("_importTable", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DataTable)
                                  End Using
                              End Sub)
        ' Only one box, holding the printed results; three lines with 116.00 mean one line per
        ' file, each CFDI totalling 100 plus 16 VAT.
        Assert.AreEqual(1, boxes.Count, String.Join(vbLf, boxes))
        Dim printed = boxes(0).Split(ControlChars.Lf).Where(Function(l) l.Contains("116.00")).ToList()
        Assert.AreEqual(3, printed.Count, boxes(0))

        Assert.IsNotNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_valid)))
        Assert.IsNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_wrongSeal)))
        ' The processed copy gets the direction name as a prefix, Recibido_ for this screen.
        Assert.IsTrue(File.Exists(Path.Combine(_processed, "Recibido_valido.xml")))
        ' Filters the import table by file name and takes the first row; a missing file throws
        ' IndexOutOfRangeException.
        Dim row = Function(name As String) table.Select(String.Format("XML_FILE_NAME = '{0}'", name))(0)
        Assert.IsFalse(CBool(row("sello.xml")("IsValid")))
        StringAssert.Contains("sello", CStr(row("sello.xml")(ColumnName.sDetalleValidacion)))
        Assert.IsTrue(CBool(row("duplicado.xml")("Exist")))
        Assert.IsNotNull(MailTo(admin))
    End Sub

    ''' <summary>
    ''' xFEC650010: with monitoring on, a header/detail file pair dropped into the inbox folder of
    ''' the interface configuration is registered once, when its second file arrives.
    ''' </summary>
    <Test>
    Public Sub InboxMonitorRegistersAHeaderDetailPair()
        ' The saved interface configuration, restored in Finally; the new one points the monitor
        ' at the test folders.
        Dim configBAL As New CLS_ConfiguracionBAL()
        Dim before = configBAL.LoadConfiguracionInterfase()
        configBAL.Save(New CLS_ConfiguracionInfo With {.InputDirectory = _input, .OutputDirectory = _processed})
        ' Unique base name for the .ENC and .DET pair, for example F followed by eight hex digits.
        Dim name = "F" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Counts unprocessed FileInfo rows under that base name, on a new connection for each
        ' call.
        Dim count As Func(Of Long) = Function()
                                         Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                                               cmd As New NpgsqlCommand("SELECT count(*) FROM FACTURAK_FILEINFO WHERE FileName = @n AND NOT IsProcessed", cn)
                                             cmd.Parameters.AddWithValue("n", name)
                                             cn.Open()
                                             Return CLng(cmd.ExecuteScalar())
                                         End Using
                                     End Function
        Try
            Dim boxes = Answering(Sub()
                                      Using frm As New xFEC650010()
                                          frm.Show()
                                          Click(frm, "BarBtn_ActivarMonitoreo")
                                          File.WriteAllText(Path.Combine(_input, name & ".ENC"), "encabezado")
                                          ' After 1.5 seconds the header alone must still leave
                                          ' nothing registered.
                                          Threading.Thread.Sleep(1500)
                                          Assert.AreEqual(0, count())
                                          File.WriteAllText(Path.Combine(_input, name & ".DET"), "detalle")
                                          ' Polls for up to 15 seconds; DoEvents pumps messages so
                                          ' work queued on this thread and the answering timer can
                                          ' run while waiting.
                                          Dim limit = Now.AddSeconds(15)
                                          While count() = 0 AndAlso Now < limit
                                              Application.DoEvents()
                                              Threading.Thread.Sleep(100)
                                          End While
                                      End Using
                                  End Sub)
            ' Exactly one row shows the pair was registered once, and one message box was shown
            ' and answered.
            Assert.AreEqual(1, count())
            Assert.AreEqual(1, boxes.Count)
        Finally
            ' Puts back the old configuration, or, when there was none, deletes the default file
            ' from the base directory so no test configuration remains.
            If before IsNot Nothing Then configBAL.Save(before) Else File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CLS_ConfiguracionBAL.DefaultFileName))
        End Try
    End Sub

    ''' <summary>
    ''' The unattended importer xFEP150010 with AutoStart: on its first activation it imports the
    ''' CFDI dropped into its folder and moves the file to the processed folder.
    ''' </summary>
    <Test>
    Public Sub UnattendedImporterImportsTheDroppedFile()
        ' Only valido.xml is left, so one pass of the importer has a single file to take.
        File.Delete(Path.Combine(_input, "sello.xml"))
        File.Delete(Path.Combine(_input, "duplicado.xml"))
        ' AutoStart on and no results address, so the screen imports by itself and mails nothing.
        ConfigureImporter(True, String.Empty)
        Dim boxes = Answering(Sub()
                                  Using frm As New xFEP150010()
                                      frm.Show()
                                      ' Activate raises the first activation, which starts the
                                      ' import.
                                      frm.Activate()
                                      Dim limit = Now.AddSeconds(15)
                                      ' The file disappearing from the input folder marks the
                                      ' import done; the wait is capped at 15 seconds.
                                      While File.Exists(Path.Combine(_input, "valido.xml")) AndAlso Now < limit
                                          Application.DoEvents()
                                          Threading.Thread.Sleep(100)
                                      End While
                                  End Using
                              End Sub)
        CollectionAssert.IsEmpty(boxes)
        Assert.IsNotNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_valid)))
        ' This screen moves the file under a Received_ prefix.
        Assert.IsTrue(File.Exists(Path.Combine(_processed, "Received_valido.xml")))
    End Sub

    ''' <summary>
    ''' xFEC610015: the folder given is loaded; "validate" checks each CFDI in the service, stores the
    ''' valid one and mails the results to the supplier registered under the issuer's RFC; the wrong
    ''' seal and the duplicate are not stored.
    ''' </summary>
    <Test>
    Public Sub SupplierImporterNotifiesTheSupplier()
        Dim supplier = "proveedor-" & Guid.NewGuid().ToString("N") & "@example.com"
        ' Registers a supplier under the same RFC as the test series, so the results mail goes to
        ' this unique address.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
              cmd As New NpgsqlCommand("INSERT INTO FACTURAK_PROVEEDORES (Rfc, Nombre, Email) VALUES ('AAA010101AAA', 'Proveedor', @e)", cn)
            cmd.Parameters.AddWithValue("e", supplier)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
        ConfigureImporter(False, String.Empty)
        ' The global input folder is cleared; the folder reaches this screen through its Path
        ' property instead.
        gGeneralConfig.ImportInputDirectory = String.Empty
        Dim table As DataTable = Nothing
        Dim boxes = Answering(Sub()
                                  Using frm As New xFEC610015 With {.AutoProcess = True, .Path = _input, .CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibidos}
                                      frm.Show()
                                      Click(frm, "ImportFromServerBarButtonItem")
                                      table = DirectCast(GetType(xFEC610015).GetField("dtXMLTable", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DataTable)
                                  End Using
                              End Sub)
        CollectionAssert.IsEmpty(boxes)
        ' One row per file written in SetUp, the duplicate included.
        Assert.AreEqual(3, table.Rows.Count)
        Assert.IsNotNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_valid)))
        Assert.IsNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_wrongSeal)))
        Assert.AreEqual(InvalidStatus, table.Select("XML_FILE_NAME = 'sello.xml'")(0)("ReturnStatus"))
        Assert.IsNotNull(MailTo(supplier))
    End Sub

    ''' <summary>
    ''' xCUS010010: the input folder is loaded and "import" validates each CFDI in the service and
    ''' stores the valid one only.
    ''' </summary>
    <Test>
    Public Sub RfcImporterImportsTheValidOne()
        ' No results address for this screen; the importer configuration only supplies the
        ' folders.
        ConfigureImporter(False, String.Empty)
        Dim boxes = Answering(Sub()
                                  Using frm As New xCUS010010 With {.AutoProcess = True, .CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibidos}
                                      frm.Show()
                                      Click(frm, "ImportBarButtonItem")
                                  End Using
                              End Sub)
        CollectionAssert.IsEmpty(boxes)
        Assert.IsNotNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_valid)))
        Assert.IsNull(New CLS_ComprobanteBAL().GetComprobanteByUUID(Uuid(_wrongSeal)))
        ' Moved under the Recibidos_ prefix of this screen's direction.
        Assert.IsTrue(File.Exists(Path.Combine(_processed, "Recibidos_valido.xml")))
    End Sub

    ''' <summary>
    ''' The service's answer from the PAC's records: a CFDI cancelled there comes back CANC and one
    ''' whose UUID the PAC never stamped No_encontrado, both not valid.
    ''' </summary>
    <Test>
    Public Sub ServiceAnswersCancelledAndUnknownStamps()
        ' Stamped and kept as issued, then cancelled; the call is expected to return 1.
        Dim cancelled = StampComprobante(False)
        Assert.AreEqual(1, New CLS_ComprobanteBAL().CancelaComprobante(cancelled, False))
        ' Every occurrence of the stamped UUID is replaced with a new upper-case GUID, so the
        ' stamp refers to a UUID never issued.
        Dim unknown = _valid.Replace(Uuid(_valid), Guid.NewGuid().ToString().ToUpper())
        ' The input folder is emptied and recreated so only these two files are loaded.
        Directory.Delete(_input, True)
        Directory.CreateDirectory(_input)
        File.WriteAllText(Path.Combine(_input, "cancelado.xml"), cancelled.CFDXML)
        File.WriteAllText(Path.Combine(_input, "desconocido.xml"), unknown)
        ' No screen here: the import BAL reads the folder into ImportCFDXMLTable, and the service
        ' proxy validates that table and returns a table with IMPORTSTATUS_CFD per file.
        Dim bal As New CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Recibidos, _processed)
        bal.LoadFilesFromDirectory(_input)
        Dim result = New CLS_FacturakServiceProxy().ValidateSATRequirementsWebService(CLS_ComprobanteInfo.eCFDDirection.Recibidos, _processed, FacturakService.eImportStatusCFD.OK, bal.ImportCFDXMLTable)
        ' Reads the status of the named file's first row, cast to the enum.
        Dim status = Function(name As String) CType(result.Select(String.Format("XML_FILE_NAME = '{0}'", name))(0)("IMPORTSTATUS_CFD"), eImportStatusCFD)
        Assert.AreEqual(eImportStatusCFD.CANC, status("cancelado.xml"))
        Assert.AreEqual(eImportStatusCFD.No_encontrado, status("desconocido.xml"))
        ' Neither file may count as valid.
        Assert.AreEqual(0, result.Select("IsValid = True").Length)
    End Sub

End Class
