' Drives the XML import wizard through its own buttons, reaching its controls and private fields
' by reflection. A timer answers modal windows. An open-file dialog gets the next queued path
' typed into its editable combo, and Open is clicked. Any other modal window has its text recorded
' and is cancelled, so the final assert proves no message appeared. The test then checks that both
' picked files are listed with their versions and that only the readable one reaches the documents
' table.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' imp4: the XML import wizard xFEC610011 (received CFD files of versions 2.0 to 3.2).
''' </summary>
<TestFixture>
Public Class Imp4Tests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    ''' <summary>
    ''' NonPublic is included so controls and fields the form does not expose can be read.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' Looks for a property first, because designer controls declared WithEvents are properties in
    ''' VB, and falls back to a field. A name that is neither fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Member(ByVal frm As Object, ByVal Name As String) As Object
        Dim p As PropertyInfo = frm.GetType().GetProperty(Name, Flags)
        If p IsNot Nothing Then Return p.GetValue(frm)
        Return frm.GetType().GetField(Name, Flags).GetValue(frm)
    End Function

    ''' <summary>
    ''' Two files picked in the open dialog are listed with their version; the checked ones are read
    ''' into the documents grid: the 3.2 one with its issuer, receiver, totals and the sum of its
    ''' transferred taxes (160 + 80), the 4.0 one (a version the wizard doesn't read) skipped.
    ''' </summary>
    <Test>
    Public Sub PickedFilesAreListedAndTheCheckedOnesRead()
        ' Queue order is click order: the first browse click gets the 3.2 file, the second gets
        ' the 4.0 file.
        Dim picks As New Queue(Of String)({Path.GetFullPath(Path.Combine(DataDir, "cfd32-recibido.xml")), Path.GetFullPath(Path.Combine(DataDir, "cfdi-import.xml"))})
        Dim texts As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        ' The list is copied first, because setting DialogResult
                                        ' closes the window and changes OpenForms during the loop.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            Dim all = Descendants(box)
                                            ' Mnemonic ampersands are stripped so "&Open" also
                                            ' matches.
                                            Dim open = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open")
                                            If open IsNot Nothing AndAlso picks.Count > 0 Then
                                                all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = picks.Dequeue()
                                                open.PerformClick()
                                            Else
                                                ' Uses the box's msgbox_text field when it has one,
                                                ' otherwise the window caption.
                                                texts.Add(If(CStr(box.GetType().GetField("msgbox_text", Flags)?.GetValue(box)), box.Text))
                                                box.DialogResult = DialogResult.Cancel
                                            End If
                                        Next
                                    End Sub
            answer.Start()
            Using frm As New xFEC610011()
                frm.Show()
                Application.DoEvents()
                ' Each click opens one dialog and consumes one queued path, so two clicks add two
                ' rows.
                DirectCast(Member(frm, "btnCargarXMLdirectory"), Button).PerformClick()
                DirectCast(Member(frm, "btnCargarXMLdirectory"), Button).PerformClick()
                Dim folder = DirectCast(Member(frm, "dtXMLCFDTFromPathFolder"), DataTable)
                CollectionAssert.AreEqual({"3.2", "4.0"}, folder.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Version"))))

                DirectCast(Member(frm, "_gridCheckMarksSelectionFolder"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectAll()
                DirectCast(Member(frm, "ImportarXML"), Button).PerformClick()
                ' Reading is only valid once the wizard has moved to the database tables page.
                Assert.AreSame(Member(frm, "wpDatabaseTables"), DirectCast(Member(frm, "wxImportXML"), DevExpress.XtraWizard.WizardControl).SelectedPage)
                DirectCast(Member(frm, "ImportXML"), Button).PerformClick()

                Dim docs = DirectCast(Member(frm, "dtXMLCFDFromTable"), DataTable)
                Assert.AreEqual(1, docs.Rows.Count)
                Dim row As DataRow = docs.Rows(0)
                Assert.AreEqual({"3.2", "EKU9003173C9", "PUBLICO EN GENERAL", "R", "77"}, {row("Version"), row("EmisorRFC"), row("ReceptorNombre"), row("Serie"), row("Folio")})
                ' 1000 before tax plus 240 tax gives the 1240 total.
                Assert.AreEqual({1000D, 1240D, 240D}, {row("Tot_factr_sin_imptscn"), row("TotalCFD"), row("Impuesto")})
            End Using
        End Using
        ' Checked after the timer is disposed, so no late tick can add text.
        CollectionAssert.IsEmpty(texts)
    End Sub

    ''' <summary>
    ''' Depth-first walk in which each parent comes before its children. Nested dialog controls are
    ''' found this way.
    ''' </summary>
    Private Shared Function Descendants(ByVal c As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each child As Control In c.Controls
            list.Add(child)
            list.AddRange(Descendants(child))
        Next
        Return list
    End Function

End Class
