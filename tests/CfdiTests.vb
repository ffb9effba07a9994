' Runs the comprobante and payment business classes against a connection string built from PG
' environment variables with local defaults. The last test loads the program configuration
' instead, because the screen opens its own data access. A fixed stamped XML is saved with its
' summary values missing and must read back complete. A payment with one related document is
' saved, found again by invoice UUID and linked to a receipt. A fixed-width sales file becomes an
' operation of a new series.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' The CFDI model against the test database (tests/run.sh creates it; PGHOST, PGUSER, PGPASSWORD
''' and PGDATABASE override the connection used here).
''' </summary>
<TestFixture>
Public Class CfdiTests

    ''' <summary>
    ''' An empty variable counts as unset, so the fallback value is used.
    ''' </summary>
    Private Shared Function Env(ByVal name As String, ByVal fallback As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    ''' <summary>
    ''' Built once when the class is first used, so changes to the environment after that point have
    ''' no effect.
    ''' </summary>
    Private Shared ReadOnly Connection As String = SqlHelper.BuildSQLConnectionString(Env("PGHOST", "127.0.0.1"), Env("PGUSER", "efacturas"),
                                                                                      Env("PGPASSWORD", "efacturas"), Env("PGDATABASE", "efacturas_test"))

    ''' <summary>
    ''' Carries only what the read-back checks: folio 17, total 116.00, taxes 16.00, a lower-case
    ''' UUID, and a stamp time that differs from Fecha.
    ''' </summary>
    Private Const StampedXml As String =
        "<?xml version=""1.0"" encoding=""utf-8""?>" &
        "<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/4"" xmlns:tfd=""http://www.sat.gob.mx/TimbreFiscalDigital"" Version=""4.0"" Serie=""A"" Folio=""17"" Fecha=""2024-03-01T10:20:30"" SubTotal=""100.00"" Total=""116.00"" Moneda=""MXN"">" &
        "<cfdi:Emisor Rfc=""EKU9003173C9"" Nombre=""EMISOR""/><cfdi:Receptor Rfc=""XAXX010101000"" Nombre=""PUBLICO""/>" &
        "<cfdi:Impuestos TotalImpuestosTrasladados=""16.00""/>" &
        "<cfdi:Complemento><tfd:TimbreFiscalDigital UUID=""6f1c1a42-0d5e-4b8c-9a57-3b7f0e1d2c3a"" FechaTimbrado=""2024-03-01T10:21:00"" NoCertificadoSAT=""30001000000500003456""/></cfdi:Complemento>" &
        "</cfdi:Comprobante>"

    ''' <summary>
    ''' The preview and export path: a record that lacks the values of its XML is saved, reads back
    ''' complete, also by UUID, and prints from its XML; the receptor's reply (xFEP120010)
    ''' overwrites the stored one.
    ''' </summary>
    <Test>
    Public Sub ComprobanteSavedWithMissingValuesReadsBackCompleteFromItsXml()
        Dim bal As New CLS_ComprobanteBAL With {.ConnectionString = Connection}
        ' Only the book, the operation and the XML are set, so FaltanValoresEnComprobante reports
        ' values missing.
        Dim info As New CLS_ComprobanteInfo With {.ComprobanteBookId = 3, .OperationId = 5, .CFDXML = StampedXml}
        Assert.IsTrue(bal.FaltanValoresEnComprobante(info))

        bal.Save(info, DateTime.MinValue)

        ' The lookup uses both Id and ComprobanteBookId. The same Id under book 4 gives Nothing,
        ' as checked two lines further on.
        Dim read = bal.GetComprobante(New CLS_ComprobanteInfo With {.Id = info.Id, .ComprobanteBookId = 3})
        Assert.IsFalse(bal.FaltanValoresEnComprobante(read))
        Assert.AreEqual("6f1c1a42-0d5e-4b8c-9a57-3b7f0e1d2c3a", read.UUID)
        Assert.AreEqual("4.0", read.Version)
        Assert.AreEqual(17, read.FolioNumber)
        Assert.AreEqual(116D, read.Total)
        Assert.AreEqual(16D, read.Iva)
        Assert.AreEqual("XAXX010101000", read.ReceptorRfc)
        ' The expected time is 10:21:00 from FechaTimbrado in the stamp, not 10:20:30 from the
        ' comprobante's own Fecha.
        Assert.AreEqual(New DateTime(2024, 3, 1, 10, 21, 0), read.FechaTimbrado)
        Assert.IsNull(bal.GetComprobante(New CLS_ComprobanteInfo With {.Id = info.Id, .ComprobanteBookId = 4}))
        ' The report tables are filled from the comprobante's XML and from the series passed in.
        Dim report = bal.GetReportDataSource(read, New CLS_SerieInfo With {.Serie = "A"})
        Assert.AreEqual("XAXX010101000", report.Tables("Receptor").Rows(0)("Rfc"))
        Assert.AreEqual("A", report.Tables("Serie").Rows(0)("Serie"))

        read.ReceptorResponse = "<respuesta codigo=""""/>"
        read.IsSent = True
        ' Saving the record that was read back updates the existing row: the UUID lookup returns
        ' the original Id together with the new response.
        bal.Save(read, DateTime.MinValue)
        ' The UUID was stored in lower case and is looked up in upper case, so the match ignores
        ' case.
        Dim byUuid = bal.GetComprobanteByUUID("6F1C1A42-0D5E-4B8C-9A57-3B7F0E1D2C3A")
        Assert.AreEqual(info.Id, byUuid.Id)
        Assert.IsTrue(byUuid.IsSent)
        Assert.AreEqual("<respuesta codigo=""""/>", byUuid.ReceptorResponse)
    End Sub

    ''' <summary>
    ''' A payment is stored with its related documents, which later payments of the same invoice
    ''' find by UUID; linking the stamped receipt marks it generated.
    ''' </summary>
    <Test>
    Public Sub PagoSavedWithDocumentsIsFoundByInvoiceUuidAndLinked()
        Dim bal As New CLS_RecepcionPagosBAL With {.ConnectionString = Connection}
        Dim uuid = Guid.NewGuid().ToString()
        Dim pago As New CLS_Pago With {.FechaPago = "2024-03-02T09:00:00", .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = "50.00", .CuentaPago = "1020-001"}
        ' The outstanding balance is the previous balance minus the amount paid: 116.00 - 50.00 =
        ' 66.00.
        pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = uuid, .NumParcialidad = "1", .ImpSaldoAnt = "116.00", .ImpPagado = "50.00", .ImpSaldoInsoluto = "66.00"})

        ' Save returns the id of the stored payment, which the related documents then carry as
        ' OperacionId.
        Dim idp = bal.Save(New List(Of CLS_Pago) From {pago})

        Dim docs = bal.GetDocumentsByUUID(uuid.ToUpper())
        Assert.AreEqual(1, docs.Count)
        Assert.AreEqual(idp, docs(0).OperacionId)
        Assert.AreEqual("66.00", docs(0).ImpSaldoInsoluto)
        Assert.AreEqual("1020-001", bal.CuentaPago(idp))

        ' 41 comes back as ComprobanteId, and the call marks the payment generated.
        bal.UpdatePagoGen(idp, 41, 3, 9)
        Dim read = bal.GetComplementoByNumDoc(idp)
        Assert.IsTrue(read.IsGenerated)
        Assert.AreEqual(41, read.ComprobanteId)
        Assert.AreEqual(1, read.Documentos.Count)
        ' An id that does not exist throws an exception rather than updating nothing in silence.
        Assert.Throws(Of InvalidOperationException)(Sub() bal.UpdatePagoGen(-1, 41, 3, 9))
    End Sub

    ''' <summary>
    ''' The sales breakdown screen (xFEC130110): the amounts of the file up to its second Total line,
    ''' plus the export line (their sum times the factor), become an operation saved in the series'
    ''' book with the series' voucher type.
    ''' </summary>
    <Test>
    Public Sub SalesBreakdownFileBecomesOperationOfTheSeries()
        Program.CargaConfiguracion()
        Dim serie As New CLS_SerieInfo With {.Serie = "T" & Guid.NewGuid().ToString("N").Substring(0, 8), .BookId = 7, .OperationType = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim file = Path.GetTempFileName()
        ' Amounts begin at column 49. The zero line is expected to be dropped, and "Después" comes
        ' after the second total line, so its 9.00 is not read.
        IO.File.WriteAllLines(file, {"Hospedaje".PadRight(49) & "100.00", "Cero".PadRight(49) & "0", "Alimentos".PadRight(49) & "50.50",
                                     "".PadRight(49) & "Total", "".PadRight(49) & "TOTAL", "Después".PadRight(49) & "9.00"})
        Using form As New xFEC130110 With {.Serie = serie.Serie}
            form.Show()
            Control(form, "FileButtonEdit").Text = file
            ' This is the factor applied to the summed amounts to produce the export line.
            Control(form, "AmountSpinEdit").EditValue = 2D
            Control(form, "GenerateSimpleButton").PerformClick()

            Assert.AreEqual(DialogResult.OK, form.DialogResult)
            Dim op = New CLS_OperacionBAL().GetOperacion(serie, form.OperationId)
            Assert.AreEqual(7, op.BookId)
            Assert.AreEqual(1, op.TipoComprobante.Id)
            ' The line with a zero amount is missing from the detail, and the export line is added
            ' last.
            Assert.AreEqual({"Hospedaje", "Alimentos", "OPERACIONES DE EXPORTACIÓN"}, op.Detalle.Select(Function(d) d.Descripcion).ToArray())
            ' The export amount is (100.00 + 50.50) × 2 = 301.
            Assert.AreEqual(301D, op.Detalle(2).Importe)
        End Using
    End Sub

    Private Shared Function Control(ByVal form As Form, ByVal name As String) As Object
        ' Returns Object, so the caller can set Text and EditValue and call PerformClick
        ' late-bound.
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

End Class
