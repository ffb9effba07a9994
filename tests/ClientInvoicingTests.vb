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
        Dim bookId As Integer = CInt(Execute("INSERT INTO EBOOK_BOOKS (Name, HeaderTableName, DetailTableName) VALUES (@p0, @p1, @p2) RETURNING Id", "ci_" & Serie & Guid.NewGuid().ToString("N"), Header, Detail))
        Execute("DELETE FROM FACTURAK_SERIES WHERE Serie = @p0 OR Id = @p1", Serie, Id)
        If Id > 0 Then
            Execute("INSERT INTO FACTURAK_SERIES (Id, Serie, BookId) VALUES (@p0, @p1, @p2)", Id, Serie, bookId)
            Execute("SELECT setval(pg_get_serial_sequence('facturak_series', 'id'), (SELECT MAX(Id) FROM FACTURAK_SERIES))")
        Else
            Execute("INSERT INTO FACTURAK_SERIES (Serie, BookId) VALUES (@p0, @p1)", Serie, bookId)
        End If
        Return New CLS_SerieBAL().GetSeriesBySerie(Serie)
    End Function

    Private Shared Function Member(ByVal form As Object, ByVal name As String) As Object
        Dim t As Type = form.GetType()
        Return If(CObj(t.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)?.GetValue(form)),
                  t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form))
    End Function

    ''' <summary>Answers every modal box that opens while Action runs, keeping their texts.</summary>
    Private Shared Function Answering(ByVal Action As Action, Optional ByVal Result As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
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
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "T100", .TotalImporte = 1160, .ExtraNumerico3 = 1160, .TasaIva = 16, .FechaFactura = Now}
        Dim original As Integer = New CLS_OperacionBAL().Save(serie, op)
        Using frm As New xFEC500215 With {.OperationInfo = op}
            frm.Show()
            Application.DoEvents()
            CType(Member(frm, "BarButtonItem1"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        Dim parts = New CLS_OperacionBAL().ConnectionString
        Dim rows As New List(Of String)
        Using cn As New NpgsqlConnection(parts), cmd As New NpgsqlCommand("SELECT Id, NumeroControl, Subtotal, TotalIva FROM FACTURAK_OPERACIONES WHERE BookId = @b AND FolioSerie = 'CIT' ORDER BY NumeroControl", cn)
            cmd.Parameters.AddWithValue("b", serie.BookId)
            cn.Open()
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Assert.AreNotEqual(original, rd.GetInt32(0))
                    rows.Add(String.Format("{0} {1:0.00} {2:0.00}", rd.GetString(1), rd.GetDecimal(2), rd.GetDecimal(3)))
                End While
            End Using
        End Using
        CollectionAssert.AreEqual({"T100 500.00 80.00", "U100 500.00 80.00"}, rows)
    End Sub

    ''' <summary>
    ''' Forms.xFEC500610: the pending amounts of two clients of a branch become one invoice each,
    ''' with the IVA of their rate.
    ''' </summary>
    <Test>
    Public Sub BulkInvoicingCreatesOneOperationPerCheckedClient()
        Dim serie = NewSerie("CIM", "ci_ops_enc", Nothing, 2)
        Dim ids As New List(Of Integer)
        For Each c In {New With {.Rfc = "AAA010101AAA", .Neto = 1000D}, New With {.Rfc = "BBB010101BBB", .Neto = 2000D}}
            Dim id As Integer = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial) VALUES (@p0, @p0) RETURNING Id", c.Rfc))
            Execute("INSERT INTO TB_EBOOK_NOMINA (ClienteId, EmisorId, SucursalId, RFC, RazonSocialA, Neto, Tasa) VALUES (@p0, @p0, 'CI', @p1, @p1, @p2, 16)", id, c.Rfc, c.Neto)
            ids.Add(id)
        Next
        Dim messages As List(Of String)
        Using frm As New Forms.xFEC500610()
            Answering(Sub()
                          frm.Show()
                          Application.DoEvents()
                      End Sub)
            CType(Member(frm, "BarEditItem1"), DevExpress.XtraBars.BarEditItem).EditValue = "CI"
            CType(Member(frm, "BarEditItem2"), DevExpress.XtraBars.BarEditItem).EditValue = Today
            messages = Answering(Sub() CType(Member(frm, "BarButtonItem1"), DevExpress.XtraBars.BarItem).PerformClick())
            Assert.IsNotNull(Member(frm, "GridSelectedRows"), String.Join("|", messages))
            messages = Answering(Sub()
                                     CType(Member(frm, "GridSelectedRows"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectAll()
                                     CType(Member(frm, "BarButtonItem3"), DevExpress.XtraBars.BarItem).PerformClick()
                                 End Sub)
        End Using
        StringAssert.Contains("Se generaron 2 operaciones", String.Join("|", messages))
        For i As Integer = 0 To 1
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
        Execute("INSERT INTO EBOOK_DATABASECONNECTIONS (ProgramName, ProgramSectionName, Server, DatabaseName, UserName, Password) VALUES ('If Kascuentas', 'If Kascuentas', @p0, @p1, @p2, @p3)", csb.Host, csb.Database, csb.Username, csb.Password)
        Dim clienteId As Integer = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Calle) VALUES ('CIA010101AAA', 'Cliente Interfaz', 'Reforma') RETURNING Id"))
        Dim serie = NewSerie("CIA", "ci_ops_enc", Nothing)
        Dim op As New CLS_OperacionInfo With {.NumeroControl = "CIA-510", .Receptor = New CLS_ClienteInfo With {.Id = clienteId, .Rfc = "CIA010101AAA"}, .FechaFactura = Now}
        Dim id As Integer = New CLS_OperacionBAL().Save(serie, op)
        Using frm As New xFEC500510()
            frm.Show()
            Application.DoEvents()
            CType(Member(frm, "txtBuscaRFC"), Control).Text = "CIA-510"
            CType(Member(frm, "btnEditarMaster"), Button).PerformClick()
            Assert.AreEqual("CIA010101AAA", CType(Member(frm, "txtNumeroIntMTO"), Control).Text)
            Assert.AreEqual("Reforma", CType(Member(frm, "txtCambiaCalleKey"), Control).Text)
            CType(Member(frm, "cboTerminoOperacion"), Control).Text = "03 - Transferencia electrónica de fondos"
            CType(Member(frm, "cboTiempoEntrega"), Control).Text = "PPD - Pago en parcialidades o diferido"
            CType(Member(frm, "txtImporteMTO"), Control).Text = "Contado"
            CType(Member(frm, "txtImporteOPC"), Control).Text = "1234"
            CType(Member(frm, "txtMargenFactOPC"), Control).Text = "pagos@cliente.mx"
            CType(Member(frm, "tblbtnProcessText"), DevExpress.XtraBars.BarItem).PerformClick()
        End Using
        Assert.AreEqual("03 - Transferencia electrónica de fondos|Contado|PPD - Pago en parcialidades o diferido|1234",
                        Execute("SELECT FormaPago || '|' || CondicionesPago || '|' || MetodoPago || '|' || NumCtaPago FROM FACTURAK_OPERACIONES WHERE Id = @p0", id))
        Assert.AreEqual("pagos@cliente.mx", Execute("SELECT Email FROM FACTURAK_CLIENTES WHERE Id = @p0", clienteId))
    End Sub

End Class
