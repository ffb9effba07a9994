' Drives the hotel-interface import end to end through its screens. It creates a fresh series and
' puts one balanced and one unbalanced pipe-delimited file in a new temporary folder. It then
' saves that folder and series in the configuration window, runs the import from the operations
' list, and checks both the database and the folder. The Answer timer fills the book window that
' the configuration opens and closes every other modal box with OK, collecting their texts for
' failure reports. The configuration table is emptied before and after the run, the second time in
' a Finally, so other tests don't inherit this folder.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The imports of "Facturación de Clientes - Facturas" (xFEC500210) that build pending operations
''' from the input folder of the hotel interface configuration.
''' </summary>
<TestFixture>
Public Class ClientImpTests

    ''' <summary>
    ''' Resolves to a Data folder three levels above the test binaries' directory, where the sample
    ''' pre-invoice file is kept.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
    End Sub

    ''' <summary>
    ''' The input folder and series set in the pre-invoice import options of "Configuración General"
    ''' (xFEC670010, process 2) are what "Timbrar" reads: each pipe-delimited text file of that folder
    ''' becomes an operation of that series, which the list then shows; the file goes to Timbrar\. A
    ''' file whose total doesn't add up goes to Rechazadas\ and saves nothing.
    ''' </summary>
    <Test>
    Public Sub TextFilesOfTheConfiguredFolderBecomePendingOperations()
        Dim serie = NewSerie()
        Dim carpeta = Path.Combine(Path.GetTempPath(), "clientimp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        File.Copy(Path.Combine(DataDir, "prefactura-io.txt"), Path.Combine(carpeta, "buena.txt"))
        ' The bad copy declares a total of 120.00 instead of 116.00, which no longer matches the
        ' 100.00 line plus 16.00 IVA. It carries control number HAB999 instead of HAB123 so its
        ' absence can be checked on its own.
        File.WriteAllText(Path.Combine(carpeta, "mala.txt"), File.ReadAllText(Path.Combine(DataDir, "prefactura-io.txt")).Replace("|116.00", "|120.00").Replace("HAB123", "HAB999"))
        OperTests.Execute("DELETE FROM FACTURAK_HAMPTONONQ_CONFIG")
        Dim texts As New List(Of String)
        Dim listadas As New List(Of String)
        Try
            ' Both the timer and the window are disposed when the block ends, and disposing the
            ' timer stops it answering. The pairs name the book window's header fields and the
            ' values to type in them.
            Using boxes = Answer(texts, {"DirectorioDeEntrada", carpeta, "Serie", serie}), config As New xFEC670010()
                config.Show()
                Application.DoEvents()
                ' Index 2 picks the pre-invoice import process; clicking the button then opens the
                ' book window that the timer fills and saves.
                CType(OperTests.Member(config, "ComboBox1"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = 2
                CType(OperTests.Member(config, "SimpleButton1"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            End Using
            ' An empty field list: any book window opening here gets nothing filled, while message
            ' boxes are still answered and their texts kept.
            Using boxes = Answer(texts, {}), frm As New xFEC500210()
                frm.Show()
                Application.DoEvents()
                CType(OperTests.Member(frm, "BarTimbrarIO"), DevExpress.XtraBars.BarItem).PerformClick()
                Application.DoEvents()
                Dim view = CType(OperTests.Member(frm, "GridViewOperations"), DevExpress.XtraGrid.Views.Grid.GridView)
                For h As Integer = 0 To view.DataRowCount - 1
                    ' Only rows of this run's series are collected, so operations left by other
                    ' runs don't change the count.
                    If CStr(view.GetDataRow(h)("Serie")) = serie Then listadas.Add(CStr(view.GetDataRow(h)("Cliente")))
                Next
            End Using
        Finally
            OperTests.Execute("DELETE FROM FACTURAK_HAMPTONONQ_CONFIG")
        End Try
        CollectionAssert.Contains(texts, "Archivos Importados 1")
        ' On failure the collected box texts are shown, joined with pipes.
        Assert.AreEqual(1, listadas.Count, String.Join("|", texts))
        Dim id = CInt(OperTests.Execute("SELECT Id FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0 AND NumeroControl = 'HAB123'", serie))
        Dim op = New CLS_OperacionBAL().GetOperacion(New CLS_SerieBAL().GetSeriesBySerie(serie), id)
        ' The accepted file yields 100.00 of lodging plus 16.00 IVA, a total of 116.00, in a
        ' single detail line.
        Assert.AreEqual("116.00 16.00 Hospedaje 100.00", String.Format("{0:0.00} {1:0.00} {2} {3:0.00}", op.TotalImporte, op.TotalIva, op.Detalle.Single().Descripcion, op.Detalle.Single().Importe))
        Assert.AreEqual(0L, OperTests.Execute("SELECT COUNT(*) FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0 AND NumeroControl = 'HAB999'", serie))
        Assert.IsTrue(File.Exists(Path.Combine(carpeta, "Timbrar", "buena.txt")))
        Assert.IsTrue(File.Exists(Path.Combine(carpeta, "Rechazadas", "mala.txt")))
    End Sub

#Region "Helpers"

    Private Shared Function NewSerie() As String
        Dim serie = "I" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = serie, .OperationType = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .LastFolio = 100}, True)
        Return serie
    End Function

    ''' <summary>
    ''' Fills a book document window with the given field/value pairs and saves it; answers every
    ''' other modal box with OK, keeping its text.
    ''' </summary>
    Private Shared Function Answer(ByVal Texts As List(Of String), ByVal Campos As String()) As Timer
        ' Ticks only while the UI thread pumps messages, that is inside a modal loop or DoEvents,
        ' so it answers boxes opened by the calls the test makes; the caller owns and disposes it.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                   Dim doc = TryCast(box, LORVAVEX.MINETRA.WinForms.eBook.xEBC110014)
                                   If doc Is Nothing Then
                                       ' The box's private msgbox_text field is read by
                                       ' reflection; a box without that field adds a null entry.
                                       Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)))
                                       box.DialogResult = DialogResult.OK
                                   ElseIf doc.objDocumentUI IsNot Nothing Then
                                       ' Campos holds name/value pairs: with four entries, names
                                       ' sit at 0 and 2 and values at 1 and 3, giving two
                                       ' controls.
                                       Dim controles = Enumerable.Range(0, Campos.Length \ 2).Select(Function(i) TryCast(doc.objDocumentUI.GetHeaderControl(Campos(2 * i)), LORVAVEX.MINETRA.WinForms.eBook.CTRL_CAMPO)).ToList()
                                       ' If any named header field is missing, the window is
                                       ' cancelled and the fact recorded rather than saving a
                                       ' partial document.
                                       If controles.Contains(Nothing) Then
                                           Texts.Add(doc.Text & ": faltan campos")
                                           doc.DialogResult = DialogResult.Cancel
                                       Else
                                           For i As Integer = 0 To controles.Count - 1
                                               controles(i).txtField.EditValue = Campos(2 * i + 1)
                                           Next
                                           CType(OperTests.Member(doc, "SaveBarButtonItem"), DevExpress.XtraBars.BarItem).PerformClick()
                                       End If
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

#End Region

End Class
