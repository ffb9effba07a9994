' Tests that the received-CFDI importer loads a folder when it opens and gives the same result
' when loaded again. A new temporary folder holding one sample XML is set as the importer's Path
' before Show. The row count of its private validation table is recorded after opening and again
' after the load button. Modal windows are answered No, and their texts must all be expected
' warnings.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' imp2: the received-CFDI importer xFEC610014.
''' </summary>
<TestFixture>
Public Class Imp2Tests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' xFEC610014: the folder given is loaded into the grid when the screen opens, and loading it
    ''' again ("Cargando") gives the same rows with no error message.
    ''' </summary>
    <Test>
    Public Sub ImporterLoadsTheFolderAndLoadsItAgain()
        ' A folder unique to the run, so no other file is picked up.
        Dim input As String = Path.Combine(Path.GetTempPath(), "imp2-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(input)
        File.Copy(Path.Combine(DataDir, "cfdi-import.xml"), Path.Combine(input, "cfdi-import.xml"))
        Dim rows As New List(Of Integer)
        Dim texts As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            ' Every modal is answered No.
                                            box.DialogResult = DialogResult.No
                                        Next
                                    End Sub
            answer.Start()
            ' Path is set in the initializer, before Show, so the folder is loaded as the screen
            ' opens.
            Using frm As New xFEC610014 With {.Path = input}
                frm.Show()
                Application.DoEvents()
                ' The importer's results are read from its private validation table.
                Dim table = GetType(xFEC610014).GetField("mDTValidationTable", BindingFlags.NonPublic Or BindingFlags.Instance)
                rows.Add(DirectCast(table.GetValue(frm), DataTable).Rows.Count)
                ' The load button is clicked; the count read right after must not grow from a
                ' second load.
                DirectCast(GetType(xFEC610014).GetProperty("SimpleButton_Carga", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Button).PerformClick()
                rows.Add(DirectCast(table.GetValue(frm), DataTable).Rows.Count)
                ' Messages containing "cerrar" or "Advertencia" are dropped before the check that
                ' no other message appeared.
                texts.RemoveAll(Function(t) t.Contains("cerrar") OrElse t.Contains("Advertencia"))
            End Using
        End Using
        ' One file gives one row both times; a second load that added rows would give {1, 2}.
        CollectionAssert.AreEqual({1, 1}, rows)
        CollectionAssert.IsEmpty(texts)
    End Sub

End Class
