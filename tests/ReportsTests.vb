Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' Reports and queries over the issued CFDI, on invoices stamped through the program (PAC
''' stand-in, test CSD under tests/Data): folio statistics (Forms.xFEP140010), an invoice with its
''' payments (xFER150010).
''' </summary>
<TestFixture>
Public Class ReportsTests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
        Dim bal As New CLS_CertificadoBAL()
        cert = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        bal.Save(cert)
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveCertificate()
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

    ''' <summary>An operation of 100.00 plus 16% VAT, in a series of its own, stamped by the program.</summary>
    Private Shared Function StampedInvoice() As CLS_ComprobanteInfo
        Dim serie As New CLS_SerieInfo With {.Serie = "R" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "CLIENTE " & serie.Serie},
                                              .FormaPago = "99", .MetodoPago = "PPD", .Moneda = "MXN", .UsoCFDI = "G03"}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 2, .ValorUnitario = 50, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        Return bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
    End Function

    ''' <summary>Runs the action answering each message box it opens with Result; returns their texts.</summary>
    Private Shared Function Answering(ByVal Action As Action, Optional ByVal Result As DialogResult = DialogResult.Yes) As List(Of String)
        Dim texts As New List(Of String)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            box.DialogResult = Result
                                        Next
                                    End Sub
            answer.Start()
            Action()
        End Using
        Return texts
    End Function

    Private Shared Function Find(Of T As Class)(ByVal Form As Form, ByVal Name As String) As T
        Return TryCast(Form.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' The folio statistics list the invoices issued up to the cut-off day, with the folio range
    ''' authorised for their series.
    ''' </summary>
    <Test>
    Public Sub FolioStatisticsListTheInvoicesUpToTheCutOffWithTheirRange()
        Dim cn = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        SqlHelper.ExecuteNonQuery("INSERT INTO FACTURAK_SERIES (Serie) VALUES ('EST'); " &
            "INSERT INTO FACTURAK_FOLIOS (SerieId, FirstFolio, LastFolio) SELECT Id, 1, 50 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 3, '1999-05-31 18:00', 'UNO', 10 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 4, '1999-06-01 09:00', 'DOS', 20 FROM FACTURAK_SERIES WHERE Serie = 'EST'", cn)

        Using form As New Forms.xFEP140010 With {.FechaCorte = New DateTime(1999, 5, 31)}
            form.Show()
            Application.DoEvents()
            Dim grid = CType(form.Controls.Find("GridControl1", True)(0), DevExpress.XtraGrid.GridControl)
            Dim rows = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r("Serie").ToString() = "EST").ToList()
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual(3, rows(0)("Folio"))
            Assert.AreEqual("1-50", rows(0)("RangoFolios"))
            Assert.AreEqual(1999, rows(0)("Año"))
        End Using
    End Sub

    ''' <summary>
    ''' An invoice paid in two instalments shows in xFER150010 with both payments and paid minus
    ''' previous balances.
    ''' </summary>
    <Test>
    Public Sub InvoiceIsShownWithItsPayments()
        Dim info = StampedInvoice()
        For Each pago In {({"1", "116", "50"}), ({"2", "66", "66"})}
            SqlHelper.ExecuteNonQuery(String.Format("WITH c AS (INSERT INTO FACTURAK_COMPROBANTES (FolioSeries, FolioNumber, ReceptorRfc, InvoiceDate) VALUES ('P', {0}, 'XAXX010101000', now()) RETURNING Id), " &
                "p AS (INSERT INTO FACTURAK_PAGOS (ComprobanteId) SELECT Id FROM c RETURNING Id) " &
                "INSERT INTO FACTURAK_PAGOS_DOCTOS (OperacionId, UUID, NumParcialidad, ImpSaldoAnt, ImpPagado) SELECT Id, '{1}', '{0}', '{2}', '{3}' FROM p", pago(0), info.UUID, pago(1), pago(2)),
                LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
        Next

        Using form As New xFER150010 With {.UUID = info.UUID}
            form.Show()
            Application.DoEvents()
            Assert.AreEqual(2, CType(Find(Of DevExpress.XtraGrid.GridControl)(form, "GridGrupos").DataSource, DataTable).Rows.Count)
            Assert.AreEqual(info.UUID, Find(Of Control)(form, "txtTraslados").Text)
            Assert.AreEqual("NO", Find(Of Control)(form, "txtUUID").Text)
            Assert.AreEqual(116D - 182D, CDec(Find(Of DevExpress.XtraEditors.TextEdit)(form, "TextEdit5").EditValue))
        End Using
    End Sub

End Class
