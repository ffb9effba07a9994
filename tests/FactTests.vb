' Tests the pending-operations screen against the test database after loading the configuration
' and opening a session. Two operations share a new series: one pending and one already generated.
' They are inserted directly with Npgsql, and the screen is opened while a timer answers and
' records any modal message. The grid's rows for that series must show only the pending client,
' and no message may have appeared.
Imports System.Reflection
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Facturación de Clientes - Facturas (xFEC500210), against the test database.
''' </summary>
<TestFixture>
Public Class FactTests

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
    End Sub

    ''' <summary>
    ''' Opening the screen lists the pending operations: one saved for a client shows in its grid,
    ''' one already generated does not.
    ''' </summary>
    <Test>
    Public Sub OpeningListsThePendingClientInvoices()
        Dim serie As String = "F" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Both rows share the series, so the only difference between them is IsGenerated.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(
            "INSERT INTO FACTURAK_OPERACIONES (FolioSerie, ReceptorRfc, ReceptorRazonSocial, TotalImporte, IsGenerated) VALUES (@s, 'AAA010101AAA', 'Pendiente', 116, false), (@s, 'AAA010101AAA', 'Generada', 232, true)", cn)
            cmd.Parameters.AddWithValue("s", serie)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
        Dim texts As New List(Of String)
        Dim clientes As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        ' Every modal form is answered OK and its text recorded;
                                        ' the test expects none.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)))
                                            box.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            Using frm As New xFEC500210()
                frm.Show()
                Application.DoEvents()
                ' The grid is read through a property that may be non-public.
                Dim grid = CType(GetType(xFEC500210).GetProperty("gcListado", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm), DevExpress.XtraGrid.GridControl)
                ' The grid's data source is a DataView; only rows for this test's series are
                ' looked at.
                For Each row As DataRowView In CType(grid.DataSource, DataView)
                    If CStr(row("Serie")) = serie Then clientes.Add(CStr(row("Cliente")))
                Next
            End Using
        End Using
        Assert.IsEmpty(texts)
        ' Exactly one client, the pending one, must be listed.
        CollectionAssert.AreEqual({"Pendiente"}, clientes)
    End Sub

End Class
