' Drives the configuration screens the way a user does, locating their controls by name through
' reflection, setting values and clicking buttons. While a screen runs, the timer from Answer
' closes each modal box and records its text. The test then checks the database, the mail folder,
' the configuration files or the configuration reloaded at the next start. Configuration is
' reloaded before every test, because Scalar and several tests read GLOBAL.CONFIG. Tests that
' change shared data put it back in Finally blocks: the general configuration row and the importer
' configuration. The databases they create are dropped.
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports FacturakBAL = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports Ecodex = LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex

''' <summary>
''' Configuration and setup screens, the licence check and the PAC registration, against the test
''' database, the local SMTP server and the PAC registration stand-in that tests/run.sh starts.
''' </summary>
<TestFixture>
Public Class ConfigurationTests

    ''' <summary>
    ''' Only a null variable falls back to the default path. Tests read every file in this folder
    ''' and keep only those that contain an address generated for the run, so mail left by earlier
    ''' runs does not match.
    ''' </summary>
    Private Shared ReadOnly MailDir As String = Path.Combine(If(Environment.GetEnvironmentVariable("EFACTURAS_MAIL"), "/tmp/efacturas/mail"), "new")

    <SetUp>
    Public Sub LoadConfiguration()
        ' Session first, then configuration. Every test starts from freshly loaded globals,
        ' whatever earlier tests changed in them.
        Program.IniciaSesion(String.Empty)
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>Answers every message box the screen opens with the given result; collects their texts.</summary>
    Private Shared Function Answer(ByVal Owner As Form, ByVal Result As DialogResult, ByVal Texts As List(Of String)) As Timer
        ' A Windows Forms timer ticks on the UI thread, including while a modal box runs its own
        ' message loop. The boxes are therefore answered while the click that opened them is still
        ' waiting. Owner is skipped, so the screen under test is never closed. When Owner is
        ' Nothing, only the Modal filter applies.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot, because setting DialogResult closes the
                               ' box and changes OpenForms during the loop.
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Owner AndAlso f.Modal).ToList()
                                   Dim message = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   ' The text is recorded as "title: message". A box type without
                                   ' the private msgbox_text field gives only its title and an
                                   ' empty message.
                                   Texts.Add(box.Text & ": " & If(message Is Nothing, String.Empty, CStr(message.GetValue(box))))
                                   ' Setting DialogResult on a modal form ends its ShowDialog, and
                                   ' the code that opened it receives Result.
                                   box.DialogResult = Result
                               Next
                           End Sub
        t.Start()
        ' Callers hold the timer in a Using block, so it stops when the screen is disposed.
        Return t
    End Function

    ''' <summary>
    ''' Properties are tried first, because WithEvents fields appear as properties. A name that
    ''' matches neither a property nor a field makes GetField return Nothing, and the call fails
    ''' with a NullReferenceException.
    ''' </summary>
    Private Shared Function Control(ByVal owner As Object, ByVal name As String) As Object
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim prop = owner.GetType().GetProperty(name, flags)
        If prop IsNot Nothing Then Return prop.GetValue(owner)
        Return owner.GetType().GetField(name, flags).GetValue(owner)
    End Function

    ''' <summary>Clicks the button as the user does, also when its tab page is not the one shown.</summary>
    Private Shared Sub Click(ByVal Button As Object)
        ' OnClick is protected, so it is reached through reflection. It raises Click directly.
        Button.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Button, {EventArgs.Empty})
    End Sub

    Private Shared Function Scalar(ByVal SQL As String) As Object
        ' Opens a new connection on each call, using the system connection string loaded in SetUp.
        ' It returns the first column of the first row, or Nothing when there are no rows. A
        ' count(*) comes back as a Long.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Server and user are fixed. Password and database vary, so the same connection control can be
    ''' tried with wrong and right credentials.
    ''' </summary>
    Private Shared Sub Credentials(ByVal ctrl As Object, ByVal Password As String, ByVal Database As String)
        CType(Control(ctrl, "ServerTextEdit"), Control).Text = "127.0.0.1"
        CType(Control(ctrl, "UserNameTextEdit"), Control).Text = "efacturas"
        CType(Control(ctrl, "PasswordTextEdit"), Control).Text = Password
        CType(Control(ctrl, "DatabaseTextEdit"), Control).Text = Database
    End Sub

    Private Shared Function ConnectionTo(ByVal Database As String) As String
        Return LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString("127.0.0.1", "efacturas", "efacturas", Database)
    End Function

    Private Shared Sub DropDatabase(ByVal Database As String)
        ' PostgreSQL refuses to drop a database that still has sessions, so idle pooled
        ' connections (for example those left by TableExists) are closed first. The command runs
        ' from the postgres database because a session cannot drop the database it is connected
        ' to. IF EXISTS lets cleanup succeed even when creation failed.
        NpgsqlConnection.ClearAllPools()
        Using cn As New NpgsqlConnection(ConnectionTo("postgres")), cmd As New NpgsqlCommand(String.Format("DROP DATABASE IF EXISTS ""{0}""", Database), cn)
            cn.Open() : cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The database setup (xFEC640010) accepts good credentials, refuses wrong ones, and creates a new
    ''' database with the program's tables and its invoice repository.
    ''' </summary>
    <Test>
    Public Sub DatabaseSetupTestsCredentialsAndCreatesTheRepository()
        ' Eight hex characters from a GUID give each run its own database name.
        Dim database = "efacturas_repo_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim texts As New List(Of String)
        Try
            Using frm As New xFEC640010(), answer = ConfigurationTests.Answer(frm, DialogResult.OK, texts)
                frm.Show()
                Application.DoEvents()
                Dim ctrl = Control(frm, "ctrlConfInterface")
                ' Three clicks, each expected to raise exactly one box, whose texts are checked in
                ' this order: wrong password, right password, then creation of the new database.
                Credentials(ctrl, "incorrecta", LORVAVEX.PROCNASA.GLOBAL.CONFIG.DbSystem)
                Click(Control(frm, "btnValidarConexion"))
                Credentials(ctrl, "efacturas", LORVAVEX.PROCNASA.GLOBAL.CONFIG.DbSystem)
                Click(Control(frm, "btnValidarConexion"))
                Credentials(ctrl, "efacturas", database)
                Click(Control(frm, "btnCrearRepositorio"))
            End Using
            ' The count of three proves that no click raised a second box.
            Assert.AreEqual(3, texts.Count, String.Join(" | ", texts))
            StringAssert.Contains("repositorio valido", texts(0))
            StringAssert.Contains("correctos", texts(1))
            StringAssert.Contains("se creó satisfactoriamente", texts(2))
            ' Both tables are checked through a connection to the new database itself.
            Assert.IsTrue(CLS_SQL.TableExists("FACTURAK_GENERALCONFIG", ConnectionTo(database)))
            Assert.IsTrue(CLS_SQL.TableExists("Satelites_Facturak_Interface_Invoices", ConnectionTo(database)))
        Finally
            DropDatabase(database)
        End Try
    End Sub

    ''' <summary>
    ''' The generation setup (xFEC640110) reports wrong credentials, and in a new database that holds
    ''' only the tables that mark it as the program's, it creates the program's tables once confirmed.
    ''' </summary>
    <Test>
    Public Sub GenerationSetupCreatesTheProgramTablesInANewDatabase()
        Dim database = "efacturas_new_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        CLS_SQL.CreateDatabase("127.0.0.1", "efacturas", "efacturas", database)
        Dim texts As New List(Of String)
        Try
            ' These two tables are created before the screen opens, so the screen finds an
            ' existing database that holds only them.
            Using cn As New NpgsqlConnection(ConnectionTo(database)), cmd As New NpgsqlCommand("CREATE TABLE SISTEMA (Id serial PRIMARY KEY); CREATE TABLE Facturak_Integracion (Id serial PRIMARY KEY)", cn)
                cn.Open() : cmd.ExecuteNonQuery()
            End Using
            ' Yes answers the confirmation that comes before the tables are created.
            Using frm As New xFEC640110(), answer = ConfigurationTests.Answer(frm, DialogResult.Yes, texts)
                frm.Show()
                Application.DoEvents()
                Dim ctrl = Control(frm, "CtrlSQLDatabaseConnectionXtraUserControl1")
                Credentials(ctrl, "incorrecta", database)
                Click(Control(frm, "btnTestDatabaseConnection"))
                Credentials(ctrl, "efacturas", database)
                Click(Control(frm, "btnTestDatabaseConnection"))
            End Using
            ' The second text is the confirmation question, which is not checked. The first is the
            ' error for the wrong password, and the third is the success message.
            Assert.AreEqual(3, texts.Count, String.Join(" | ", texts))
            StringAssert.Contains("Error al validar la conexion", texts(0))
            StringAssert.Contains("actualizadas satisfactoriamente", texts(2))
            Assert.IsTrue(CLS_SQL.TableExists("FACTURAK_GENERALCONFIG", ConnectionTo(database)))
        Finally
            DropDatabase(database)
        End Try
    End Sub

    ''' <summary>
    ''' Version, PAC and certificate path changed in "Configuración General" (xFEC670010) are what the
    ''' next start reads.
    ''' </summary>
    <Test>
    Public Sub GeneralConfigurationSavedOnScreenIsReadAtNextStart()
        ' Loaded before the screen saves, so Finally can write the original row back.
        Dim original = New FacturakBAL.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
        Dim texts As New List(Of String)
        Try
            Using frm As New xFEC670010(), answer = ConfigurationTests.Answer(Nothing, DialogResult.OK, texts)
                frm.Show()
                Application.DoEvents()
                ' The enum value is used as the item index, so the combo's items must follow the
                ' enum's order.
                CType(Control(frm, "ComboBoxEditCFDIVersion"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CLS_GeneralConfigInfo.eCFDVersion.v33
                CType(Control(frm, "ComboBoxEdit1"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CLS_GeneralConfigInfo.ePSECFDI.Predeterminado
                ' TextEdit1 holds what is read back as SegundosConsultarNavisionCFDI, and the
                ' value is compared as a string.
                CType(Control(frm, "TextEdit1"), Control).Text = "45"
                ' The path comes back in CFDICadOriginalNumDecimales30, so the assertion at the
                ' end checks that property.
                CType(Control(frm, "ButtonEditFacturasSunatCertif"), Control).Text = "/tmp/efacturas-test/csd.cer"
                CType(Control(frm, "ButtonNew"), DevExpress.XtraBars.BarItem).PerformClick()
                ' A DialogResult of OK after ButtonNew shows that the save succeeded without an
                ' error box.
                Assert.AreEqual(DialogResult.OK, frm.DialogResult, String.Join(" | ", texts))
            End Using

            ' Reloading through the program proves the values were stored in the database, not
            ' only held in the screen.
            Program.CargaConfiguracion()
            Assert.AreEqual(CLS_GeneralConfigInfo.eCFDVersion.v33, MOD_General.gGeneralConfig.CFDVersion)
            Assert.AreEqual(CLS_GeneralConfigInfo.ePSECFDI.Predeterminado, MOD_General.gGeneralConfig.PSECFDI)
            Assert.AreEqual("45", MOD_General.gGeneralConfig.SegundosConsultarNavisionCFDI)
            Assert.AreEqual("/tmp/efacturas-test/csd.cer", MOD_General.gGeneralConfig.CFDICadOriginalNumDecimales30)
        Finally
            Call New FacturakBAL.CLS_GeneralConfigBAL().Save(original)
        End Try
    End Sub

    ''' <summary>
    ''' The branch wizard (xFEC670012) stores the sales header of the branch and the branch data of
    ''' the importer configuration.
    ''' </summary>
    <Test>
    Public Sub BranchWizardStoresSalesHeaderAndBranchData()
        Dim name = "Sucursal " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim texts As New List(Of String)
        ' Row counts taken before the wizard runs. The first checks that exactly one sales header
        ' is added; the second decides the cleanup.
        Dim ventas = Convert.ToInt32(Scalar("SELECT count(*) FROM EBOOK_VENTAS"))
        Dim importerConfigs = Convert.ToInt32(Scalar("SELECT count(*) FROM FACTURAK_INTERFASEBETACONFIG"))
        Try
            Using frm As New xFEC670012(), answer = ConfigurationTests.Answer(frm, DialogResult.OK, texts)
                frm.Show()
                Application.DoEvents()
                Dim wizard = CType(Control(frm, "WizardControl1"), Control)
                ' The next button is the second Button among the controls of the wizard's
                ' children. It depends on that control order, and ElementAt throws if fewer than
                ' two buttons exist.
                Dim nextButton = wizard.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Button)()).ElementAt(1)
                ' Two clicks move the wizard to the page with the name field. The last click
                ' finishes the wizard.
                nextButton.PerformClick()
                nextButton.PerformClick()
                CType(Control(frm, "txtNombreRazonSocial"), Control).Text = name
                ' Raises validation on the form's controls, so the typed name is committed before
                ' the wizard moves on.
                frm.ValidateChildren()
                nextButton.PerformClick()
            End Using
            ' No box of any kind is expected on the successful path.
            Assert.IsEmpty(texts)
            Assert.AreEqual(ventas + 1, Convert.ToInt32(Scalar("SELECT count(*) FROM EBOOK_VENTAS")))
            Assert.AreEqual(name, New CLS_InterfaseBetaConfigBAL().LoadConfiguration().RazonSocial)
        Finally
            ' The importer configuration is deleted only if the table was empty before the test.
            ' An existing row keeps the name written here.
            If importerConfigs = 0 Then Scalar("DELETE FROM FACTURAK_INTERFASEBETACONFIG")
            ' Clears the cached global, so the next reader loads it again.
            MOD_General.gInterfaseBetaConfig = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Two issuers and a group of both defined in CTRL_MultiCompany (screen xFEV100010) are read back.
    ''' </summary>
    <Test>
    Public Sub IssuersAndGroupDefinedOnScreenAreReadBack()
        ' Both static file names are pointed at temporary files, and the names stay changed after
        ' the test. The multi-company file is deleted, so the screen starts without a
        ' configuration. The project file is then written with projects 11 and 12, which the
        ' project lookup offers.
        CLS_MultiCompanyConfigInfo.FileName = Path.GetTempFileName()
        CLS_Project.FileName = Path.GetTempFileName()
        File.Delete(CLS_MultiCompanyConfigInfo.FileName)
        Call New CLS_Project().SerializeProjects(New List(Of CLS_ProjectInfo) From {
            New CLS_ProjectInfo With {.Id = 11, .ConfigurationName = "Norte"}, New CLS_ProjectInfo With {.Id = 12, .ConfigurationName = "Sur"}})
        Dim texts As New List(Of String)
        Using frm As New xFEV100010(), answer = ConfigurationTests.Answer(frm, DialogResult.Yes, texts)
            frm.Show()
            Application.DoEvents()
            Dim ctrl = CType(Control(frm, "ctrlMultiCompany"), CTRL_MultiCompany)
            ' Each tuple holds group code, issuer identifier and project Id. Each pass is expected
            ' to add one issuer entry.
            For Each issuer In {Tuple.Create("N1", "AAA010101AAA", 11), Tuple.Create("S1", "BBB020202BBB", 12)}
                CType(Control(ctrl, "bt_DeseleccionarTodos"), Button).PerformClick()
                CType(Control(ctrl, "edt_NombreGrupo"), Control).Text = issuer.Item1
                CType(Control(ctrl, "edt_RFC"), Control).Text = issuer.Item2
                CType(Control(ctrl, "lkp_ProyectsId"), DevExpress.XtraEditors.LookUpEdit).EditValue = issuer.Item3
                CType(Control(ctrl, "bt_QuitarSeleccionGrupos"), Button).PerformClick()
            Next
            ' Saves to the temporary file. The second screen instance below loads that file.
            CType(Control(frm, "ConfiguracionBarButtonItem"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        Using frm As New xFEV100010(), answer = ConfigurationTests.Answer(frm, DialogResult.Yes, texts)
            frm.Show()
            Application.DoEvents()
            Dim ctrl = CType(Control(frm, "ctrlMultiCompany"), CTRL_MultiCompany)
            CType(Control(ctrl, "ckeb_VariosEmisores"), DevExpress.XtraEditors.CheckEdit).Checked = True
            Dim view = CType(Control(ctrl, "YView"), DevExpress.XtraGrid.Views.Grid.GridView)
            CType(Control(ctrl, "cmbe_seleccionGrupo"), Control).Text = "Todos"
            view.SelectRow(0) : view.SelectRow(1)
            CType(Control(ctrl, "bt_RegresarRegistrarEmisorRFC"), Button).PerformClick()
            CType(Control(frm, "ConfiguracionBarButtonItem"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using

        Dim read = CLS_MultiCompanyConfigInfo.LoadConfig()
        ' Issuers must come back in the order they were entered. The group's member codes may come
        ' back in any order.
        CollectionAssert.AreEqual({"AAA010101AAA", "BBB020202BBB"}, read.ProjectsConfigList.Select(Function(p) p.RFC).ToArray(), String.Join(" | ", texts))
        CollectionAssert.AreEqual({11, 12}, read.ProjectsConfigList.Select(Function(p) p.ProjectId).ToArray())
        Assert.AreEqual("Todos", read.ProjectsGroupsList.Single().GroupName)
        CollectionAssert.AreEquivalent({"N1", "S1"}, read.ProjectsGroupsList.Single().ProjectsCodeList)
    End Sub

    ''' <summary>
    ''' The change request saved in xFEC113010 is stored and e-mailed to its contact.
    ''' </summary>
    <Test>
    Public Sub ChangeRequestIsSavedAndMailed()
        ' A GUID makes the address unique, so exactly one mail and one row can be matched to this
        ' run.
        Dim address = String.Format("contacto-{0}@example.test", Guid.NewGuid().ToString("N"))
        Dim texts As New List(Of String)
        Using frm As New xFEC113010(), answer = ConfigurationTests.Answer(frm, DialogResult.Yes, texts)
            frm.Show()
            Application.DoEvents()
            ' The apostrophe checks quoting on the way to the database.
            CType(Control(frm, "txtNombreContacto"), Control).Text = "Ana O'Hara"
            CType(Control(frm, "txtCorreo"), Control).Text = address
            CType(Control(frm, "txtDistribuidor"), Control).Text = "Distribuidor Centro"
            CType(Control(frm, "btnGuardar"), DevExpress.XtraBars.BarItem).PerformClick()
            Assert.IsTrue(frm.Capturado, String.Join(" | ", texts))
        End Using

        Dim mails = Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(address)).ToList()
        Assert.AreEqual(1, mails.Count)
        ' count(*) is returned as a Long, hence 1L.
        Assert.AreEqual(1L, Scalar(String.Format("SELECT count(*) FROM CAPTURA_CAMBIOS_V33 WHERE Correo = '{0}'", address)))
    End Sub

    ''' <summary>
    ''' An issuer registered at the PAC from xFEC670211 gets its token and account status; an unknown
    ''' one is refused.
    ''' </summary>
    <Test>
    Public Sub IssuerRegisteredAtThePacGetsItsTokenAndUnknownIsRefused()
        ' The issuer is the company of the database; one is added when there is none.
        Dim rfc = TryCast(Scalar("SELECT Rfc FROM EBOOK_COMPANIA ORDER BY Id LIMIT 1"), String)
        ' TryCast gives Nothing both when there is no row and when the Rfc column is DBNull.
        ' Either way a known company is inserted.
        If rfc Is Nothing Then
            rfc = "TES010101AB1"
            Scalar("INSERT INTO EBOOK_COMPANIA (Rfc, RazonSocial) VALUES ('TES010101AB1', 'Emisor de prueba')")
        End If
        Dim texts As New List(Of String)
        Using frm As New xFEC670211(), answer = ConfigurationTests.Answer(frm, DialogResult.OK, texts)
            frm.Show()
            Application.DoEvents()
            CType(Control(frm, "TXT_CorreoEmisor"), Control).Text = "emisor@example.test"
            CType(Control(frm, "CmdRegistro"), Button).PerformClick()
        End Using
        ' Selecting booleans and looking for True is the same as asking whether any text contains
        ' the success message.
        CollectionAssert.Contains(texts.Select(Function(t) t.Contains("Registro exitoso")).ToList(), True, String.Join(" | ", texts))

        ' The client's calls run off the forms' thread, whose synchronization context Mono's WCF client waits on.
        Task.Run(Sub()
                     Dim client As New Ecodex.Test.Clientes.ClientesClient()
                     ' Requests a token for the registered issuer with an empty issuer key.
                     Dim token = client.TokenCertificado(New Ecodex.Test.Clientes.SolicitudTokenCertificado With {.RFC = rfc, .ClaveEmisor = ""})
                     ' Assertion failures inside the task come out of Wait as an
                     ' AggregateException, so they still fail the test.
                     Assert.AreNotEqual(Guid.Empty, token.UUID)
                     Dim listaCertificados As Ecodex.Test.Clientes.ListaCertificados = Nothing
                     ' listaCertificados is passed ByRef for the service to fill. Only the status
                     ' is checked.
                     Assert.AreEqual("Registrado", client.EstatusCuenta(rfc, 0, listaCertificados).Estatus)
                     ' An identifier that was never registered must be refused with a FallaSesion
                     ' fault.
                     Assert.Throws(Of ServiceModel.FaultException(Of Ecodex.Test.Clientes.FallaSesion))(
                         Sub() client.TokenCertificado(New Ecodex.Test.Clientes.SolicitudTokenCertificado With {.RFC = "XXX991231XX9", .ClaveEmisor = ""}))
                 End Sub).Wait()
    End Sub

    ''' <summary>
    ''' A licence code entered in the catalogue wizard (xFEC114010) is validated by the licence service
    ''' and refused.
    ''' </summary>
    <Test>
    Public Sub LicenceCodeIsRefused()
        Dim texts As New List(Of String)
        Using frm As New xFEC114010(), answer = ConfigurationTests.Answer(frm, DialogResult.OK, texts)
            frm.Show()
            Application.DoEvents()
            ' The serial key is set on the control directly, and its validate button is clicked,
            ' without going through the wizard's pages.
            Dim key = CType(Control(frm, "ValidateSatelliteSerialKeyXtraUserControl1"), LORVAVEX.MINETRA.WinForms.Chk_Net.Controls.ValidateSatelliteSerialKeyXtraUserControl)
            key.SerialKey = "AAAA-BBBB-CCCC-DDDD"
            Click(Control(key, "ValidateSimpleButton"))
            Assert.IsFalse(key.IsValid)
        End Using
        ' The refusal text is searched across all recorded boxes, so its position among them does
        ' not matter.
        StringAssert.Contains("no es válida para IfrsCxC", String.Join(" | ", texts))
    End Sub

    ''' <summary>
    ''' Two values changed on the settings screen (xFEC670011), the import process and the payment
    ''' mail addresses, are saved and are what the next start and the screen read back.
    ''' </summary>
    <Test>
    Public Sub SettingsScreenSavesValuesReadAtNextStart()
        ' Kept so Finally can restore the row whatever the screen saved.
        Dim original = New FacturakBAL.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
        Dim texts As New List(Of String)
        Try
            Using frm As New xFEC670011(), answer = ConfigurationTests.Answer(frm, DialogResult.OK, texts)
                frm.Show()
                Application.DoEvents()
                ' As on the general screen, the enum value doubles as the item index, and the
                ' value is read back as an Integer.
                CType(Control(frm, "cboModoinicioImport"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CLS_GeneralConfigInfo.eImportProcessPrefacturas.Facturas_GRUPO_RENMELOR
                ' The editor named jti is the one whose value is read back as CorreosPago.
                CType(Control(frm, "jti"), Control).Text = "pagos@empresa.example"
                CType(Control(frm, "btnOK"), DevExpress.XtraBars.BarItem).PerformClick()
                Assert.AreEqual(DialogResult.OK, frm.DialogResult, String.Join(" | ", texts))
            End Using
            Program.CargaConfiguracion()
            Assert.AreEqual(CInt(CLS_GeneralConfigInfo.eImportProcessPrefacturas.Facturas_GRUPO_RENMELOR), MOD_General.gGeneralConfig.ImportProcessPrefacturas)
            Assert.AreEqual("pagos@empresa.example", MOD_General.gGeneralConfig.CorreosPago)
            ' The screen is not shown, so its constructor alone must load the saved addresses into
            ' txtCorreosPago.
            Using frm As New xFEC670011()
                Assert.AreEqual("pagos@empresa.example", CType(Control(frm, "txtCorreosPago"), Control).Text)
            End Using
        Finally
            Call New FacturakBAL.CLS_GeneralConfigBAL().Save(original)
        End Try
    End Sub

    ''' <summary>
    ''' The settings screen's licence validation (xFEC670011) asks for the access code of the project
    ''' in the key dialog: the licence service refuses it and no key is registered.
    ''' </summary>
    <Test>
    Public Sub SettingsScreenLicenceCodeIsRefused()
        ' A single project whose Id is the configured project code, so the key dialog asks for
        ' that project's code.
        CLS_Project.FileName = Path.GetTempFileName()
        Call New CLS_Project().SerializeProjects(New List(Of CLS_ProjectInfo) From {New CLS_ProjectInfo With {.Id = LORVAVEX.PROCNASA.GLOBAL.CONFIG.ProjectCode, .ConfigurationName = "Validación"}})
        Dim texts As New List(Of String)
        Dim key As LORVAVEX.MINETRA.WinForms.Chk_Net.Controls.ValidateSatelliteSerialKeyXtraUserControl = Nothing
        ' A custom timer replaces Answer, because the key dialog must be filled in and validated
        ' rather than dismissed at once.
        Using frm As New xFEC670011(), t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       ' Any modal form other than the key dialog is answered with
                                       ' OK, and only its message, or its title when it has none,
                                       ' is recorded.
                                       Dim dialog = TryCast(box, LORVAVEX.MINETRA.WinForms.Chk_Net.Forms.xCNC250010)
                                       If dialog Is Nothing Then
                                           Dim message = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           texts.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
                                           box.DialogResult = DialogResult.OK
                                       ElseIf key Is Nothing Then
                                           key = dialog.ValidateSatelliteSerialKeyXtraUserControl1
                                           key.SerialKey = "AAAA-BBBB-CCCC-DDDD"
                                           dialog.BeginInvoke(New Action(Sub() Click(Control(key, "ValidateSimpleButton"))))
                                       ElseIf texts.Count > 0 Then
                                           dialog.DialogResult = DialogResult.OK
                                       End If
                                   Next
                               End Sub
            frm.Show()
            t.Start()
            ' Calling the private TieneCertificadosVigentes starts the licence check that opens
            ' the key dialog. The call returns once the timer has closed it, and its result is not
            ' used.
            GetType(xFEC670011).GetMethod("TieneCertificadosVigentes", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
        End Using
        ' key is still Nothing if the dialog never appeared, and this line then fails.
        Assert.IsFalse(key.IsValid)
        StringAssert.Contains("no es válida", String.Join(" | ", texts))
        ' The dialog's own refusal must appear, but the proxy's RefusedMessage must not.
        Assert.IsFalse(texts.Any(Function(x) x.Contains(CLS_LicenseServiceProxy.RefusedMessage)), String.Join(" | ", texts))
    End Sub

End Class
