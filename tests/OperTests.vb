' Drives the program's WinForms screens from start to finish against the configured PostgreSQL
' database, then checks the operation, receipt and fixed-document rows they leave behind. One
' certificate is saved before all tests and deleted after them, because stamping needs it. Each
' test makes its own randomly named series and client, so every SQL check filters by that series.
' A test opens a form, reaches its private controls through Member and clicks its toolbar items,
' while a Timer from Answer closes each modal box the form raises. The boxes' texts are collected
' into a list that serves as an assertion message or is checked directly.
Imports System.Reflection
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Operations captured in the operation book of their receipt type (issues 12, 13, 20): from the
''' main window, edited from the client invoices list, generated from fixed invoices; and stamped.
''' </summary>
<TestFixture>
Public Class OperTests

    ''' <summary>
    ''' Walks three folders up from the test output directory to the Data folder that holds csd.cer
    ''' and csd.key.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    ''' <summary>
    ''' Shared by every test in the fixture; kept so that teardown deletes the same record that
    ''' setup saved.
    ''' </summary>
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub Connect()
        ' SaveCertificate also loads the configuration and starts the session, so it has to run
        ' before any form or business object is used.
        cert = SaveCertificate()
    End Sub

    <OneTimeTearDown>
    Public Sub Disconnect()
        ' Only the certificate is removed; the series, clients and operations the tests inserted
        ' stay in the database.
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

    ''' <summary>
    ''' Main window → Principal → FC210010 (type Factura and a series) → the type's operation book opens
    ''' on a new operation of that series; saved with a client and one line, it is a pending operation of
    ''' the series, xFEC500210 lists it and its "Generar Comprobantes" stamps it.
    ''' </summary>
    <Test>
    Public Sub NewOperationFromTheMainWindowIsListedAndStamped()
        ' Receipt type 1 becomes the series' OperationType, and the saved operation is later
        ' looked up with TipoComprobanteId = 1.
        Dim serie = NewSerie(1)
        Dim cliente = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Municipio, Estado, CodigoPostal) VALUES ('OPE010101AAA', 'Cliente Operación', 'Benito Juárez', 'CDMX', '03100') RETURNING Id"))
        Dim texts As New List(Of String)
        Dim tipo = Program.BuscaPantalla(Program.PantallaPrincipal)
        ' Both the form and the answering timer are disposed at End Using, so the timer stops
        ' answering boxes once this step is over.
        Using main As Form = CType(Activator.CreateInstance(tipo), Form), boxes = Answer(texts, serie)
            main.Show()
            Application.DoEvents()
            Dim principal = Member(main, "NavBarItem1")
            ' The nav item's click is raised by invoking its non-public RaiseLinkClicked through
            ' reflection with a null argument; the FC210010 dialog this opens is answered by the
            ' timer with the series and its type.
            principal.GetType().GetMethod("RaiseLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, {Nothing})
            ' Single fails the test unless exactly one book document window was opened as an MDI
            ' child.
            Dim doc = main.MdiChildren.OfType(Of LORVAVEX.MINETRA.WinForms.eBook.xEBC110014)().Single()
            Assert.AreEqual(1, doc.BookId)
            Dim campos = doc.objDocumentUI
            ' The new operation's FolioSerie header field must already hold the series that was
            ' picked in the dialog.
            Assert.AreEqual(serie, CType(campos.GetHeaderControl("FolioSerie"), LORVAVEX.MINETRA.WinForms.eBook.CTRL_CAMPO).txtField.EditValue)
            CType(campos.GetHeaderControl("ReceptorId"), LORVAVEX.MINETRA.WinForms.eBook.CTRL_CAMPO).txtField.EditValue = cliente
            ' Each entry is "field:value" split at the colon, which works because none of these
            ' values contains a colon.
            For Each campo In {"UsoCFDI:G03", "FormaPago:01", "MetodoPago:PUE", "Moneda:MXN"}
                CType(campos.GetHeaderControl(campo.Split(":"c)(0)), LORVAVEX.MINETRA.WinForms.eBook.CTRL_CAMPO).txtField.EditValue = campo.Split(":"c)(1)
            Next
            ' The detail line is added straight to the DataTable behind the grid instead of being
            ' typed into cells.
            Dim detalle = CType(CType(Member(doc, "DetailGrid"), DataGridView).DataSource, DataTable)
            Dim linea = detalle.NewRow()
            ' The figures agree with each other (2 × 50 = 100, 16% of 100 = 16) because every
            ' field is set by hand.
            For Each pair In {"ClaveProdServ:84111506", "ClaveUnidad:E48", "Descripcion:Servicio", "Cantidad:2", "ValorUnitario:50", "Importe:100", "IvaPorciento:16", "IvaImporte:16"}
                linea(pair.Split(":"c)(0)) = pair.Split(":"c)(1)
            Next
            detalle.Rows.Add(linea)
            ' Saving happens while the form is still open; any confirmation box it shows is
            ' answered Yes by the timer.
            CType(Member(doc, "SaveBarButtonItem"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        ' The saved row is pinned down by series, receipt type, the series' own book and the
        ' client; ExecuteScalar returns the first matching Id.
        Dim id = CInt(Execute("SELECT Id FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0 AND TipoComprobanteId = 1 AND BookId = (SELECT BookId FROM FACTURAK_SERIES WHERE Serie = @p0) AND ReceptorId = @p1", serie, cliente))
        Dim op = New CLS_OperacionBAL().GetOperacion(New CLS_SerieBAL().GetSeriesBySerie(serie), id)
        ' "{1:0}" prints Importe 100 as "100", so the single line reads "Servicio 100"; further
        ' lines would be joined with "|".
        Assert.AreEqual("Servicio 100", String.Join("|", op.Detalle.Select(Function(d) String.Format("{0} {1:0}", d.Descripcion, d.Importe))))

        ' A new timer for the operations list; texts keeps growing across both forms, so the final
        ' message shows every box that appeared.
        Using frm As New xFEC500210(), boxes = Answer(texts, serie)
            frm.Show()
            Application.DoEvents()
            Dim view = CType(Member(frm, "GridViewOperations"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Searches the grid's data rows for the one whose Serie column equals this test's
            ' series; Single requires exactly one.
            Dim handle = Enumerable.Range(0, view.DataRowCount).Single(Function(h) CStr(view.GetDataRow(h)("Serie")) = serie)
            CType(Member(frm, "fqn"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectRow(handle, True)
            ' Clicking fqk generates the operations ticked through the checkmark selection above.
            CType(Member(frm, "fqk"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        ' The operation is reloaded after the form closes, so IsGenerated reflects what stamping
        ' stored; the collected box texts explain a failure.
        Assert.IsTrue(New CLS_OperacionBAL().GetOperacion(op.Serie, id).IsGenerated, String.Join("|", texts))
        ' COUNT(*) comes back as a 64-bit value, hence the comparison with 1L; only receipts of
        ' the series that have a UUID filled in are counted.
        Assert.AreEqual(1L, Execute("SELECT COUNT(*) FROM FACTURAK_COMPROBANTES WHERE FolioSeries = @p0 AND UUID <> ''", serie))
    End Sub

    ''' <summary>
    ''' Forms.xFEC840011: a monthly fixed invoice (client, one line) replicated into a series becomes a
    ''' pending operation of that series' book, with its client and line, and it stamps; the fixed
    ''' invoice keeps the send date, so replicating it again this month is refused.
    ''' </summary>
    <Test>
    Public Sub FixedInvoiceIsGeneratedIntoAPendingOperationOfTheSeries()
        Dim serie = NewSerie(1)
        Dim cliente = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Municipio, Estado, CodigoPostal) VALUES ('FIJ010101AAA', 'Cliente Fijo', 'Centro', 'Tabasco', '86000') RETURNING Id"))
        ' The fixed invoice is built as a document of the book fetched by its code, without going
        ' through any form.
        Dim fija As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook("001-FACT-FIJ-PROC"))
        ' Fill copies the "name:value" pairs into the header row; ReceptorId takes the client
        ' inserted above.
        fija.dtEnc.Rows.Add(Fill(fija.dtEnc.NewRow(), "Frecuencia:Mensual", "ReceptorId:" & cliente, "UsoCFDI:G03", "FormaPago:03", "MetodoPago:PUE", "Moneda:MXN"))
        ' 1 × 1000 = 1000, and 16% of that gives the 160 of VAT.
        fija.dtDet.Rows.Add(Fill(fija.dtDet.NewRow(), "ClaveProdServ:80131500", "ClaveUnidad:E48", "Descripcion:Renta mensual", "Cantidad:1", "ValorUnitario:1000", "Importe:1000", "IvaPorciento:16", "IvaImporte:160"))
        ' Saving assigns HDRId, which is then used to find the document's row in the grid.
        fija.Save()
        Dim texts As New List(Of String)
        ' The same replication runs twice: the first run creates the operation, and the second has
        ' to be refused with the message checked below.
        For Each vez In {1, 2}
            Using frm As New Forms.xFEC840011(), boxes = Answer(texts, serie)
                frm.Show()
                Application.DoEvents()
                Dim view = CType(Member(frm, "BandedGridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                ' The grid's IdNumDocto column carries the document's HDRId.
                Dim handle = Enumerable.Range(0, view.DataRowCount).Single(Function(h) CInt(view.GetDataRow(h)("IdNumDocto")) = fija.HDRId)
                CType(Member(frm, "m_GridChekMarkSelection"), LORVAVEX.MINETRA.WinForms.Common.GridBandedCheckMarksSelection).SelectRow(handle, True)
                ' The click replicates the ticked fixed invoice; the series selector box it opens
                ' is answered by the timer with the series' Id.
                CType(Member(frm, "BarButtonItem4"), DevExpress.XtraBars.BarItem).PerformClick()
            End Using
        Next
        StringAssert.Contains("ya fue enviada en el mes actual", String.Join("|", texts))
        Dim bal As New CLS_OperacionBAL()
        Dim info = New CLS_SerieBAL().GetSeriesBySerie(serie)
        ' Only the pending (not yet generated) operation of the series is read back.
        Dim op = bal.GetOperacion(info, CInt(Execute("SELECT Id FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0 AND NOT IsGenerated", serie)))
        ' Expected text is "FIJ010101AAA Renta mensual 1000": the client's Rfc plus the single
        ' line with Importe 1000 formatted without decimals.
        Assert.AreEqual("FIJ010101AAA Renta mensual 1000", op.Receptor.Rfc & " " & String.Join("|", op.Detalle.Select(Function(d) String.Format("{0} {1:0}", d.Descripcion, d.Importe))))
        ' Stamping goes through the business layer directly; finding TimbreFiscalDigital in the
        ' XML shows that a stamp was added.
        Dim cfd = bal.CreateCfdWithLorvavexLibrary2(op)
        StringAssert.Contains("TimbreFiscalDigital", cfd.CFDXML)
        ' A single operation in the series shows that the refused second run created nothing.
        Assert.AreEqual(1L, Execute("SELECT COUNT(*) FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0", serie))
    End Sub

    ''' <summary>
    ''' Forms.xFEC840111: a fixed credit note generated into a credit-note series gets its order folio
    ''' and becomes a pending operation of that series (type Nota de crédito), which stamps as an egreso.
    ''' </summary>
    <Test>
    Public Sub FixedCreditNoteIsGeneratedIntoAPendingOperationOfTheSeries()
        ' A type-2 series; the generated operation is later found with TipoComprobanteId = 2.
        Dim serie = NewSerie(2)
        Dim cliente = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Municipio, Estado, CodigoPostal) VALUES ('NCF010101AAA', 'Cliente Nota', 'Centro', 'Tabasco', '86000') RETURNING Id"))
        Dim nota As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(CLS_FacturasFijasBAL.BOOK_NOTAS))
        nota.dtEnc.Rows.Add(Fill(nota.dtEnc.NewRow(), "DescripcionTipoComprobante:NOTA DE CREDITO", "ReceptorId:" & cliente, "UsoCFDI:G02", "FormaPago:03", "MetodoPago:PUE", "Moneda:MXN"))
        ' 200 plus 16% (32) gives the 232 total checked at the end.
        nota.dtDet.Rows.Add(Fill(nota.dtDet.NewRow(), "ClaveProdServ:84111506", "ClaveUnidad:ACT", "Descripcion:Bonificación", "Cantidad:1", "ValorUnitario:200", "Importe:200", "IvaPorciento:16", "IvaImporte:32"))
        nota.Save()
        Dim texts As New List(Of String)
        Using frm As New Forms.xFEC840111(), boxes = Answer(texts, serie)
            frm.Show()
            Application.DoEvents()
            Dim view = CType(Member(frm, "GridViewFacturas"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim handle = Enumerable.Range(0, view.DataRowCount).Single(Function(h) CInt(view.GetDataRow(h)("NumDocFacturaSinTalon")) = nota.HDRId)
            CType(Member(frm, "oGridCheckMarksSelection"), LORVAVEX.MINETRA.WinForms.Common.GridBandedCheckMarksSelection).SelectRow(handle, True)
            CType(Member(frm, "BarBtnGenerate"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        ' Line breaks in the box texts are turned into spaces so that the message can be matched
        ' across them.
        StringAssert.Contains("Se han interpuesto 1 Facturas Fijas", String.Join("|", texts).Replace(vbCr, " ").Replace(vbLf, " "))
        Assert.IsNotNull(Execute("SELECT idPedidoAsociado FROM FACTURAK_FACFIJAS_NOTAS WHERE HDRId = @p0", nota.HDRId))
        Dim bal As New CLS_OperacionBAL()
        Dim op = bal.GetOperacion(New CLS_SerieBAL().GetSeriesBySerie(serie), CInt(Execute("SELECT Id FROM FACTURAK_OPERACIONES WHERE FolioSerie = @p0 AND TipoComprobanteId = 2", serie)))
        Dim cfd = bal.CreateCfdWithLorvavexLibrary2(op)
        ' An egreso shows in the XML as TipoDeComprobante="E".
        StringAssert.Contains("TipoDeComprobante=""E""", cfd.CFDXML)
        ' Total = Importe 200 + IvaImporte 32 = 232.
        Assert.AreEqual(232D, cfd.Total)
    End Sub

#Region "Helpers"

    ''' <summary>Starts the session and saves the test certificate (Data/csd.cer, csd.key); returns it.</summary>
    Friend Shared Function SaveCertificate() As CLS_CertificadoInfo
        ' The configuration has to be loaded before the session starts, and both before any
        ' business object touches the database.
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
        Dim bal As New CLS_CertificadoBAL()
        ' The certificate file, key file and key password are read into a certificate info object,
        ' which is then persisted.
        Dim cert = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        bal.Save(cert)
        Return cert
    End Function

    ''' <summary>
    ''' Each pair is split at every colon and only parts 0 and 1 are kept, so a value containing a
    ''' colon would be cut short; the row is returned so it can go straight into Rows.Add.
    ''' </summary>
    Friend Shared Function Fill(ByVal Row As DataRow, ByVal ParamArray Values() As String) As DataRow
        For Each pair In Values
            Row(pair.Split(":"c)(0)) = pair.Split(":"c)(1)
        Next
        Return Row
    End Function

    ''' <summary>A series of its own of the given receipt type, of this user, with the test issuer.</summary>
    Private Shared Function NewSerie(ByVal Tipo As Integer) As String
        ' "O" plus the first seven hex digits of a new GUID in upper case, for example "O3F9A2C1",
        ' so each test gets a series of its own.
        Dim serie = "O" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = serie, .OperationType = Tipo, .Rfc = "AAA010101AAA", .NextFolio = 1, .LastFolio = 100}, True)
        Return serie
    End Function

    ''' <summary>
    ''' Answers FC210010 and the series selector with the series (and its type) and every other
    ''' modal box with Yes, keeping the boxes' texts.
    ''' </summary>
    Private Shared Function Answer(ByVal Texts As List(Of String), ByVal Serie As String) As Timer
        ' A WinForms timer ticks every 100 ms on the UI thread, which a modal dialog's message
        ' loop keeps pumping, so it can answer boxes while ShowDialog is blocking.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied into a list first, because setting
                               ' DialogResult closes a box while the loop is still running.
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                   Dim dialogo = TryCast(box, FC210010)
                                   Dim selector = TryCast(box, LORVAVEX.PROCNASA.Forms.Generic.xFrmSimpleLookUpSelector)
                                   ' The selector is checked first, then any box that is not
                                   ' FC210010 is treated as a message, and FC210010 comes last.
                                   If selector IsNot Nothing Then
                                       selector.LookUpEdit.EditValue = New CLS_SerieBAL().GetSeriesBySerie(Serie).Id
                                       selector.DialogResult = DialogResult.OK
                                   ElseIf dialogo Is Nothing Then
                                       ' The message text is read from a private msgbox_text
                                       ' field; where that field is missing, ?. yields Nothing and
                                       ' only the title is kept.
                                       Texts.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)))
                                       box.DialogResult = DialogResult.Yes
                                   ElseIf dialogo.cboSerie.DataSource IsNot Nothing Then
                                       Dim fila = New CLS_SerieBAL().GetSeriesBySerie(Serie)
                                       ' Both the operation type and the series come from the
                                       ' stored series, so the dialog's choices match what the
                                       ' test created.
                                       CType(Member(dialogo, "cboOperacion"), ComboBox).SelectedValue = fila.OperationType
                                       dialogo.cboSerie.SelectedValue = fila.Id
                                       CType(Member(dialogo, "btnAceptar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Friend Shared Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Object
        ' Each call opens its own connection; the arguments become parameters p0, p1 and so on in
        ' order, with Nothing sent as DBNull.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            For i As Integer = 0 To Parameters.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(Parameters(i), DBNull.Value))
            Next
            cn.Open()
            ' Returns the first column of the first row, or Nothing when there are no rows.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Walks from the runtime type up through its base types with DeclaredOnly, so private members
    ''' declared in a base class are found; at each level a property wins over a field, and Nothing
    ''' is returned if no level has the name.
    ''' </summary>
    Friend Shared Function Member(ByVal form As Object, ByVal name As String) As Object
        Dim t As Type = form.GetType()
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        While t IsNot Nothing
            Dim p = t.GetProperty(name, flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(form)
            Dim f = t.GetField(name, flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(form)
            t = t.BaseType
        End While
        Return Nothing
    End Function

#End Region

End Class
