' Tests the prepayment flow: it inserts an operation row directly, saves a 40 payment against it
' through the payment-reception business layer, and then opens the prepayments form to check that
' the operation is listed with its balance. It then reads the payments back by book and operation,
' deletes them, and checks that the operation has left the list of prepayments to issue. The
' configuration is loaded first because the connection string comes from it.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

<TestFixture>
Public Class Pag2Tests

    ''' <summary>
    ''' Prepayments to issue (xFEC1140010): an operation with a payment not yet generated is listed
    ''' with its amount and balance; its payments are read back by book and operation, and deleting
    ''' them takes it off the list.
    ''' </summary>
    <Test>
    Public Sub PrepaymentIsListedReadAndDeleted()
        Program.CargaConfiguracion()
        Dim op As Integer
        ' A bare operation of book 9 with a total of 100; its new Id is what the prepayments list
        ' shows as Folio.
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
              cmd As New NpgsqlCommand("INSERT INTO FACTURAK_OPERACIONES (BookId, FolioSerie, GranTotal, Moneda, ReceptorRazonSocial) VALUES (9, 'PRE', 100, 'MXN', 'Cliente prepago') RETURNING Id", cn)
            cn.Open()
            op = CInt(cmd.ExecuteScalar())
        End Using
        Dim bal As New CLS_RecepcionPagosBAL()
        ' The amounts are strings; Monto 40 against GranTotal 100 leaves a balance of 60.
        Dim pago As New CLS_Pago With {.FechaPago = "2026-12-01T10:00:00", .FormaDePagoP = "03", .MonedaP = "MXN", .Monto = "40", .OperacionId = op}
        pago.Documentos.Add(New CLS_DoctoRelacionado With {.IdDocumento = Guid.NewGuid().ToString(), .ImpPagado = "40"})
        bal.Save(New List(Of CLS_Pago) From {pago})

        Using frm As New xFEC1140010()
            frm.Show()
            Application.DoEvents()
            Dim grid = frm.GetType().GetProperty("GridControl1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm)
            Dim row = CType(CType(grid, DevExpress.XtraGrid.GridControl).DataSource, DataTable).Select("Folio = " & op).Single()
            ' Balance 100 − 40 = 60.
            Assert.AreEqual(60D, CDec(row("SaldoPrePago")))
            Assert.AreEqual("Cliente prepago", row("cxcNombreCliente"))
        End Using

        Dim pagos = bal.GetComplementoByPrepago(9, op)
        Assert.AreEqual(1, pagos.Count)
        Assert.AreEqual(1, pagos(0).Documentos.Count)
        ' The same operation under book 8 yields nothing, so the lookup filters by book as well.
        Assert.AreEqual(0, bal.GetComplementoByPrepago(8, op).Count)
        Assert.AreEqual(1, bal.DeletePagosPagoPrepago(9, op))
        ' After deletion, the operation no longer appears among the prepayments to issue.
        Assert.AreEqual(0, bal.GetPrepagosXEmitir().Select("Folio = " & op).Length)
    End Sub

End Class
