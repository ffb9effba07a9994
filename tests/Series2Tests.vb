' Drives WinForms screens the way a user would, then checks what they saved. Each test opens a
' form and reaches its DevExpress editors by name through reflection. It fills those editors,
' clicks a button or moves the wizard on, and collects the message box texts through
' MainWindowTests.Answer. Afterwards the test reads the database back through the business-layer
' classes. The configuration is loaded once, before any test, because the forms, the BAL classes
' and SystemConnectionString all depend on it.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' The rest of the series and print rules issue: the series wizard (xFEC790010), the folio range
''' check of the series key (xFEC240410) and a print rule saved with a printer of this machine
''' (xFEC830010, the CUPS PDF printer that tests/run.sh starts).
''' </summary>
<TestFixture>
Public Class Series2Tests

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' The print rule screen lists the machine's printers; a rule with its name, format, printer
    ''' and one field is saved with that printer.
    ''' </summary>
    <Test>
    Public Sub PrintRuleIsSavedWithAnInstalledPrinter()
        Dim printers = Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)().ToList()
        ' The value Save returns becomes the lookup's EditValue, so the new rule points at this
        ' freshly saved format.
        Dim formato = New CLS_PrintTemplateBAL().Save(New CLS_PrintTemplateInfo With {.Descripcion = "Impresora " & Guid.NewGuid().ToString("N")})
        Dim name = "Regla " & Guid.NewGuid().ToString("N")
        Dim texts As New List(Of String)
        Dim rule As CLS_RuleInfo
        ' The messages the form shows are collected into texts, and each is answered with OK. The
        ' assertions after the Using block search those texts.
        Using frm As New xFEC830010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            CType(Control(frm, "NameTextEdit"), DevExpress.XtraEditors.TextEdit).Text = name
            CType(Control(frm, "TemplateNameLookUpEdit"), DevExpress.XtraEditors.LookUpEdit).EditValue = formato
            Dim printer = CType(Control(frm, "PrinterNameComboBoxEdit"), DevExpress.XtraEditors.ComboBoxEdit)
            CollectionAssert.AreEquivalent(printers, printer.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList())
            ' The last printer is chosen so that the saved PrinterName can later be compared with
            ' printers.Last().
            printer.SelectedIndex = printers.Count - 1
            Dim fields = CType(CType(Control(frm, "RuleFieldsGridControl"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
            ' The row leaves its first column empty and gives a field token and the value "IMP".
            ' That value is checked later as the rule's only RuleFieldValue.
            fields.Rows.Add(Nothing, "⦅CFD.FolioSeries⦆", "IMP")
            CType(Control(frm, "BarButton_Save"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            ' The rule is read before End Using disposes the form, and its Numero is then used to
            ' reload the saved rule.
            rule = frm.Ruler_Info
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.Contains("Regla guardada exitosamente")), String.Join("|", texts))
        Dim saved = New CLS_PrintRuleBAL().GetPrintRule(rule.Numero)
        Assert.AreEqual({name, printers.Last(), "IMP"}, {saved.Nombre, saved.PrinterName, saved.Rules.Single().RuleFieldValue})
    End Sub

    ''' <summary>
    ''' With the configuration at CFDI 3.3, the series wizard (xFEC790010) activates the series and
    ''' folio range entered on its series page when that page is passed; the type and series dialog
    ''' (FC210010) then offers it for its receipt type.
    ''' </summary>
    <Test>
    Public Sub SeriesEnteredInTheWizardIsSavedWithItsFoliosAndOffered()
        Dim cn = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        ' The current CFDVersion is kept so the Finally block can write it back even when the
        ' wizard throws.
        Dim version = SqlHelper.ExecuteScalar("SELECT CFDVersion FROM FACTURAK_GENERALCONFIG", cn)
        ' The name is "W" plus seven upper-case hex digits, eight characters in all, so each run
        ' creates a series name no earlier run used.
        Dim name = "W" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Dim texts As New List(Of String)
        SqlHelper.ExecuteNonQuery("UPDATE FACTURAK_GENERALCONFIG SET CFDVersion = 4", cn)
        Try
            ' Every message box in the wizard is answered with No.
            Using frm As New xFEC790010(), boxes = MainWindowTests.Answer(texts, DialogResult.No)
                frm.Show()
                Application.DoEvents()
                Dim wizard = CType(Control(frm, "xWzard"), DevExpress.XtraWizard.WizardControl)
                ' The test jumps straight to the series page. DoEvents lets the page build its
                ' AgregarSerie_Folios1 control before it is read.
                wizard.SelectedPage = CType(Control(frm, "xWPgAgregarSerie"), DevExpress.XtraWizard.BaseWizardPage)
                Application.DoEvents()
                Dim page = Control(frm, "AgregarSerie_Folios1")
                ' Field is used here because the page control keeps its editors as fields, not
                ' properties.
                CType(Field(page, "txtSerie"), DevExpress.XtraEditors.TextEdit).Text = name
                CType(Field(page, "lueTipoComprobante"), DevExpress.XtraEditors.LookUpEdit).EditValue = 2
                CType(Field(page, "spnFolioInicial"), DevExpress.XtraEditors.SpinEdit).Value = 101
                CType(Field(page, "spnFolioFinal"), DevExpress.XtraEditors.SpinEdit).Value = 600
                ' Leaving the series page is the step that saves the series, with its range of 101
                ' to 600.
                wizard.SetNextPage()
            End Using
        Finally
            SqlHelper.ExecuteNonQuery("UPDATE FACTURAK_GENERALCONFIG SET CFDVersion = " & CInt(version), cn)
        End Try
        Assert.IsTrue(texts.Any(Function(t) t.Contains("catálogo de C.F.D.I. 3.3")), String.Join("|", texts))
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(name)
        Assert.IsNotNull(serie, String.Join("|", texts))
        ' The values are Longs to match the property types. A new series starts with NextFolio
        ' equal to its first folio, 101.
        Assert.AreEqual({2L, 101L, 600L, 101L}, {serie.OperationType, serie.Folios.Single().FirstFolio, serie.Folios.Single().LastFolio, serie.NextFolio})
        Using frm As New FC210010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            frm.Activate()
            Dim combo = CType(Control(frm, "cboSerie"), ComboBox)
            Dim until = Now.AddSeconds(5)
            ' The combo is filled only after activation. For up to 5 seconds the loop pumps
            ' messages every 50 ms until cboSerie has a DataSource.
            While combo.DataSource Is Nothing AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            CType(Control(frm, "cboOperacion"), ComboBox).SelectedValue = 2
            Assert.IsNotNull(combo.DataSource, String.Join("|", texts))
            CollectionAssert.Contains(CType(combo.DataSource, DataTable).DefaultView.Cast(Of DataRowView).Select(Function(r) r("Serie")).ToArray(), name)
        End Using
    End Sub

    ''' <summary>
    ''' The series key screen (xFEC240410) refuses a folio range whose first folio is not below its
    ''' last, with its message, and writes no key file.
    ''' </summary>
    <Test>
    Public Sub SeriesKeyWithAnInvertedFolioRangeIsRefused()
        Dim name = "R" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Dim texts As New List(Of String)
        Using frm As New xFEC240410(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            ' The first and last folios are both 500, so the first folio is not below the last and
            ' the range must be refused. The same Text setter fills every editor, spin edits
            ' included.
            Dim values As New Dictionary(Of String, String) From {{"txtRfc", "EKU9003173C9"}, {"txtSerie", name}, {"txtClaveAprobacion", "1"}, {"spnAnyAprobacion", "2010"},
                                                                  {"spnFolioInicial", "500"}, {"spnFolioFinal", "500"}, {"txtVersion", "2.0"}, {"txtDisplayCadenaEstado", "Activo"}}
            For Each pair In values
                CType(Control(frm, pair.Key), DevExpress.XtraEditors.TextEdit).Text = pair.Value
            Next
            CType(Control(frm, "cmdProcesar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.Contains("El Folio Inicial debe ser Menor que el Folio Final")), String.Join("|", texts))
        ' Key files are named RFC_series_first_last.xml under TempFiles. The file's absence shows
        ' that nothing was written.
        Assert.IsFalse(IO.File.Exists(Path.Combine(Application.StartupPath, "TempFiles", "EKU9003173C9_" & name & "_500_500.xml")))
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Reads a property by name, public or not. For an unknown name, GetProperty returns Nothing
    ''' and the call throws.
    ''' </summary>
    Private Shared Function Control(ByVal form As Object, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

    ''' <summary>
    ''' The same lookup as Control, but for fields, such as the editors inside a wizard page's user
    ''' control.
    ''' </summary>
    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(owner)
    End Function

#End Region

End Class
