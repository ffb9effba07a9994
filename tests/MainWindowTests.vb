Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

''' <summary>
''' The main window (xFEC800010) and the invoicing screens it opens, through the program's own classes.
''' </summary>
<TestFixture>
Public Class MainWindowTests

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
    End Sub

    ''' <summary>
    ''' The start opens the main window; on load it checks the certificate first, and without one
    ''' it says so and opens no child screen; its navigation opens the type and series dialog.
    ''' </summary>
    <Test>
    Public Sub MainWindowOpensAndReportsMissingCertificate()
        Execute("DELETE FROM FACTURAK_CERTIFICADOS")
        Dim tipo = Program.BuscaPantalla(Program.PantallaPrincipal)
        Assert.IsNotNull(tipo)
        Dim texts As New List(Of String)
        Using frm As Form = CType(Activator.CreateInstance(tipo), Form), boxes = Answer(texts, DialogResult.OK)
            frm.WindowState = FormWindowState.Normal
            frm.Show()
            Application.DoEvents()
            Assert.AreEqual("eFacturak Enterprise", frm.Text)
            Assert.IsTrue(frm.IsMdiContainer)
            Assert.AreEqual(0, frm.MdiChildren.Length)
            ' Its "Principal" item asks for the type and series of a new operation (FC210010).
            Dim principal = Control(frm, "NavBarItem1")
            principal.GetType().GetMethod("RaiseLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, {Nothing})
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.Contains("No se cuenta con un certificado")), String.Join("|", texts))
        Assert.IsTrue(texts.Any(Function(t) t.StartsWith("Seleccionar Serie y Tipo")), String.Join("|", texts))
    End Sub

    ''' <summary>
    ''' FC210010 offers the types for issuing and, for the chosen type, only the series of the
    ''' signed-in user once user series exist; accepting returns the type's operation book.
    ''' </summary>
    <Test>
    Public Sub TypeAndSeriesDialogOffersTheUsersSeriesAndReturnsTheBook()
        Dim mine = NewSerie(2), other = NewSerie(2)
        Execute("INSERT INTO FACTURAK_USUARIO_SERIE (Usuario, Serie) VALUES (@u, @s)", "u", LORVAVEX.PROCNASA.GLOBAL.gUsuario.Login, "s", mine)
        Try
            Dim texts As New List(Of String)
            Using frm As New FC210010(), boxes = Answer(texts, DialogResult.OK)
                frm.Show()
                Dim cboOperacion = CType(Control(frm, "cboOperacion"), ComboBox)
                ' FC210010 loads its lists when the window manager first activates it.
                Dim started = Date.Now
                While cboOperacion.DataSource Is Nothing AndAlso (Date.Now - started).TotalSeconds < 10
                    frm.Activate()
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                ' A type with no series of the user cannot be accepted.
                cboOperacion.SelectedValue = 1
                CType(Control(frm, "btnAceptar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Assert.AreNotEqual(DialogResult.OK, frm.DialogResult)
                Assert.IsTrue(texts.Any(Function(t) t.Contains("Debe Seleccionar una serie")), String.Join("|", texts))
                cboOperacion.SelectedValue = 2
                Dim series = CType(CType(Control(frm, "cboSerie"), ComboBox).DataSource, DataTable).DefaultView
                CollectionAssert.AreEqual({mine}, series.Cast(Of DataRowView).Select(Function(r) r("Serie")).ToArray())
                CType(Control(frm, "btnAceptar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Assert.AreEqual(DialogResult.OK, frm.DialogResult)
                Assert.AreEqual(2, frm.OperationBook)
            End Using
        Finally
            Execute("DELETE FROM FACTURAK_USUARIO_SERIE")
        End Try
    End Sub

    ''' <summary>
    ''' The related-documents screen (xFEC590010) of a credit-note series: the issued document is
    ''' added by series and folio, and Registrar saves a new operation, copy of the document's
    ''' operation, related to its UUID; a document whose type the relation does not accept is refused.
    ''' </summary>
    <Test>
    Public Sub CreditNoteIsCreatedRelatedToTheIssuedDocument()
        Dim nota = New CLS_SerieBAL().GetSeriesBySerie(NewSerie(2))
        Dim egreso = Issue(NewSerie(2), "E-" & Guid.NewGuid().ToString("N"))
        Dim factura = Issue(NewSerie(1), "F-" & Guid.NewGuid().ToString("N"))
        Dim texts As New List(Of String)
        Using frm As New xFEC590010 With {.SerieInfo = nota}, boxes = Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Assert.AreEqual("01", CType(Control(frm, "LookUpEdit1"), DevExpress.XtraEditors.LookUpEdit).EditValue)
            For Each doc In {factura, egreso}
                CType(Control(frm, "MemoEdit1"), DevExpress.XtraEditors.TextEdit).Text = doc.FolioSeries
                CType(Control(frm, "MemoEdit3"), DevExpress.XtraEditors.TextEdit).Text = doc.FolioNumber.ToString()
                CType(Control(frm, "btnAgregar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            Next
            Assert.IsTrue(texts.Any(Function(t) t.Contains("no corresponde a las condiciones de esta relacion")), String.Join("|", texts))
            CType(Control(frm, "BarButtonItem1"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            Dim id = CInt(frm.IdPrefactura)
            Assert.Greater(id, 0, String.Join("|", texts))
            Dim op = New CLS_OperacionBAL().GetOperacionByComprobante(nota, egreso.OperationBookId, id)
            Assert.AreEqual(egreso.UUID, op.UUIDCFDIRelacionado)
            Assert.AreEqual("01", op.TipoRelacionCFDIRelacionado)
            Assert.AreEqual({egreso.UUID}, New CLS_DocumentoRelacionBAL().GetDocumentoRelacionTable(nota.BookId, id).Select(Function(d) d.UUID).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' A captured operation that is not yet generated is listed by the pending-operations screen
    ''' (xFEC500010); once generated it is not.
    ''' </summary>
    <Test>
    Public Sub PendingOperationsScreenListsTheOperationUntilItIsGenerated()
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(NewSerie(1))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "Pendiente"}, .TotalImporte = 58}
        Call New CLS_OperacionBAL().Save(serie, op)
        Dim generada As New CLS_OperacionInfo With {.IsGenerated = True}
        Call New CLS_OperacionBAL().Save(serie, generada)
        Using frm As New xFEC500010(), boxes = Answer(New List(Of String), DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim rows = CType(CType(Control(frm, "ClientesGrid"), DevExpress.XtraGrid.GridControl).DataSource, DataView).Cast(Of DataRowView)()
            Dim mine = rows.Where(Function(r) CStr(r("Serie")) = serie.Serie).ToList()
            CollectionAssert.AreEqual({op.Id}, mine.Select(Function(r) CInt(r("iOperationID"))).ToArray())
            Assert.AreEqual(58D, mine(0)("Total"))
        End Using
    End Sub

    ''' <summary>
    ''' Previewing an issued comprobante (CLS_FacturaPreview) opens the report preview with no error.
    ''' </summary>
    <Test>
    Public Sub IssuedComprobantePreviewOpensTheReport()
        Dim cfd = Issue(NewSerie(1), "P-" & Guid.NewGuid().ToString("N"))
        Dim texts As New List(Of String)
        Using boxes = Answer(texts, DialogResult.OK)
            CLS_FacturaPreview.ShowPreviewSelector(cfd)
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.StartsWith("XtraReportFactura")), String.Join("|", texts))
        Assert.IsFalse(texts.Any(Function(t) t.Contains("No se")), String.Join("|", texts))
    End Sub

    ''' <summary>
    ''' The related-documents screen of a pending operation (xFEC590111) lists the issued egress
    ''' documents of its receptor; saving with one checked relates the operation to its UUID.
    ''' </summary>
    <Test>
    Public Sub PendingOperationIsRelatedToAnIssuedEgressDocument()
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(NewSerie(1))
        Dim rfc = "R" & Guid.NewGuid().ToString("N").Substring(0, 11).ToUpper()
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = rfc, .RazonSocial = "Cliente"}, .TotalImporte = 116}
        Call New CLS_OperacionBAL().Save(serie, op)
        Dim egreso = Issue(NewSerie(2), "E-" & Guid.NewGuid().ToString("N"), rfc)
        Issue(NewSerie(1), "I-" & Guid.NewGuid().ToString("N"), rfc)
        Dim texts As New List(Of String)
        Using frm As New xFEC590111 With {.SerieInfo = serie, .OperationId = op.Id}, boxes = Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim rows = CType(CType(Control(frm, "GridControl1"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows
            CollectionAssert.AreEqual({egreso.UUID}, rows.Cast(Of DataRow).Select(Function(r) r("UUID")).ToArray())
            rows(0)("Aplicado") = "50"
            Dim seleccion = CType(frm.GetType().GetField("itemSelection", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection)
            seleccion.SelectRow(0, True)
            CType(Control(frm, "btnInsertItem_F_EC_590"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        Dim relacionada = New CLS_OperacionBAL().GetOperacion(serie, op.Id)
        Assert.AreEqual(egreso.UUID, relacionada.UUIDCFDIRelacionado, String.Join("|", texts))
        Dim docs = New CLS_DocumentoRelacionBAL().GetDocumentoRelacionTable(serie.BookId, op.Id)
        Assert.AreEqual({50D}, docs.Select(Function(d) d.Monto).ToArray())
    End Sub

    ''' <summary>
    ''' The other pending-operations screen (xFEC500011) lists the available pending operations by
    ''' their "Id.".
    ''' </summary>
    <Test>
    Public Sub SecondPendingScreenListsTheOperation()
        Dim serie = New CLS_SerieBAL().GetSeriesBySerie(NewSerie(1))
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XEXX010101000", .RazonSocial = "Pendiente"}}
        Call New CLS_OperacionBAL().Save(serie, op)
        Dim texts As New List(Of String)
        Using frm As New xFEC500011(), boxes = Answer(texts, DialogResult.OK)
            frm.Show()
            Application.DoEvents()
            Dim view = CType(CType(Control(frm, "ciDetalles"), DevExpress.XtraGrid.GridControl).DataSource, DataView)
            Assert.IsNotNull(view, String.Join("|", texts))
            Assert.IsTrue(view.Cast(Of DataRowView).Any(Function(r) CInt(r("Id.")) = op.Id AndAlso CStr(r("Serie")) = serie.Serie))
        End Using
    End Sub

#Region "Ayudas"

    ''' <summary>An operation of the series and its issued comprobante (folio 7, the given UUID).</summary>
    Private Shared Function Issue(ByVal Serie As String, ByVal UUID As String, Optional ByVal Rfc As String = "XAXX010101000") As CLS_ComprobanteInfo
        Dim serieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)
        Dim op As New CLS_OperacionInfo With {.FolioNumber = 7, .UUID = UUID, .Moneda = "MXN", .Paridad = 1, .Subtotal = 100, .TotalIva = 16, .TotalImporte = 116, .IsGenerated = True,
                                              .Receptor = New CLS_ClienteInfo With {.Rfc = Rfc, .RazonSocial = "Cliente"}}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.Descripcion = "Servicio", .Cantidad = 1, .ValorUnitario = 100, .Importe = 100, .IvaImporte = 16})
        Call New CLS_OperacionBAL().Save(serieInfo, op)
        Dim cfd As New CLS_ComprobanteInfo With {.ComprobanteBookId = serieInfo.BookId, .OperationId = op.Id, .OperationBookId = serieInfo.BookId, .OperationType = serieInfo.OperationType,
                                                 .FolioSeries = Serie, .FolioNumber = 7, .UUID = UUID, .ReceptorRfc = Rfc, .ReceptorName = "Cliente",
                                                 .SubTotal = 100, .Iva = 16, .Total = 116, .Moneda = "MXN", .Paridad = 1, .InvoiceDate = Now, .FechaTimbrado = Now}
        Call New CLS_ComprobanteBAL().Save(cfd)
        Return cfd
    End Function

    Friend Shared Function NewSerie(ByVal Tipo As Integer) As String
        Dim serie As New CLS_SerieInfo With {.Serie = "M" & Guid.NewGuid().ToString("N").Substring(0, 8), .OperationType = Tipo, .BookId = 100 + Tipo, .FirstFolio = 1, .LastFolio = 1000, .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Return serie.Serie
    End Function

    ''' <summary>Answers every modal box (message) with the given result and keeps its text.</summary>
    Friend Shared Function Answer(ByVal Texts As List(Of String), ByVal Result As DialogResult) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                   Texts.Add(box.Text & ": " & String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                                   box.DialogResult = Result
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Friend Shared Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            For i = 0 To Parameters.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(Parameters(i)), Parameters(i + 1))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Friend Shared Function Control(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

#End Region

End Class
