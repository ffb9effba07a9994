Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

''' <summary>
''' The multi-payment complement screen xFEC1130012, opened as the issued-invoice list opens it: with
''' the first payment of two stamped PPD invoices (PaymentTests' setup).
''' </summary>
<TestFixture>
Public Class Pag4Tests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' xFEC1130012, Revisar y generar: the receipt is stamped with both invoices as related documents,
    ''' and the payment is saved and linked to it.
    ''' </summary>
    <Test>
    Public Sub MultiPaymentReceiptIsStampedAndSaved()
        ReceiptIsStampedAndSaved(Function(pago, invoices) New xFEC1130012 With {.PagoInfoExtra = New List(Of String) From {"|#|#|#|#|#|#|"}, .InitialPag = pago, .OperacionList = invoices, .Auto_OperacionList = invoices},
                                 "ReviewAndGenerateButtonItem")
    End Sub

    ''' <summary>
    ''' xFEC1130012 with a first payment of part of the balances: on opening it generates the next
    ''' payment for what is left (through the payment dialog); the receipt carries both payments, the
    ''' second one the second instalment that settles each invoice.
    ''' </summary>
    <Test>
    Public Sub RemainingBalanceGetsTheNextPayment()
        Dim xml = ReceiptIsStampedAndSaved(Function(pago, invoices) New xFEC1130012 With {.PagoInfoExtra = New List(Of String) From {"|#|#|#|#|#|#|"}, .InitialPag = pago, .OperacionList = invoices, .Auto_OperacionList = invoices},
                                           "ReviewAndGenerateButtonItem", 50D)
        Dim pagos = xml.Descendants().Where(Function(e) e.Name.LocalName = "Pago").ToList()
        Assert.AreEqual(2, pagos.Count)
        Assert.IsTrue(pagos(1).Elements().All(Function(d) CStr(d.Attribute("NumParcialidad")) = "2" AndAlso CDec(d.Attribute("ImpSaldoInsoluto")) = 0), pagos(1).ToString())
    End Sub

    ''' <summary>
    ''' xFEC1130012 refuses the receipt while a related document of a series this eBook doesn't hold
    ''' keeps a balance, and saves nothing.
    ''' </summary>
    <Test>
    Public Sub DocumentWithBalanceFromAnotherEbookIsRefused()
        Program.CargaConfiguracion()
        Dim pago As New CLS_Pago With {.MonedaP = "MXN", .Monto = "50"}
        pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = Guid.NewGuid().ToString(), .Serie = "X" & Guid.NewGuid().ToString("N").Substring(0, 8), .ImpSaldoAnt = "100", .ImpPagado = "50", .ImpSaldoInsoluto = "50"})
        Dim operaciones As New List(Of CLS_OperacionInfo) From {New CLS_OperacionInfo With {.Serie = New CLS_SerieInfo With {.Rfc = "AAA010101AAA"}, .Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"}}}
        Dim texts As New List(Of String)
        Using frm As New xFEC1130012 With {.PagoInfoExtra = New List(Of String) From {""}, .InitialPag = pago, .OperacionList = operaciones, .Auto_OperacionList = operaciones}, boxes = Answer(texts)
            frm.Show()
            Application.DoEvents()
            CType(frm.GetType().GetProperty("ReviewAndGenerateButtonItem", Flags).GetValue(frm), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        Assert.IsTrue(texts.Any(Function(t) t.Contains("no se han generado en este ebook")), String.Join(" | ", texts))
        Assert.AreEqual(0, pago.Id)
    End Sub

    ''' <summary>
    ''' xFEC1130011, the complement of imported PPD invoices: generating it stamps the receipt of its
    ''' payment and saves the payment linked to it.
    ''' </summary>
    <Test>
    Public Sub ImportedInvoicesComplementIsStampedAndSaved()
        ReceiptIsStampedAndSaved(Function(pago, invoices) New xFEC1130011 With {.PagoInfoExtra = New List(Of String) From {","}, .InitialPag = pago, .OperacionList = invoices, .Auto_OperacionList = invoices},
                                 "ImportarFacturasPPDButton")
    End Sub

    ''' <summary>
    ''' xFEC1130011 with a first payment of part of the balances: on opening it offers the payment of
    ''' what is left; accepted, the receipt carries both payments, the second one settling each invoice.
    ''' </summary>
    <Test>
    Public Sub ImportedInvoicesRemainingBalanceGetsTheNextPayment()
        Dim xml = ReceiptIsStampedAndSaved(Function(pago, invoices) New xFEC1130011 With {.PagoInfoExtra = New List(Of String) From {","}, .InitialPag = pago, .OperacionList = invoices, .Auto_OperacionList = invoices},
                                           "ImportarFacturasPPDButton", 50D, 2)
        Dim pagos = xml.Descendants().Where(Function(e) e.Name.LocalName = "Pago").ToList()
        Assert.AreEqual(2, pagos.Count)
        Assert.IsTrue(pagos(1).Elements().All(Function(d) CStr(d.Attribute("NumParcialidad")) = "2" AndAlso CDec(d.Attribute("ImpSaldoInsoluto")) = 0), pagos(1).ToString())
    End Sub

    ''' <summary>
    ''' Opens the screen with the first payment of two stamped PPD invoices (as the issued-invoice list
    ''' opens it), clicks the button and checks the payment's stamped receipt.
    ''' </summary>
    Private Shared Function ReceiptIsStampedAndSaved(ByVal screen As Func(Of CLS_Pago, List(Of CLS_OperacionInfo), Form), ByVal button As String, Optional ByVal pagado As Decimal = 116D, Optional ByVal mensajes As Integer = 1) As XDocument
        Dim setup As New PaymentTests()
        Dim invoices = CType(GetType(PaymentTests).GetMethod("PaymentSetup", Flags).Invoke(setup, Nothing), List(Of CLS_OperacionInfo))
        Try
            Dim pago As New CLS_Pago With {.FechaPago = Now.ToString("yyyy-MM-ddTHH:mm:ss"), .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = CStr(2 * pagado), .RFC = "XAXX010101000"}
            For Each o In invoices
                pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = o.UUID, .Serie = o.FolioSerie, .Folio = o.FolioNumber.ToString(), .MonedaDR = "MXN",
                                                                   .MetodoDePagoDR = "PPD", .NumParcialidad = "1", .ImpSaldoAnt = "116", .ImpPagado = CStr(pagado), .ImpSaldoInsoluto = CStr(116D - pagado)})
            Next
            ' each invoice's receivable, as its CxC póliza posts it
            For Each o In invoices
                Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                      cmd As New NpgsqlCommand("INSERT INTO EBOOK_POLIZAS_MOVIMIENTOS (Poliza, Concepto, CveCta, Serie, Folio, Cargo, Abono) VALUES (@p, 'Factura', '105-001', @s, @f, 116, 0)", cn)
                    cmd.Parameters.AddWithValue("p", o.cxcFolioPoliza)
                    cmd.Parameters.AddWithValue("s", o.FolioSerie)
                    cmd.Parameters.AddWithValue("f", CStr(o.FolioNumber))
                    cn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            Next
            Dim texts As New List(Of String)
            Using frm = screen(pago, invoices), boxes = Answer(texts)
                frm.Show()
                Application.DoEvents()
                CType(frm.GetType().GetProperty(button, Flags).GetValue(frm), DevExpress.XtraBars.BarButtonItem).PerformClick()
            End Using
            Assert.Greater(pago.Id, 0, String.Join(" | ", texts))
            Assert.AreEqual(mensajes, texts.Count, String.Join(" | ", texts)) ' the closing message (and the screen's questions), no error on the way
            Dim receipt As CLS_ComprobanteInfo
            Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
                  cmd As New NpgsqlCommand("SELECT ComprobanteId, ComprobanteBookId FROM FACTURAK_PAGOS WHERE Id = @p", cn)
                cmd.Parameters.AddWithValue("p", pago.Id)
                cn.Open()
                Using r = cmd.ExecuteReader()
                    r.Read()
                    receipt = New CLS_ComprobanteBAL().GetComprobante(New CLS_ComprobanteInfo With {.Id = r.GetInt32(0), .ComprobanteBookId = r.GetInt32(1)})
                End Using
            End Using
            Dim xml = XDocument.Parse(receipt.CFDXML)
            Assert.IsTrue(xml.Descendants().Any(Function(e) e.Name.LocalName = "TimbreFiscalDigital"))
            CollectionAssert.AreEquivalent(invoices.Select(Function(o) o.UUID).Distinct(),
                                           xml.Descendants().Where(Function(e) e.Name.LocalName = "DoctoRelacionado").Select(Function(e) CStr(e.Attribute("IdDocumento"))).Distinct())
            Return xml
        Finally
            ' the ledger reads balances by folio alone: this test's entries go, so other tests' folio 1 keeps its balance
            Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand("DELETE FROM EBOOK_POLIZAS_MOVIMIENTOS WHERE Serie = ANY(@p)", cn)
                cmd.Parameters.AddWithValue("p", invoices.Select(Function(o) o.FolioSerie).ToArray())
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            GetType(PaymentTests).GetMethod("PaymentTeardown", Flags).Invoke(setup, Nothing)
        End Try
    End Function

    ''' <summary>Answers Yes to each message box, keeping its text; the payment dialog pays each document its balance.</summary>
    Private Shared Function Answer(ByVal texts As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim answered As New List(Of Form)
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                                   answered.Add(box)
                                   If TypeOf box Is LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm Then
                                       GetType(PaymentTests).GetMethod("PayAll", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {box, 0D, texts})
                                       Continue For
                                   End If
                                   texts.Add(String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                                   box.DialogResult = DialogResult.Yes
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

End Class
