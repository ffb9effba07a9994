' Tests the issued-invoice screen: listing the month, validating and cancelling a marked invoice,
' showing its PDF and XML, and exporting to Excel. OnScreen opens the screen by name and runs one
' test body while a timer answers every modal window. Consulta reloads the grid for the current
' year. Marca calls Consulta and then check-marks one invoice's row. Boton fetches a bar button by
' its property name. Each test gets its invoice from IssuedTests.StampedInvoice and, where it
' needs to, reads it back through CLS_ComprobanteBAL.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.WinForms.Common

''' <summary>
''' The issued-invoice screen xFEC540112, opened as the start opens it: it lists the month's invoices
''' stamped through the program and validates a marked one against the SAT status stand-in.
''' </summary>
<TestFixture>
Public Class Emit4Tests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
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

    ''' <summary>Runs Action on the screen, shown, with its modal messages answered (Yes) and collected in Texts.</summary>
    Private Shared Sub OnScreen(ByVal Texts As List(Of String), ByVal Action As Action(Of Form), Optional ByVal SaveAs As String = Nothing)
        ' The form and the timer are disposed when the body returns, so each call starts from a
        ' fresh screen.
        Using frm = CType(Activator.CreateInstance(Program.BuscaPantalla("xFEC540112")), Form), answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot frm AndAlso f.Modal).ToList()
                                            Texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            ' The first editable combo box found anywhere in the
                                            ' dialog is taken as a file-name box.
                                            Dim name = Descendants(box).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                            ' With a SaveAs path, a dialog that has both an
                                            ' editable combo and an accept button is filled in and
                                            ' accepted. Every other modal is answered Yes.
                                            If SaveAs IsNot Nothing AndAlso name IsNot Nothing AndAlso box.AcceptButton IsNot Nothing Then
                                                name.Text = SaveAs
                                                box.AcceptButton.PerformClick()
                                            Else
                                                box.DialogResult = DialogResult.Yes
                                            End If
                                        Next
                                    End Sub
            answer.Start()
            frm.Show()
            Application.DoEvents()
            Action(frm)
        End Using
    End Sub

    ''' <summary>
    ''' Depth-first and pre-order: each control is yielded before its children, at any depth.
    ''' </summary>
    Private Shared Iterator Function Descendants(ByVal Parent As Control) As IEnumerable(Of Control)
        For Each c As Control In Parent.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function

    ''' <summary>Clicks Consultar for the current month and year and returns the listed table.</summary>
    Private Shared Function Consulta(ByVal frm As Form) As DataTable
        ' Only the year is set; the month is left as the screen shows it when it opens.
        CType(frm.Controls.Find("spnEjercicio", True).Single(), DevExpress.XtraEditors.SpinEdit).Value = Now.Year
        CType(frm.Controls.Find("SimpleButton3", True).Single(), DevExpress.XtraEditors.SimpleButton).PerformClick()
        Return CType(CType(frm.Controls.Find("GridControl2", True).Single(), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
    End Function

    ''' <summary>Lists the month again and check-marks the invoice's row.</summary>
    Private Shared Sub Marca(ByVal frm As Form, ByVal Invoice As CLS_ComprobanteInfo)
        ' The month is listed again first, so the marked row comes from the current grid contents.
        Dim listed = Consulta(frm)
        Dim marks = CType(frm.GetType().GetField("ggridcheckmarksselection", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), GridCheckMarksSelection)
        ' The matching row's position in the DataTable is turned into a view row handle. Single
        ' fails unless exactly one row has this Id.
        marks.SelectRow(marks.View.GetRowHandle(listed.Rows.IndexOf(listed.Select("Id = " & Invoice.Id).Single())), True)
    End Sub

    Private Shared Function Boton(ByVal frm As Form, ByVal Name As String) As DevExpress.XtraBars.BarButtonItem
        ' Bar buttons are reached as non-public properties of the form.
        Return CType(frm.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), DevExpress.XtraBars.BarButtonItem)
    End Function

    <Test>
    Public Sub ScreenListsTheMonthsStampedInvoice()
        Dim info = IssuedTests.StampedInvoice()
        Dim texts As New List(Of String)
        OnScreen(texts, Sub(frm)
                            Dim listed = Consulta(frm)
                            Assert.IsNotNull(listed, String.Join("|", texts))
                            ' On this screen the UUID column is EMI_UUID.
                            Assert.AreEqual(1, listed.Select(String.Format("EMI_UUID = '{0}'", info.UUID)).Length, String.Join("|", texts))
                        End Sub)
    End Sub

    ''' <summary>
    ''' Validacion CFDI on a marked invoice asks the SAT stand-in with the CFDI's own Total: a valid one
    ''' stays valid; once cancelled at the PAC (and still valid here) it is recorded cancelled. With
    ''' none marked, it asks for one.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsValidatedAgainstTheSat()
        Dim info = IssuedTests.StampedInvoice()
        Dim bal As New CLS_ComprobanteBAL()
        Dim texts As New List(Of String)
        OnScreen(texts, Sub(frm)
                            Dim validar = Boton(frm, "btnValidacionCFDI")
                            ' The list is loaded but nothing is marked, so the first click must
                            ' only ask for a selection.
                            Consulta(frm)
                            validar.PerformClick()
                            Assert.Contains("Debe seleccionar al menos un registro", texts)

                            Marca(frm, info)
                            validar.PerformClick()
                            Dim read = bal.GetComprobanteByUUID(info.UUID)
                            Assert.AreEqual("Vigente", read.EstatusSAT, String.Join("|", texts))
                            Assert.IsFalse(read.isCancelledSAT)

                            ' The invoice is cancelled through the business layer, which is
                            ' expected to return 1.
                            Assert.AreEqual(1, bal.CancelaComprobante(info, False))
                            ' The cancel flags are reset and the record is set valid again
                            ' locally. The next validation then has to discover the cancellation
                            ' on its own and record it.
                            read.IsCancelled = False
                            read.isCancelledSAT = False
                            bal.SetComprobanteVigente(read)
                            Marca(frm, info)
                            validar.PerformClick()
                            read = bal.GetComprobanteByUUID(info.UUID)
                            Assert.AreEqual("Cancelado", read.EstatusSAT, String.Join("|", texts))
                            Assert.IsTrue(read.IsCancelled)
                            Assert.IsTrue(read.isCancelledSAT)
                        End Sub)
    End Sub

    ''' <summary>
    ''' Cancelar Factura cancels the marked invoice at the PAC stand-in and says so; marked again it
    ''' says it is already cancelled; with none marked, it says so.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsCancelled()
        Dim info = IssuedTests.StampedInvoice()
        Dim texts As New List(Of String)
        OnScreen(texts, Sub(frm)
                            Dim cancelar = Boton(frm, "btnCancelarFactura")
                            Consulta(frm)
                            cancelar.PerformClick()
                            Assert.Contains("No hay comprobantes seleccionados para cancelar.", texts)

                            Marca(frm, info)
                            cancelar.PerformClick()
                            Assert.Contains(String.Format("El comprobante {0}-{1} ha sido cancelado satisfactoriamente.", info.FolioSeries, info.FolioNumber), texts, String.Join("|", texts))
                            ' Checks the remote status directly, independent of what the screen
                            ' recorded.
                            Assert.AreEqual("Cancelado", New CLS_ComprobanteBAL().EstatusAnteSAT(info.EmisorRFC, info.ReceptorRfc, 116, info.UUID))

                            ' Marking and clicking again must report that the invoice is already
                            ' cancelled instead of cancelling it twice.
                            Marca(frm, info)
                            cancelar.PerformClick()
                            Assert.Contains(String.Format("El comprobante {0}-{1} ya se encuentra cancelado.", info.FolioSeries, info.FolioNumber), texts)
                        End Sub)
    End Sub

    ''' <summary>
    ''' Ver PDF writes the marked invoice's PDF and Ver XML shows it in the XML viewer.
    ''' </summary>
    <Test>
    Public Sub MarkedInvoiceIsShownAsXmlAndPdf()
        Program.CargaConfiguracion()
        Dim info = IssuedTests.StampedInvoice()
        Dim texts As New List(Of String)
        OnScreen(texts, Sub(frm)
                            Marca(frm, info)
                            Boton(frm, "ShowPDFBarButtonItem").PerformClick()
                            ' Appending "x" makes GetDirectoryName return the temp folder itself:
                            ' with C:\tmp\ the path becomes C:/tmp/x, which gives C:\tmp.
                            Dim temp = MOD_General.gSystemConfig.TempDirectory.Replace("\", "/") & "x"
                            ' Exactly one PDF named with series, folio and the current year
                            ' followed by a dash must exist in the temp folder.
                            Assert.AreEqual(1, Directory.GetFiles(Path.GetDirectoryName(temp), String.Format("*{0}_{1}_{2:yyyy}-*.pdf", info.FolioSeries, info.FolioNumber, Now)).Length, String.Join("|", texts))
                            Boton(frm, "ShowXMLBarButtonItem").PerformClick()
                            ' The XML viewer is a modal form without msgbox_text, so its title is
                            ' what gets collected.
                            Assert.Contains("Vista Previa del Comprobante", texts)
                        End Sub)
    End Sub

    ''' <summary>Exportar a Excel writes the listed invoices to the workbook named in its save dialog.</summary>
    <Test>
    Public Sub ListedInvoicesAreExportedToExcel()
        Dim info = IssuedTests.StampedInvoice()
        ' A new temporary .xls path, passed to OnScreen as SaveAs so the save dialog is filled
        ' with it.
        Dim libro = Path.Combine(Path.GetTempPath(), "emitidos-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim texts As New List(Of String)
        OnScreen(texts, Sub(frm)
                            Marca(frm, info)
                            Boton(frm, "ExportToExcelBarButtonItem").PerformClick()
                        End Sub, libro)
        Assert.IsTrue(File.Exists(libro), String.Join("|", texts))
        ' The workbook is read as plain text and must contain the invoice's UUID.
        StringAssert.Contains(info.UUID, File.ReadAllText(libro))
        File.Delete(libro)
    End Sub

End Class
