' Exercises the client invoicing screens against the configured PostgreSQL database. Each test
' builds its own series on a new book through NewSerie, seeds operations, clients or configuration
' rows with Execute, drives a form by reaching its controls with Member, and checks the rows the
' form wrote. Answering closes every modal box that opens while its action runs and returns their
' texts, which tests match against expected messages or attach to failure reports. Setup runs
' once, before any test, to load configuration, open a session and create the shared header table.
Imports System.Reflection
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

''' <summary>
''' Client invoicing screens (issue 13): split, bulk, ticket and order invoicing, spreadsheet and
''' banking loads, against the test database.
''' </summary>
<TestFixture>
Public Class ClientInvoicingTests

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
        ' A book whose documents live in their own header table (numbered by HDRId).
        Execute("CREATE TABLE IF NOT EXISTS ci_ops_enc (HDRId serial PRIMARY KEY, Id integer, Fecha timestamp, Cliente text, NomComercial text, RFC text)")
    End Sub

    Private Shared Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            For i As Integer = 0 To Parameters.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(Parameters(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A series (with that Id when given) on a new book of the given tables.</summary>
    Private Shared Function NewSerie(ByVal Serie As String, ByVal Header As String, ByVal Detail As String, Optional ByVal Id As Integer = 0) As CLS_SerieInfo
        ' The book name joins a ci_ prefix, the series and a GUID, so repeated runs never reuse a
        ' book; a Nothing detail table is stored as DBNull.
        Dim bookId As Integer = CInt(Execute("INSERT INTO EBOOK_BOOKS (Name, HeaderTableName, DetailTableName) VALUES (@p0, @p1, @p2) RETURNING Id", "ci_" & Serie & Guid.NewGuid().ToString("N"), Header, Detail))
        ' Clears any earlier series with the same code or the requested Id, so a rerun starts from
        ' a single row.
        Execute("DELETE FROM FACTURAK_SERIES WHERE Serie = @p0 OR Id = @p1", Serie, Id)
        If Id > 0 Then
            Execute("INSERT INTO FACTURAK_SERIES (Id, Serie, BookId) VALUES (@p0, @p1, @p2)", Id, Serie, bookId)
            ' After inserting an explicit Id, the serial sequence is moved to the highest Id;
            ' otherwise a later insert without an Id could draw a number already taken.
            Execute("SELECT setval(pg_get_serial_sequence('facturak_series', 'id'), (SELECT MAX(Id) FROM FACTURAK_SERIES))")
        Else
            Execute("INSERT INTO FACTURAK_SERIES (Serie, BookId) VALUES (@p0, @p1)", Serie, bookId)
        End If
        ' The series is read back through the business layer, with its BookId, for the screens and
        ' checks to use.
        Return New CLS_SerieBAL().GetSeriesBySerie(Serie)
    End Function

    Private Shared Function Member(ByVal form As Object, ByVal name As String) As Object
        Dim t As Type = form.GetType()
        ' A property of that name wins when it returns a value; otherwise the field of that name
        ' is read, public or not.
        Return If(CObj(t.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)?.GetValue(form)),
                  t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form))
    End Function

    ''' <summary>Answers every modal box that opens while Action runs, keeping their texts.</summary>
    Private Shared Function Answering(ByVal Action As Action, Optional ByVal Result As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        ' The timer only fires while Action pumps messages, for instance inside a modal loop, so
        ' each box Action opens is answered on the UI thread and Action can return.
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            ' Each entry is the box title, a colon and the private
                                            ' msgbox_text field, which is empty when the box has
                                            ' no such field.
                                            texts.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)))
                                            box.DialogResult = Result
                                        Next
                                    End Sub
            answer.Start()
            Action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' xFEC500215: splitting an operation of 1160 (16 % IVA) in two gives two lettered parts of
    ''' 500 plus IVA, and the original is gone.
    ''' </summary>
    <Test>
    Public Sub SplitSavesLetteredPartsAndDeletesTheOriginal()
        Dim serie = NewSerie("CIT", "ci_ops_enc", Nothing)
        ' 1160 is the total with 16 % IVA, so its amount before IVA is 1,000.
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "T100", .TotalImporte = 1160, .ExtraNumerico3 = 1160, .TasaIva = 16, .FechaFactura = Now}
        Dim original As Integer = New CLS_OperacionBAL().Save(serie, op)
        Using frm As New xFEC500215 With {.OperationInfo = op}
            frm.Show()
            Application.DoEvents()
            ' Clicking the form's first bar button saves the split with its default parts.
            CType(Member(frm, "BarButtonItem1"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        ' Despite its name, parts holds the business layer's connection string, used here to read
        ' the rows directly.
        Dim parts = New CLS_OperacionBAL().ConnectionString
        Dim rows As New List(Of String)
        Using cn As New NpgsqlConnection(parts), cmd As New NpgsqlCommand("SELECT Id, NumeroControl, Subtotal, TotalIva FROM FACTURAK_OPERACIONES WHERE BookId = @b AND FolioSerie = 'CIT' ORDER BY NumeroControl", cn)
            cmd.Parameters.AddWithValue("b", serie.BookId)
            cn.Open()
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    ' No remaining row may carry the original Id, which shows the original
                    ' operation was deleted.
                    Assert.AreNotEqual(original, rd.GetInt32(0))
                    rows.Add(String.Format("{0} {1:0.00} {2:0.00}", rd.GetString(1), rd.GetDecimal(2), rd.GetDecimal(3)))
                End While
            End Using
        End Using
        ' 1,000 split in two gives 500 each, and 16 % of 500 is 80. The second part's control
        ' number advances the first letter, so T100 becomes U100.
        CollectionAssert.AreEqual({"T100 500.00 80.00", "U100 500.00 80.00"}, rows)
    End Sub

    ''' <summary>
    ''' Forms.xFEC500610: the pending amounts of two clients of a branch become one invoice each,
    ''' with the IVA of their rate.
    ''' </summary>
    <Test>
    Public Sub BulkInvoicingCreatesOneOperationPerCheckedClient()
        ' This series is created with the fixed Id 2.
        Dim serie = NewSerie("CIM", "ci_ops_enc", Nothing, 2)
        Dim ids As New List(Of Integer)
        ' Two clients with net pending amounts of 1,000 and 2,000.
        For Each c In {New With {.Rfc = "AAA010101AAA", .Neto = 1000D}, New With {.Rfc = "BBB010101BBB", .Neto = 2000D}}
            Dim id As Integer = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial) VALUES (@p0, @p0) RETURNING Id", c.Rfc))
            ' Each pending row uses the client's Id for both client and issuer, with branch CI and
            ' a 16 % rate.
            Execute("INSERT INTO TB_EBOOK_NOMINA (ClienteId, EmisorId, SucursalId, RFC, RazonSocialA, Neto, Tasa) VALUES (@p0, @p0, 'CI', @p1, @p1, @p2, 16)", id, c.Rfc, c.Neto)
            ids.Add(id)
        Next
        Dim messages As List(Of String)
        Using frm As New Forms.xFEC500610()
            ' Opening the form may raise boxes, so it is shown under Answering.
            Answering(Sub()
                          frm.Show()
                          Application.DoEvents()
                      End Sub)
            ' Branch CI matches the pending rows seeded above, and today's date is set before
            ' loading.
            CType(Member(frm, "BarEditItem1"), DevExpress.XtraBars.BarEditItem).EditValue = "CI"
            CType(Member(frm, "BarEditItem2"), DevExpress.XtraBars.BarEditItem).EditValue = Today
            messages = Answering(Sub() CType(Member(frm, "BarButtonItem1"), DevExpress.XtraBars.BarItem).PerformClick())
            ' After loading, the check-mark selection helper must exist; the collected messages
            ' explain a failure.
            Assert.IsNotNull(Member(frm, "GridSelectedRows"), String.Join("|", messages))
            messages = Answering(Sub()
                                     ' Every loaded row is checked before generating, so both
                                     ' clients are invoiced.
                                     CType(Member(frm, "GridSelectedRows"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectAll()
                                     CType(Member(frm, "BarButtonItem3"), DevExpress.XtraBars.BarItem).PerformClick()
                                 End Sub)
        End Using
        StringAssert.Contains("Se generaron 2 operaciones", String.Join("|", messages))
        For i As Integer = 0 To 1
            ' Each client's operation is found by ReceptorId: 1,000 × 1.16 = 1,160 and 2,000 ×
            ' 1.16 = 2,320.
            Assert.AreEqual(If(i = 0, 1160D, 2320D), CDec(Execute("SELECT TotalImporte FROM FACTURAK_OPERACIONES WHERE BookId = @p0 AND ReceptorId = @p1", serie.BookId, ids(i))))
        Next
    End Sub

    ''' <summary>
    ''' xFEC500510: an operation of the generic SQL interface is found by its control number, shows
    ''' its receiver, and keeps the payment data and e-mail entered for it.
    ''' </summary>
    <Test>
    Public Sub InterfaceInvoiceKeepsThePaymentDataEntered()
        Execute("DELETE FROM EBOOK_DATABASECONNECTIONS WHERE ProgramName = 'InterfaseAlpha'")
        Dim csb As New NpgsqlConnectionStringBuilder(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        ' Registers a connection whose host, database, user and password come from the system
        ' connection string, so the interface reads the test database itself.
        Execute("INSERT INTO EBOOK_DATABASECONNECTIONS (ProgramName, ProgramSectionName, Server, DatabaseName, UserName, Password) VALUES ('If Kascuentas', 'If Kascuentas', @p0, @p1, @p2, @p3)", csb.Host, csb.Database, csb.Username, csb.Password)
        Dim clienteId As Integer = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Calle) VALUES ('CIA010101AAA', 'Cliente Interfaz', 'Reforma') RETURNING Id"))
        Dim serie = NewSerie("CIA", "ci_ops_enc", Nothing)
        ' The operation's receiver points at the client just created, whose street the form should
        ' show.
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "CIA-510", .Receptor = New CLS_ClienteInfo With {.Id = clienteId, .Rfc = "CIA010101AAA"}, .FechaFactura = Now}
        Dim id As Integer = New CLS_OperacionBAL().Save(serie, op)
        Using frm As New xFEC500510()
            frm.Show()
            Application.DoEvents()
            ' The control number is typed in the search box, and the edit button loads the
            ' operation.
            CType(Member(frm, "txtBuscaRFC"), Control).Text = "CIA-510"
            CType(Member(frm, "btnEditarMaster"), Button).PerformClick()
            ' The receiver's RFC and street show in these controls, whatever their names suggest.
            Assert.AreEqual("CIA010101AAA", CType(Member(frm, "txtNumeroIntMTO"), Control).Text)
            Assert.AreEqual("Reforma", CType(Member(frm, "txtCambiaCalleKey"), Control).Text)
            CType(Member(frm, "cboTerminoOperacion"), Control).Text = "03 - Transferencia electrónica de fondos"
            CType(Member(frm, "cboTiempoEntrega"), Control).Text = "PPD - Pago en parcialidades o diferido"
            CType(Member(frm, "txtImporteMTO"), Control).Text = "Contado"
            CType(Member(frm, "txtImporteOPC"), Control).Text = "1234"
            CType(Member(frm, "txtMargenFactOPC"), Control).Text = "pagos@cliente.mx"
            ' Processing saves what was entered: the four payment values land in operation columns
            ' and the e-mail in the client row.
            CType(Member(frm, "tblbtnProcessText"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        ' The four columns are joined with pipes so they can be checked in one comparison; their
        ' order here differs from the order they were entered in.
        Assert.AreEqual("03 - Transferencia electrónica de fondos|Contado|PPD - Pago en parcialidades o diferido|1234",
                        Execute("SELECT FormaPago || '|' || CondicionesPago || '|' || MetodoPago || '|' || NumCtaPago FROM FACTURAK_OPERACIONES WHERE Id = @p0", id))
        Assert.AreEqual("pagos@cliente.mx", Execute("SELECT Email FROM FACTURAK_CLIENTES WHERE Id = @p0", clienteId))
    End Sub

    ''' <summary>
    ''' xFEC500214_33: two orders of 1,160 (IVA included) become one operation with a line of 500 plus
    ''' 16 % IVA per order; an order invoiced on its own is refused the second time.
    ''' </summary>
    <Test>
    Public Sub OrdersAreInvoicedOnceEach()
        Dim serie = NewSerie("CIP", "FACTURAK_OPERACIONES", "FACTURAK_OPERACIONES_DETALLE")
        Execute("DELETE FROM FACTURAK_HAMPTONONQ_CONFIG")
        ' The configuration row points ticket invoicing at series CIP with 16 % IVA; the table is
        ' emptied first so only this row is read.
        Execute("INSERT INTO FACTURAK_HAMPTONONQ_CONFIG (IVA, SerieBoletos) VALUES (16, 'CIP')")
        ' Opens the order screen, enters the comma-separated order numbers and 1,160 paid,
        ' generates, and returns the texts of the boxes that opened.
        Dim Invoice = Function(pedidos As String) As List(Of String)
                          Using frm As New xFEC500214_33()
                              frm.Show()
                              Application.DoEvents()
                              CType(Member(frm, "PedidoTextEdit"), Control).Text = pedidos
                              CType(Member(frm, "KilosSpinEdit"), DevExpress.XtraEditors.SpinEdit).Value = 1160
                              Return Answering(Sub() CType(Member(frm, "GenerarFacturaSimpleButton"), Button).PerformClick())
                          End Using
                      End Function
        Invoice("1001,1002")
        ' The newest operation of the book is the one just generated.
        Dim op = New CLS_OperacionBAL().GetOperacion(serie, CInt(Execute("SELECT MAX(Id) FROM FACTURAK_OPERACIONES WHERE BookId = @p0", serie.BookId)))
        StringAssert.StartsWith("CR-", op.NumeroOrden)
        ' 1,160 with IVA is 1,000 before IVA, which gives 500 per order, each with 80 of IVA.
        ' Observaciones8 keeps the order number.
        CollectionAssert.AreEqual({"1001 500.00 80.00", "1002 500.00 80.00"}, op.Detalle.Select(Function(d) String.Format("{0} {1:0.00} {2:0.00}", d.Observaciones8, d.Importe, d.IvaImporte)))
        ' The total is compared after rounding to two decimals.
        Assert.AreEqual(1160D, Math.Round(op.TotalImporte, 2))
        Dim first = Invoice("1003")
        Assert.IsNotNull(first, String.Join("|", first))
        ' The count is taken after the first invoice of 1003, so the refused second attempt can be
        ' shown to add nothing.
        Dim count As Object = Execute("SELECT COUNT(*) FROM FACTURAK_OPERACIONES WHERE BookId = @p0", serie.BookId)
        ' The first attempt's texts are attached, so a failure shows what the first run reported.
        StringAssert.Contains("No puede volver a Facturarse", String.Join("|", Invoice("1003")), String.Join("|", first))
        Assert.AreEqual(count, Execute("SELECT COUNT(*) FROM FACTURAK_OPERACIONES WHERE BookId = @p0", serie.BookId))
    End Sub

    ''' <summary>
    ''' xFEC500214: two tickets paid with 1,160 (IVA included) become one operation with a line of 500
    ''' per ticket, a subtotal of 1,000 and a total of 1,160.
    ''' </summary>
    <Test>
    Public Sub TicketsAreInvoicedInOneOperation()
        ' Header and detail tables for the ticket book, each numbered by its own HDRId.
        Execute("CREATE TABLE IF NOT EXISTS ci_boletos_enc (HDRId serial PRIMARY KEY, Id integer, HeaderId integer, Fecha timestamp, ExtraAlfanumerico3 text)")
        Execute("CREATE TABLE IF NOT EXISTS ci_boletos_det (HDRId serial PRIMARY KEY, Id integer, HeaderId integer, Fecha timestamp, Observaciones8 text)")
        Dim serie = NewSerie("CIB", "ci_boletos_enc", "ci_boletos_det")
        Execute("DELETE FROM FACTURAK_HAMPTONONQ_CONFIG")
        ' The ticket series in the configuration row is CIB, the series just created.
        Execute("INSERT INTO FACTURAK_HAMPTONONQ_CONFIG (IVA, SerieBoletos) VALUES (16, 'CIB')")
        Using frm As New xFEC500214()
            frm.Show()
            Application.DoEvents()
            CType(Member(frm, "TextEdit1"), Control).Text = "501,502"
            ' 1,160 is paid for tickets 501 and 502.
            CType(Member(frm, "SpinEdit1"), DevExpress.XtraEditors.SpinEdit).Value = 1160
            Answering(Sub() CType(Member(frm, "SimpleButton1"), Button).PerformClick())
        End Using
        Dim op = New CLS_OperacionBAL().GetOperacion(serie, CInt(Execute("SELECT MAX(Id) FROM FACTURAK_OPERACIONES WHERE BookId = @p0", serie.BookId)))
        CollectionAssert.AreEqual({"501 500.00", "502 500.00"}, op.Detalle.Select(Function(d) String.Format("{0} {1:0.00}", d.Observaciones8, d.Importe)))
        ' 1,160 with 16 % IVA is a subtotal of 1,000 and IVA of 160, split as 500 per ticket.
        Assert.AreEqual("1000.00 160.00 1160.00", String.Format("{0:0.00} {1:0.00} {2:0.00}", op.Subtotal, op.TotalIva, op.TotalImporte))
    End Sub

    ''' <summary>
    ''' xFEC660010: the operation of a stamped invoice of this month is rebuilt from its XML: amounts,
    ''' receiver, concepts and type come from the document and it is marked generated.
    ''' </summary>
    <Test>
    Public Sub OperationIsRebuiltFromItsStampedXml()
        Dim serie = NewSerie("CIR", "ci_ops_enc", Nothing)
        ' The branch row with Id 9001 is inserted or renamed, so reruns don't fail on the existing
        ' key.
        Dim sucursal As Integer = CInt(Execute("INSERT INTO FACTURAK_SUCURSALES (Id, Nombre) VALUES (9001, 'Matriz CIR') ON CONFLICT (Id) DO UPDATE SET Nombre = EXCLUDED.Nombre RETURNING Id"))
        ' The operation starts with amounts of 1, so the values checked later can only come from
        ' the XML.
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "CIR-7", .Subtotal = 1, .TotalImporte = 1, .FechaFactura = Now, .Sucursal = New CLS_SurcursalInfo With {.Id = sucursal}}
        Dim opId As Integer = New CLS_OperacionBAL().Save(serie, op)
        ' A version 3.3 document dated now, so it falls in this month. Two pieces at 500.00 make
        ' 1,000.00, plus 160.00 of 16 % tax, for 1,160.00, issued to a receiver RFC the operation
        ' doesn't have yet.
        Dim xml As String = "<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/3"" Version=""3.3"" Serie=""CIR"" Folio=""7"" Fecha=""" & Now.ToString("yyyy-MM-ddTHH:mm:ss") & """ FormaPago=""03"" MetodoPago=""PUE"" " &
            "SubTotal=""1000.00"" Moneda=""MXN"" Total=""1160.00"" TipoDeComprobante=""I""><cfdi:Emisor Rfc=""AAA010101AAA"" Nombre=""Emisor""/><cfdi:Receptor Rfc=""CIR010101AAA"" Nombre=""Cliente Reconstruido""/>" &
            "<cfdi:Conceptos><cfdi:Concepto NoIdentificacion=""P1"" Cantidad=""2"" Unidad=""Pieza"" Descripcion=""Producto"" ValorUnitario=""500.00"" Importe=""1000.00""/></cfdi:Conceptos>" &
            "<cfdi:Impuestos TotalImpuestosTrasladados=""160.00""><cfdi:Traslados><cfdi:Traslado Impuesto=""002"" TipoFactor=""Tasa"" TasaOCuota=""0.160000"" Importe=""160.00""/></cfdi:Traslados></cfdi:Impuestos></cfdi:Comprobante>"
        ' The stamped-document row ties the XML to the operation and its book, with folio CIR 7.
        Dim compId As Integer = CInt(Execute("INSERT INTO FACTURAK_COMPROBANTES (ComprobanteBookId, OperationId, OperationBookId, FolioSeries, FolioNumber, Version, CFDXML, InvoiceDate, ReceptorRfc) " &
                                             "VALUES (1, @p0, @p1, 'CIR', 7, '3.3', @p2, now(), 'CIR010101AAA') RETURNING Id", opId, serie.BookId, xml))
        Directory.CreateDirectory(MOD_General.gSystemConfig.TempDirectory)
        Dim messages As List(Of String)
        Using frm As New xFEC660010()
            frm.Show()
            Application.DoEvents()
            ' Choose is 1-based, so month 3 picks marzo; the current month's Spanish name goes
            ' into the editor named bei_FormaPago.
            CType(Member(frm, "bei_FormaPago"), DevExpress.XtraBars.BarEditItem).EditValue = Choose(Now.Month, "enero", "febrero", "marzo", "abril", "mayo", "junio", "julio", "agosto", "septiembre", "octubre", "noviembre", "diciembre")
            Answering(Sub() CType(Member(frm, "bbiActualizar"), DevExpress.XtraBars.BarItem).PerformClick())
            Dim view = CType(Member(frm, "DbGridView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' First throws when no row carries the inserted document's Id, which fails the test at
            ' this point.
            Dim handle = Enumerable.Range(0, view.DataRowCount).First(Function(h) CInt(view.GetDataRow(h)("ComprobanteId")) = compId)
            CType(Member(frm, "ObjGridSelection"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectRow(handle, True)
            ' The print button runs the rebuild for the checked row.
            messages = Answering(Sub() CType(Member(frm, "bbiPrint"), DevExpress.XtraBars.BarItem).PerformClick())
        End Using
        StringAssert.Contains("Comprobante agregado satisfactoriamente", String.Join("|", messages))
        Dim rebuilt = New CLS_OperacionBAL().GetOperacion(serie, opId)
        Assert.AreEqual("1000.00 160.00 1160.00 True CIR010101AAA", String.Format("{0:0.00} {1:0.00} {2:0.00} {3} {4}", rebuilt.Subtotal, rebuilt.TotalIva, rebuilt.TotalImporte, rebuilt.IsGenerated, rebuilt.Receptor.Rfc))
        ' {1:0} prints the quantity without decimals, so 2 comes out as 2.
        CollectionAssert.AreEqual({"P1 2 Producto 1000.00"}, rebuilt.Detalle.Select(Function(d) String.Format("{0} {1:0} {2} {3:0.00}", d.Codigo, d.Cantidad, d.Descripcion, d.Importe)))
    End Sub

    ''' <summary>
    ''' xFEC500215: parts that no longer add up to the operation are refused and the operation stays.
    ''' </summary>
    <Test>
    Public Sub SplitThatDoesNotAddUpIsRefused()
        Dim serie = NewSerie("CIU", "ci_ops_enc", Nothing)
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "T200", .TotalImporte = 1160, .ExtraNumerico3 = 1160, .TasaIva = 16, .FechaFactura = Now}
        Dim original As Integer = New CLS_OperacionBAL().Save(serie, op)
        Dim messages As List(Of String)
        Using frm As New xFEC500215 With {.OperationInfo = op}
            frm.Show()
            Application.DoEvents()
            ' With the first part at 600 instead of the 500 an even split gives, the parts add up
            ' to 1,100 against the operation's 1,000 before IVA.
            frm.dt.Rows(0)("Importe sin IVA") = 600
            messages = Answering(Sub() CType(Member(frm, "BarButtonItem1"), DevExpress.XtraBars.BarItem).PerformClick())
        End Using
        StringAssert.Contains("no es igual al total del importe de la operación", String.Join("|", messages))
        ' The original operation is still there, with its Id and control number.
        Assert.AreEqual(1, CInt(Execute("SELECT COUNT(*) FROM FACTURAK_OPERACIONES WHERE BookId = @p0 AND Id = @p1 AND NumeroControl = 'T200'", serie.BookId, original)))
    End Sub

End Class
