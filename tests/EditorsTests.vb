' Tests for the invoice editors opened from the pending-operations screen, run against the
' database through the business layer and the live forms. Each test makes its own uniquely named
' series and builds an operation as a book document: header and detail rows, then Save, which
' yields the operation id. The first test drives the screen and answers its modal windows from a
' timer. It then reads the operation back through CLS_OperacionBAL and checks the stamped XML. The
' second test changes the same operation both ways: once through the business layer, once through
' the document's own column names.
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The invoice editors that xFEC500210 opens on a pending operation (issue 13): the operation's
''' document of its operation book, edited and saved under the editor's own column names.
''' </summary>
<TestFixture>
Public Class EditorsTests

    ''' <summary>
    ''' Created once for the fixture so both tests can stamp, and kept so the one-time teardown can
    ''' delete it again.
    ''' </summary>
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub Connect()
        cert = OperTests.SaveCertificate()
    End Sub

    <OneTimeTearDown>
    Public Sub Disconnect()
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

    ''' <summary>
    ''' CFDI 3.3: xFEC500210 → Imprimir opens xFEC500211_33 on the selected operation; its payment form
    ''' and a line's quantity are changed and saved: the operation stores them, the list shows the new
    ''' subtotal and "Generar Comprobantes" stamps it with the new line.
    ''' </summary>
    <Test>
    Public Sub EditorOfVersion33SavesTheOperationWhichIsListedAndStamped()
        ' Series name is "E" plus the first 7 hex digits of a new GUID, upper-cased, e.g.
        ' "E3FA09C1". This keeps it unique per run, so the later Single lookups in the grid find
        ' exactly one row.
        Dim serie = "E" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = serie, .OperationType = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .LastFolio = 100}, True)
        Dim info = New CLS_SerieBAL().GetSeriesBySerie(serie)
        ' RETURNING Id makes the insert yield the new client's key, which becomes the header's
        ' receptor.
        Dim cliente = CInt(OperTests.Execute("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial, Municipio, Estado, CodigoPostal) VALUES ('EDI010101AAA', 'Cliente Edición', 'Centro', 'Tabasco', '86000') RETURNING Id"))
        Dim doc As New CLS_Book_Document(New CLS_Book().GetBook(info.BookId))
        doc.dtEnc.Rows.Add(OperTests.Fill(doc.dtEnc.NewRow(), "FolioSerie:" & serie, "ReceptorId:" & cliente, "UsoCFDI:G03", "FormaPago:01", "MetodoPago:PUE", "Moneda:MXN"))
        ' The line carries 2 × 50 = 100 with 16% tax of 16; the editor later changes the quantity
        ' to 3.
        doc.dtDet.Rows.Add(OperTests.Fill(doc.dtDet.NewRow(), "ClaveProdServ:84111506", "ClaveUnidad:E48", "Descripcion:Servicio", "Cantidad:2", "ValorUnitario:50", "Importe:100", "IvaPorciento:16", "IvaImporte:16"))
        doc.Save()
        ' The id the document received on Save is the operation id that GetOperacion reads back at
        ' the end.
        Dim id = doc.HDRId

        Dim texts As New List(Of String)
        Dim editado As Boolean = False
        ' The configured version is 4 while the editor is opened and saved, and 5 before stamping.
        ' The Finally block puts 5 back even when an assertion fails.
        OperTests.Execute("UPDATE FACTURAK_GENERALCONFIG SET CFDVersion = 4")
        Try
            Using frm As New xFEC500210(), t As New Timer With {.Interval = 100}
                ' A WinForms timer ticks on the UI thread and keeps ticking while a modal loop
                ' runs. This lets the handler answer message boxes and drive the editor that would
                ' otherwise block PerformClick.
                AddHandler t.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form)().ToList()
                                           Dim editor = TryCast(box, xFEC500211_33)
                                           If editor Is Nothing AndAlso box.Modal Then
                                               ' Message boxes keep their text in a private
                                               ' msgbox_text field. The null-conditional gives
                                               ' Nothing for modal forms without it.
                                               texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)))
                                               box.DialogResult = DialogResult.OK
                                           ElseIf editor IsNot Nothing AndAlso Not editado AndAlso CType(OperTests.Member(editor, "GridControlDet"), DevExpress.XtraGrid.GridControl).DataSource IsNot Nothing Then
                                               editado = True
                                               CType(OperTests.Member(editor, "txtForma"), DevExpress.XtraEditors.TextEdit).Text = "03"
                                               CType(CType(OperTests.Member(editor, "GridControlDet"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows(0)("Cantidad") = 3
                                               ' The save click is posted through BeginInvoke, so
                                               ' it runs on the editor's message loop after this
                                               ' tick handler has returned.
                                               editor.BeginInvoke(New Action(AddressOf CType(OperTests.Member(editor, "ToolStripMButtonSave"), DevExpress.XtraBars.BarItem).PerformClick))
                                           End If
                                       Next
                                   End Sub
                t.Start()
                frm.Show()
                Application.DoEvents()
                Dim view = CType(OperTests.Member(frm, "GridViewOperations"), DevExpress.XtraGrid.Views.Grid.GridView)
                ' Single throws unless exactly one listed row has this series, which the unique
                ' name guarantees.
                Dim handle = Enumerable.Range(0, view.DataRowCount).Single(Function(h) Convert.ToString(view.GetDataRow(h)("Serie")) = serie)
                CType(OperTests.Member(frm, "fqn"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectRow(handle, True)
                CType(OperTests.Member(frm, "btnImprimir"), DevExpress.XtraBars.BarItem).PerformClick()
                ' The assertions from here on expect the edit and save to be done by the time the
                ' Imprimir click returns. The collected message texts are the failure message.
                Assert.IsTrue(editado, String.Join("|", texts))
                ' The row is looked up again rather than reusing the earlier handle, because the
                ' list may have been reloaded after the save.
                Dim fila = view.GetDataRow(Enumerable.Range(0, view.DataRowCount).Single(Function(h) Convert.ToString(view.GetDataRow(h)("Serie")) = serie))
                ' Quantity 3 at a unit value of 50 gives 3 × 50 = 150, and both Subtotal and Total
                ' are expected to read 150.
                Assert.AreEqual("150 150", String.Format("{0:0} {1:0}", fila("Subtotal"), fila("Total")))

                OperTests.Execute("UPDATE FACTURAK_GENERALCONFIG SET CFDVersion = 5")
                CType(OperTests.Member(frm, "fqn"), LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection).SelectRow(Enumerable.Range(0, view.DataRowCount).Single(Function(h) Convert.ToString(view.GetDataRow(h)("Serie")) = serie), True)
                CType(OperTests.Member(frm, "fqk"), DevExpress.XtraBars.BarItem).PerformClick()
            End Using
        Finally
            OperTests.Execute("UPDATE FACTURAK_GENERALCONFIG SET CFDVersion = 5")
        End Try
        ' The first message answered must be the editor's save confirmation.
        Assert.AreEqual("Los cambios se guardaron exitosamente.", texts.FirstOrDefault())
        Dim op = New CLS_OperacionBAL().GetOperacion(info, id)
        ' Expects payment form "03" and the single line "Servicio 3 150", i.e. the quantity and
        ' the recomputed amount were stored.
        Assert.AreEqual("03 Servicio 3 150", op.FormaPago & " " & String.Join("|", op.Detalle.Select(Function(d) String.Format("{0} {1:0} {2:0}", d.Descripcion, d.Cantidad, d.Importe))), String.Join("|", texts))
        Assert.IsTrue(op.IsGenerated, String.Join("|", texts))
        ' Matching only the prefix Cantidad="3 accepts any decimal formatting of 3 in the stamped
        ' XML.
        StringAssert.Contains("Cantidad=""3", CStr(OperTests.Execute("SELECT CFDXML FROM FACTURAK_COMPROBANTES WHERE FolioSeries = @p0", serie)))
    End Sub

    ''' <summary>
    ''' The editors' other names of an operation's data follow it: a payment form saved through the
    ''' business layer shows in the document's "forma"; a total and a unit price saved under the editor's
    ''' names ("Total", "Precio") change the operation's TotalImporte and the line's ValorUnitario.
    ''' </summary>
    <Test>
    Public Sub EditorColumnsFollowTheOperationBothWays()
        Dim serie = "E" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = serie, .OperationType = 1, .Rfc = "AAA010101AAA", .NextFolio = 1, .LastFolio = 100}, True)
        Dim info = New CLS_SerieBAL().GetSeriesBySerie(serie)
        Dim libro = New CLS_Book().GetBook(info.BookId)
        Dim doc As New CLS_Book_Document(libro)
        doc.dtEnc.Rows.Add(OperTests.Fill(doc.dtEnc.NewRow(), "FolioSerie:" & serie, "FormaPago:01", "MetodoPago:PUE"))
        doc.dtDet.Rows.Add(OperTests.Fill(doc.dtDet.NewRow(), "Descripcion:Servicio", "Cantidad:1", "ValorUnitario:50", "Importe:50"))
        doc.Save()
        Dim bal As New CLS_OperacionBAL()
        Dim op = bal.GetOperacion(info, doc.HDRId)
        op.FormaPago = "04"
        bal.Save(info, op)
        Dim edicion As New CLS_Book_Document(libro)
        edicion.SetNumDocto(doc.HDRId)
        Assert.AreEqual("04 PUE 50", String.Format("{0} {1} {2:0}", edicion.dtEnc.Rows(0)("forma"), edicion.dtEnc.Rows(0)("pago"), edicion.dtDet.Rows(0)("Precio")))
        edicion.dtEnc.Rows(0)("Total") = 58
        edicion.dtDet.Rows(0)("Precio") = 60
        edicion.Save()
        op = bal.GetOperacion(info, doc.HDRId)
        Assert.AreEqual("58 60", String.Format("{0:0} {1:0}", op.TotalImporte, op.Detalle.Single().ValorUnitario))
    End Sub

End Class
