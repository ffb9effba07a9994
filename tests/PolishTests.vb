' Two WinForms screen checks. Each opens its screen by name, answers every message it shows and
' reads what the user would see. OnScreen holds the shared plumbing. It starts an answering timer
' before the form is shown and returns the collected message texts, which the tests use both to
' make assertions and to explain failures.
Imports System.Reflection
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>Faults seen trying screens as a user: the series wizard's opening and the issued list's SAT column.</summary>
<TestFixture>
Public Class PolishTests

    ''' <summary>Opens the screen, collects the texts of the messages it shows (answered Yes) and runs Action on it.</summary>
    Private Shared Function OnScreen(ByVal Screen As String, ByVal Action As Action(Of Form)) As List(Of String)
        ' Messages raised during the form's load are caught too, because the timer is started
        ' before Show.
        Dim texts As New List(Of String)
        ' BuscaPantalla resolves the screen's type from its name. Activator then builds it with
        ' its parameterless constructor.
        Using frm = CType(Activator.CreateInstance(Program.BuscaPantalla(Screen)), Form), answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        ' Every modal form other than the screen itself is
                                        ' answered, including any that open while Action runs.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot frm AndAlso f.Modal).ToList()
                                            ' The message text is taken from the box's private
                                            ' msgbox_text field when it has one, and from its
                                            ' title otherwise.
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            box.DialogResult = DialogResult.Yes
                                        Next
                                    End Sub
            answer.Start()
            frm.Show()
            Application.DoEvents()
            Action(frm)
        End Using
        Return texts
    End Function

    ''' <summary>The series wizard opens without an error message (its load reads the certificates and folios).</summary>
    <Test>
    Public Sub SeriesWizardOpensWithoutError()
        Program.CargaConfiguracion()
        Dim texts = OnScreen("xFEC790010", Sub(frm) Application.DoEvents())
        ' Both the English and the Spanish null-reference texts are checked, so the test holds
        ' under either runtime language.
        Assert.IsFalse(texts.Any(Function(t) t.Contains("Object reference") OrElse t.Contains("Referencia a objeto")), String.Join("|", texts))
    End Sub

    ''' <summary>The issued list (xFEC540112) shows "Cancelacion SAT" checked for an invoice cancelled at the SAT.</summary>
    <Test>
    Public Sub IssuedListChecksInvoicesCancelledAtTheSat()
        Program.CargaConfiguracion()
        Dim id As Integer
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
              cmd As New NpgsqlCommand("INSERT INTO FACTURAK_COMPROBANTES (ComprobanteBookId, FolioSeries, FolioNumber, InvoiceDate, UUID, IsCancelled, isCancelledSAT) VALUES (1, @s, 1, now(), @u, true, true) RETURNING Id", cn)
            cmd.Parameters.AddWithValue("s", "Q" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper())
            cmd.Parameters.AddWithValue("u", Guid.NewGuid().ToString().ToUpper())
            cn.Open()
            id = CInt(cmd.ExecuteScalar())
        End Using
        Dim shown As Object = Nothing
        Dim texts = OnScreen("xFEC540112", Sub(frm)
                                               ' The exercise is set to the current year, the year
                                               ' in which now() dated the inserted invoice.
                                               CType(frm.Controls.Find("spnEjercicio", True).Single(), DevExpress.XtraEditors.SpinEdit).Value = Now.Year
                                               CType(frm.Controls.Find("SimpleButton3", True).Single(), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                               Application.DoEvents()
                                               Dim grid = frm.Controls.Find("GridControl2", True).Single()
                                               ' The first DataGridView found under the grid
                                               ' control holds the bound rows.
                                               Dim dgv = Descendants(grid).OfType(Of DataGridView)().First()
                                               Dim row = dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("Id")) = id)
                                               ' FormattedValue is what the cell displays, so True
                                               ' means the check box is shown checked.
                                               shown = row.Cells("col13").FormattedValue
                                           End Sub)
        Assert.AreEqual(True, shown, String.Join("|", texts))
    End Sub

    Private Shared Iterator Function Descendants(ByVal Parent As Control) As IEnumerable(Of Control)
        ' The walk is depth-first, yielding each control before its children, so nested controls
        ' at any depth are reached.
        For Each c As Control In Parent.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function

End Class
