' Drives the fiscal documents screen (xFEC500110), the pending invoices screen (xFEC501010) and
' the product posting checks against the database session opened once for the fixture. Each test
' seeds its own series and operations under random series names, shows the form, and pumps
' messages with Application.DoEvents so its load handlers run. It then marks the operation's grid
' row through the form's private check-mark selection field, clicks a bar button, and checks the
' texts gathered while the object from MainWindowTests.Answer is alive. Certificate rows a test
' adds are removed in Finally blocks so a failed assertion leaves none behind.
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The fiscal documents screen (xFEC500110) that the main window opens, and the rules its
''' generation rests on.
''' </summary>
<TestFixture>
Public Class Docs3Tests

    <OneTimeSetUp>
    Public Sub Connect()
        ' Runs once for the whole fixture, so every test shares this configuration and session;
        ' the configuration is loaded before the session is started.
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
    End Sub

    ''' <summary>
    ''' With a certificate in force and a series, the main window opens "Documentos Fiscales" as
    ''' its child, listing the pending operations.
    ''' </summary>
    <Test>
    Public Sub MainWindowOpensTheFiscalDocumentsListingThePendingOperation()
        ' The new series is read back through GetSeriesBySerie, so the test works with the series
        ' as stored rather than with the value NewSerie returned.
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(MainWindowTests.NewSerie(1))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Documentos"}, .TotalImporte = 232}
        ' op.Id is read later to find the grid row, so Save is expected to fill it in.
        Call New CLS_OperacionBAL().Save(serie, op)
        ' The validity window runs from one day ago to one year ahead, so the certificate is in
        ' force when the screen opens; RETURNING Id yields the key that the Finally block deletes
        ' by.
        Dim cert = MainWindowTests.Execute("INSERT INTO FACTURAK_CERTIFICADOS (SerialNumber, ValidFrom, ValidTo) VALUES ('docs3', now() - interval '1 day', now() + interval '1 year') RETURNING Id")
        Try
            Dim texts As New List(Of String)
            ' The main window type is looked up by Program.BuscaPantalla and built by reflection;
            ' the Using disposes both the form and the answering object, even when an assertion
            ' fails.
            Using frm As Form = CType(Activator.CreateInstance(Program.BuscaPantalla(Program.PantallaPrincipal)), Form), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
                frm.WindowState = FormWindowState.Normal
                frm.Show()
                ' Lets the main window's load handlers run and open its MDI children before they
                ' are queried.
                Application.DoEvents()
                ' Single fails if the fiscal documents child was not opened or was opened twice.
                Dim docs = frm.MdiChildren.OfType(Of xFEC500110)().Single()
                ' The grid's DataSource is cast to DataView, so a change to the binding type
                ' breaks this line first.
                Dim rows = CType(CType(MainWindowTests.Control(docs, "gOperacionesPendientes"), DevExpress.XtraGrid.GridControl).DataSource, DataView).Cast(Of DataRowView)()
                ' Only rows of this test's series are kept, because the shared database can hold
                ' pending operations from other tests.
                Dim mine = rows.Where(Function(r) CStr(r("Serie")) = serie.Serie).ToList()
                ' Exactly one row is expected, carrying the saved operation's Id; the collected
                ' texts are joined into the failure message to show what the screen reported.
                CollectionAssert.AreEqual({op.Id}, mine.Select(Function(r) CInt(r("iOperationID"))).ToArray(), String.Join("|", texts))
                ' The Total column must equal the 232 saved as TotalImporte, compared as Decimal.
                Assert.AreEqual(232D, mine(0)("Total"))
            End Using
        Finally
            ' Runs even when the assertions fail, so no valid certificate row outlives the test.
            MainWindowTests.Execute("DELETE FROM FACTURAK_CERTIFICADOS WHERE Id = @id", "id", cert)
        End Try
    End Sub

    ''' <summary>
    ''' Its credit-note button opens the credit note screen (xFEC590010) for the one marked
    ''' operation; with none marked it asks for one, and a credit note operation is refused.
    ''' </summary>
    <Test>
    Public Sub CreditNoteButtonOpensTheCreditNoteScreenForTheMarkedOperation()
        Dim factura = New CLS_SerieBAL().GetSeriesBySerie(MainWindowTests.NewSerie(1))
        Dim nota = New CLS_SerieBAL().GetSeriesBySerie(MainWindowTests.NewSerie(2))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Nota"}, .TotalImporte = 10}
        Call New CLS_OperacionBAL().Save(factura, op)
        Dim opNota As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Nota"}, .TotalImporte = 10}
        Call New CLS_OperacionBAL().Save(nota, opNota)
        Dim texts As New List(Of String)
        ' The user's own permissions are kept so they can be restored once the form has loaded.
        Dim usuario = LORVAVEX.PROCNASA.GLOBAL.gUsuario, permisos = usuario.Permisos
        ' The button follows the user's credit-note permission.
        usuario.Permisos = Enumerable.Repeat(True, 32).ToArray()
        Using frm As New xFEC500110(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            ' Restored right after loading, so only construction and load run with all 32
            ' permissions granted.
            usuario.Permisos = permisos
            Dim boton = CType(MainWindowTests.Control(frm, "btnNotaCredito"), DevExpress.XtraBars.BarButtonItem)
            ' With nothing marked, the click is expected to report that no vouchers are selected.
            boton.PerformClick()
            Assert.IsTrue(texts.Any(Function(t) t.Contains("No hay comprobantes seleccionados")), String.Join("|", texts))
            texts.Clear()
            ' Marking only the credit-note operation must make the button refuse the operation
            ' type.
            Mark(frm, opNota.Id)
            boton.PerformClick()
            Assert.IsTrue(texts.Any(Function(t) t.Contains("El tipo de la operación no es el correcto")), String.Join("|", texts))
            texts.Clear()
            ' The credit-note operation is unmarked first, so the next click sees just the one
            ' invoice operation.
            Mark(frm, opNota.Id, False)
            Mark(frm, op.Id)
            boton.PerformClick()
            ' A text starting with "Cancelación" is taken as the sign that the credit note screen
            ' opened.
            Assert.IsTrue(texts.Any(Function(t) t.StartsWith("Cancelación")), String.Join("|", texts))
        End Using
    End Sub

    ''' <summary>
    ''' Posting checks of the generation: catalogue products with no account are listed, and the
    ''' accounts a product lacks are named (none for a product not in the catalogue).
    ''' </summary>
    <Test>
    Public Sub ProductsWithoutAccountsAreListedWithTheAccountsTheyLack()
        ' Random codes of "P" plus eight hex digits keep these products apart from rows left by
        ' other runs.
        Dim sin = "P" & Guid.NewGuid().ToString("N").Substring(0, 8), con = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' This product has only the VAT account, so it lacks CveCtaContable.
        MainWindowTests.Execute("INSERT INTO EBOOK_PRODUCTOS (Code, CveCtaContableIva) VALUES (@c, '2100')", "c", sin)
        ' This product has both accounts and must not be listed.
        MainWindowTests.Execute("INSERT INTO EBOOK_PRODUCTOS (Code, CveCtaContable, CveCtaContableIva) VALUES (@c, '4100', '2100')", "c", con)
        Dim lista = CLS_ProductoBAL.cxc_ObtenProductosSinCuenta()
        ' DataTable.Select filters by the Identificacion column; the product missing an account
        ' must appear exactly once.
        Assert.AreEqual(1, lista.Select("Identificacion = '" & sin & "'").Length)
        Assert.AreEqual(0, lista.Select("Identificacion = '" & con & "'").Length)
        Dim dorlaTix As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL()
        ' For a product missing its main account the check returns the name of the missing column.
        Assert.AreEqual("CveCtaContable", dorlaTix.ValidaProductosSin2cuentas(sin))
        Assert.AreEqual(String.Empty, dorlaTix.ValidaProductosSin2cuentas(con))
        ' A code absent from the catalogue yields an empty string, the same as a fully posted
        ' product.
        Assert.AreEqual(String.Empty, dorlaTix.ValidaProductosSin2cuentas("NOEXISTE" & sin))
    End Sub

    ''' <summary>
    ''' The pending invoices screen (Facturak.xFEC501010) lists the pending operation of an
    ''' invoice series; generating the marked one previews its invoice.
    ''' </summary>
    <Test>
    Public Sub PendingInvoicesScreenListsTheOperationAndPreviewsIt()
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(MainWindowTests.NewSerie(1))
        ' TotalImporte 116 matches the one detail line below: Importe 100 plus IvaImporte 16.
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Vista"}, .TotalImporte = 116, .Moneda = "MXN", .Paridad = 1}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.Descripcion = "Servicio", .Cantidad = 1, .ValorUnitario = 100, .Importe = 100, .IvaImporte = 16})
        Call New CLS_OperacionBAL().Save(serie, op)
        Dim texts As New List(Of String)
        Dim usuario = LORVAVEX.PROCNASA.GLOBAL.gUsuario, permisos = usuario.Permisos
        usuario.Permisos = Enumerable.Repeat(True, 32).ToArray()
        Using frm As New xFEC501010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            usuario.Permisos = permisos
            Dim view = CType(MainWindowTests.Control(frm, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Finds the view row index of the saved operation; Single fails if it is missing or
            ' listed twice.
            Dim fila = Enumerable.Range(0, view.DataRowCount).Single(Function(i) CInt(CType(view.GetRow(i), DataRowView)("iOperationID")) = op.Id)
            ' The selection is read from a private field by reflection, so renaming
            ' gridCheckMarksSelection breaks this test at run time.
            Dim seleccion = CType(frm.GetType().GetField("gridCheckMarksSelection", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection)
            seleccion.SelectRow(fila, True)
            CType(MainWindowTests.Control(frm, "btnGenerarComprobante"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        ' Checked after the Using ends, so everything the click produced until disposal is in
        ' texts.
        Assert.IsTrue(texts.Any(Function(t) t.StartsWith("XtraReportFactura")), String.Join("|", texts))
        ' Contains is case-sensitive, so only a lowercase "error" in a collected text fails this.
        Assert.IsFalse(texts.Any(Function(t) t.Contains("error")), String.Join("|", texts))
    End Sub

    ''' <summary>
    ''' Generating the marked operation from the screen (Generar Facturas) seals it, has the PAC
    ''' stand-in stamp it and marks it generated, with the test certificate under tests/Data.
    ''' </summary>
    <Test>
    Public Sub GeneratingTheMarkedOperationStampsIt()
        Dim certificados As New CLS_CertificadoBAL()
        ' The certificate and key files come from DataDir; the processed certificate is saved next
        ' and deleted in the Finally block.
        Dim cert = certificados.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certificados.Save(cert)
        Try
            ' A fresh upper-case series with NextFolio 7, so the generated invoice takes a folio
            ' from this series alone.
            Dim serie As New CLS_SerieInfo With {.Serie = "G" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .OperationType = 1, .Rfc = "AAA010101AAA", .NextFolio = 7}
            Call New CLS_SerieBAL().Save(serie, True)
            Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                                  .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
            ' Cantidad 2 at ValorUnitario 50 gives Importe 100, and IvaPorciento 16 gives
            ' IvaImporte 16.
            op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                              .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
            Call New CLS_OperacionBAL().Save(serie, op)
            ' Gives the receptor's RFC a customer account, so generation has an account for the
            ' customer.
            MainWindowTests.Execute("INSERT INTO EBOOK_CLIENTES (RFC, CveCtaContable) VALUES ('XAXX010101000', '1105')")
            Dim texts As New List(Of String)
            Using frm As New xFEC500110(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
                frm.Show()
                Application.DoEvents()
                Mark(frm, op.Id)
                ' NavBarItem1 is the button that runs generation for the marked operations.
                CType(MainWindowTests.Control(frm, "NavBarItem1"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            End Using
            ' The operation is reloaded from a freshly fetched series, so IsGenerated and UUID
            ' reflect what was stored.
            Dim generada = New CLS_OperacionBAL().GetOperacion(New CLS_SerieBAL().GetSeriesBySerie(serie.Serie), op.Id)
            Assert.IsTrue(generada.IsGenerated, String.Join("|", texts))
            Assert.IsTrue(texts.Any(Function(t) t.Contains("Se generaron con éxito")), String.Join("|", texts))
            ' The stored voucher XML, found by the operation's UUID, must contain the
            ' TimbreFiscalDigital stamp.
            StringAssert.Contains("TimbreFiscalDigital", New CLS_ComprobanteBAL().GetComprobanteByUUID(generada.UUID).CFDXML)
        Finally
            certificados.Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' The complement buttons open their screens for the marked operation: construction
    ''' services, INE, foreign trade, education and the complement assignment.
    ''' </summary>
    <Test>
    Public Sub ComplementButtonsOpenTheirScreensForTheMarkedOperation()
        ' Folios 1 to 1000 give the series room for the operation saved below.
        Dim serie As New CLS_SerieInfo With {.Serie = "C" & Guid.NewGuid().ToString("N").Substring(0, 8), .OperationType = 1, .LastFolio = 1000, .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Complementos"}, .TotalImporte = 1}
        Call New CLS_OperacionBAL().Save(New CLS_SerieBAL().GetSeriesBySerie(serie.Serie), op)
        Dim texts As New List(Of String)
        Using frm As New xFEC500110(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Mark(frm, op.Id)
            ' All buttons are clicked with the same operation marked; the screens they open leave
            ' their texts in the list.
            For Each boton In {"ProcedeComplementoServiciosParciales", "ProcedeComplementoINE", "CrearComprobantePagos", "CrearComprobanteEducativos", "btnAsignarComplemento"}
                CType(MainWindowTests.Control(frm, boton), DevExpress.XtraBars.BarButtonItem).PerformClick()
            Next
        End Using
        ' Each title, with its trailing colon, may appear anywhere in texts, so the click order is
        ' not asserted.
        For Each titulo In {"Tareas del Contrato", "Libro mayor", "Comercio Exterior", "F.2.1 Recepcion De Pagos", "Asignar complemento"}
            Assert.IsTrue(texts.Any(Function(t) t.StartsWith(titulo & ":")), titulo & " | " & String.Join("|", texts))
        Next
    End Sub

    ''' <summary>
    ''' The complement buttons of the pending invoices screen (Facturak.xFEC501010) open their
    ''' screens for the marked operation; its credit-note button refuses an invoice series.
    ''' </summary>
    <Test>
    Public Sub PendingInvoicesComplementButtonsOpenTheirScreens()
        ' Same folio range as the previous test, under an "F" prefix so the series names differ.
        Dim serie As New CLS_SerieInfo With {.Serie = "F" & Guid.NewGuid().ToString("N").Substring(0, 8), .OperationType = 1, .LastFolio = 1000, .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Complementos"}, .TotalImporte = 1}
        Call New CLS_OperacionBAL().Save(New CLS_SerieBAL().GetSeriesBySerie(serie.Serie), op)
        Dim texts As New List(Of String)
        Using frm As New xFEC501010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim view = CType(MainWindowTests.Control(frm, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim seleccion = CType(frm.GetType().GetField("gridCheckMarksSelection", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection)
            For Each boton In {"btnServParciales", "btnTDINE", "btnTDLeyendasFiscales", "btnNuevoCliente", "btnCRMBC", "btnNotaDeCredito"}
                ' The row is marked again before every click, so each button finds it marked
                ' whatever the previous click did to the selection.
                seleccion.SelectRow(Enumerable.Range(0, view.DataRowCount).Single(Function(i) CInt(CType(view.GetRow(i), DataRowView)("iOperationID")) = op.Id), True)
                CType(MainWindowTests.Control(frm, boton), DevExpress.XtraBars.BarButtonItem).PerformClick()
            Next
        End Using
        ' An invoice (Ingreso) series relates no credit notes.
        For Each titulo In {"Tareas del Contrato:", "Libro mayor:", "F.2.1 Recepcion De Pagos:", "Comercio Exterior:", "Cuenta De Terceros:", "Emisión: El comprobante no puede relacionar Notas de Crédito"}
            ' The last entry is the refusal from the credit-note button, since the series is an
            ' invoice series.
            Assert.IsTrue(texts.Any(Function(t) t.StartsWith(titulo)), titulo & " | " & String.Join("|", texts))
        Next
    End Sub

    ''' <summary>
    ''' Without the postal-code help book, the foreign-trade button of the pending invoices screen
    ''' first creates the foreign-trade help books and their helps, then opens the complement.
    ''' </summary>
    <Test>
    Public Sub ForeignTradeCreatesTheMissingHelpBooks()
        ' Removing both help books makes the foreign-trade button go through the creation path.
        MainWindowTests.Execute("DELETE FROM EBOOK_BOOKS WHERE Name IN ('CCECODIGOSPOSTALES', 'CCEMONEDA')")
        Dim serie As New CLS_SerieInfo With {.Serie = "E" & Guid.NewGuid().ToString("N").Substring(0, 8), .OperationType = 1, .LastFolio = 1000, .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Exterior"}, .TotalImporte = 1}
        Call New CLS_OperacionBAL().Save(New CLS_SerieBAL().GetSeriesBySerie(serie.Serie), op)
        Dim texts As New List(Of String)
        Using frm As New xFEC501010(), boxes = MainWindowTests.Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim view = CType(MainWindowTests.Control(frm, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim seleccion = CType(frm.GetType().GetField("gridCheckMarksSelection", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection)
            seleccion.SelectRow(Enumerable.Range(0, view.DataRowCount).Single(Function(i) CInt(CType(view.GetRow(i), DataRowView)("iOperationID")) = op.Id), True)
            ' btnNuevoCliente is the button whose expected result is the foreign-trade screen.
            CType(MainWindowTests.Control(frm, "btnNuevoCliente"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.StartsWith("Comercio Exterior:")), String.Join("|", texts))
        ' The postal-code help book must exist again after the click.
        Assert.IsTrue(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas.cceCodigosPostales().BookIsCreated())
        ' Exactly one CCEMONEDA book, so creation did not duplicate it; the count comes back as a
        ' Long.
        Assert.AreEqual(1L, MainWindowTests.Execute("SELECT count(*) FROM EBOOK_BOOKS WHERE Name = 'CCEMONEDA'"))
        ' The Moneda field of the COMERCIOEXTERIOR book must point at the CCEMONEDA help.
        Assert.AreEqual(MainWindowTests.Execute("SELECT Id FROM EBOOK_HELPS WHERE Description = 'CCEMONEDA'"), MainWindowTests.Execute("SELECT HelpId FROM EBOOK_FIELDHELPS WHERE BookName = 'COMERCIOEXTERIOR' AND FieldName = 'Moneda'"))
    End Sub

#Region "Ayudas"

    ''' <summary>
    ''' Three levels up from the test output directory, then into Data, where the certificate files
    ''' live.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    ''' <summary>Marks (or unmarks) the operation's row in the screen's pending grid.</summary>
    Private Shared Sub Mark(ByVal frm As xFEC500110, ByVal OperationId As Integer, Optional ByVal Marcar As Boolean = True)
        ' On this screen the grid view is named grdView and the selection field is the private
        ' M_GRD, unlike on xFEC501010.
        Dim view = CType(MainWindowTests.Control(frm, "grdView"), DevExpress.XtraGrid.Views.Grid.GridView)
        Dim seleccion = CType(frm.GetType().GetField("M_GRD", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection)
        ' Every row is scanned instead of using Single, so an Id that is not listed marks nothing
        ' and a repeated Id marks each of its rows.
        For i = 0 To view.DataRowCount - 1
            If CInt(CType(view.GetRow(i), DataRowView)("iOperationID")) = OperationId Then seleccion.SelectRow(i, Marcar)
        Next
    End Sub

#End Region

End Class
