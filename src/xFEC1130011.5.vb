' Manages the payments of a payment-complement form. Each payment lives as an entry of dsx and as
' a row of DtComplementos shown through GridView2, and its related documents are rows of
' DtDocRelacionados keyed by PagoID. Auto_OperacionInfo writes a payment into dsx, appends its
' document row through AddDoctoRelacionado and pushes its values into the grid through
' AddImporteAPago. AddRemDoctoRelacionado removes the focused payment and its documents, returns
' the paid amounts to the matching operations, and rolls back later installments of the same
' documents. AutoDescargarXML_RUN hands off to generation only when Auto_OperacionList has
' entries.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Comun.DominiosG
Imports DevExpress.XtraGrid.Columns

Partial Public Class xFEC1130011
    Inherits WinForms.eBookGeneralRibbonForm

    ' Definición de DT para documentos relacionados
    Dim dsx As List(Of CLS_Pago)
    ''' <summary>
    ''' Text that Auto_OperacionInfo stores into PagoInfoExtra at the same index as the payment it
    ''' writes into dsx.
    ''' </summary>
    Private PagoInfoTXT As String

    ' Pago actual a aplicar

    Private tmp_OperacionList As List(Of CLS_OperacionInfo)
    ''' <summary>
    ''' PagoID of the grid row that AddImporteAPago overwrites; it is forced to 1 when InitialPag is
    ''' set, and otherwise keeps whatever value it already held.
    ''' </summary>
    Dim usar_tmp As Integer
    ''' <summary>
    ''' When True, AddImporteAPago proceeds even though no grid row is focused.
    ''' </summary>
    Private functar As Boolean

    ''' <summary>
    ''' Appends one row to DtDocRelacionados linking a document to payment pagid. Column 0 holds the
    ''' PagoID and columns 1 to 10 hold the document fields in a fixed order, which
    ''' AddRemDoctoRelacionado reads back by position (1 id, 7 installment, 8 previous balance, 9
    ''' paid, 10 remaining balance).
    ''' </summary>
    Private Sub AddDoctoRelacionado(ByVal pdr As CLS_DoctoRelacionado, ByVal pagid As String)
        Dim dr As DataRow
        dr = DtDocRelacionados.NewRow
        With pdr
            dr(0) = pagid
            dr(1) = .IdDocumento ' Id o UUID del documento actual 
            dr(2) = .Serie 'Serie del folio del comprobante del documento actual
            dr(3) = .Folio ' del documento actual 
            dr(4) = .MonedaDR ' Moneda del documento actual 
            ' A blank exchange rate is stored as 1, so this column never receives an empty rate.
            dr(5) = If(String.IsNullOrWhiteSpace(.TipoCambioDR), 1, .TipoCambioDR) ' Tipo Cambio del documento actual 
            dr(6) = .MetodoDePagoDR ' Metodo de Pago del documento Actual
            dr(7) = .NumParcialidad ' Numero Parcialidad 
            dr(8) = .ImpSaldoAnt ' Importe de Saldo Anterior
            dr(9) = .ImpPagado ' Importe Pagado del documento actual
            dr(10) = .ImpSaldoInsoluto ' Importe Saldo Insoluto
        End With
        DtDocRelacionados.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Copies the payment fields into every grid row whose PagoID equals usar_tmp; the focused row
    ''' only decides whether the method runs, not which row is written.
    ''' </summary>
    Private Sub AddImporteAPago(pago As CLS_Pago)
        Dim idpago As Integer = GridView2.FocusedRowHandle

        ' With InitialPag present, the target is pinned to PagoID 1 and the focus check is
        ' skipped; otherwise a missing focus (handle below 0) aborts unless functar is set.
        If Not InitialPag Is Nothing Then
            usar_tmp = 1
        Else
            If idpago < 0 And Not functar Then
                ' No se seleccionó renglón
                Exit Sub
            End If
        End If

        For J As Integer = 0 To (GridView2.DataRowCount - 1)
            'Para detectar el pago que se va actualizar
            If GridView2.GetRowCellValue(J, "PagoID") = usar_tmp Then
                GridView2.SetRowCellValue(J, "CuentaPago", pago.CuentaPago)      'Cuenta de pago 
                GridView2.SetRowCellValue(J, "FormaDePagoP", pago.FormaDePagoP)      'Forma de Pago P = Catálogo 
                GridView2.SetRowCellValue(J, "MonedaP", pago.MonedaP)           'Moneda P 
                ' A blank TipoCambioP is shown as 1, matching the default used for document rows.
                GridView2.SetRowCellValue(J, "TipoCambioP", If(String.IsNullOrWhiteSpace(pago.TipoCambioP), 1, pago.TipoCambioP))      'Tipo de cambio P 
                GridView2.SetRowCellValue(J, "Monto", pago.Monto)            'Monto 
                GridView2.SetRowCellValue(J, "NumOperacion", pago.NumOperacion)   'NumOperacion 
                GridView2.SetRowCellValue(J, "RfcEmisorCtaOrd", pago.RfcEmisorCtaOrd) 'RfcEmisorOrd
                GridView2.SetRowCellValue(J, "NomBancoOrdExt", pago.NomBancoOrdExt)  'NomBancoOrd.Ext
                GridView2.SetRowCellValue(J, "CtaOrdenante", pago.CtaOrdenante)    'CtaOrd
                GridView2.SetRowCellValue(J, "RfcEmisorCtaBen", pago.RfcEmisorCtaBen) 'RfcEmisorCtaBen 
                GridView2.SetRowCellValue(J, "CtaBeneficiario", pago.CtaBeneficiario) 'CtaBence 
                GridView2.SetRowCellValue(J, "TipoCadPago", pago.TipoCadPago)     'TipoCadPago
                GridView2.SetRowCellValue(J, "CertPago", pago.CertPago)        'CertPago
                GridView2.SetRowCellValue(J, "CadPago", pago.CadPago)         'CadPago
                GridView2.SetRowCellValue(J, "SelloPago", pago.SelloPago)       'SelloPago
                GridView2.SetRowCellValue(J, "RFC", pago.RFC)       'RFC = Catálogo 
                GridView2.SetRowCellValue(J, "FechaPago", pago.FechaPago)       'FechaPago
            End If
        Next

    End Sub

    ''' <summary>
    ''' Overwrites the payment at index r_ of dsx with the fields of pago, stores PagoInfoTXT at the
    ''' same index of PagoInfoExtra, then appends a related-document row under id d_ and pushes the
    ''' values into the grid row chosen by usar_tmp.
    ''' </summary>
    Private Sub Auto_OperacionInfo(pagoAnt As CLS_Pago, pago As CLS_Pago, r_ As Integer, d_ As Integer)

        dsx(r_).CadPago = pago.CadPago
        dsx(r_).CertPago = pago.CertPago
        dsx(r_).ComprobanteBookId = pago.ComprobanteBookId
        dsx(r_).ComprobanteId = pago.ComprobanteId
        dsx(r_).CtaBeneficiario = pago.CtaBeneficiario
        dsx(r_).CtaOrdenante = pago.CtaOrdenante
        dsx(r_).CuentaPago = pago.CuentaPago
        dsx(r_).FechaPago = pago.FechaPago
        dsx(r_).FormaDePagoP = pago.FormaDePagoP
        dsx(r_).GranTotalPago = pago.GranTotalPago
        dsx(r_).Id = pago.Id
        dsx(r_).Impuestos = pago.Impuestos
        dsx(r_).IsGenerated = pago.IsGenerated
        dsx(r_).MonedaP = pago.MonedaP
        dsx(r_).Monto = CDbl(pago.Monto)
        dsx(r_).NomBancoOrdExt = pago.NomBancoOrdExt
        dsx(r_).NumOperacion = pago.NumOperacion
        dsx(r_).OperacionId = pago.OperacionId
        dsx(r_).RFC = pago.RFC
        dsx(r_).RfcEmisorCtaBen = pago.RfcEmisorCtaBen
        dsx(r_).RfcEmisorCtaOrd = pago.RfcEmisorCtaOrd
        dsx(r_).SelloPago = pago.SelloPago
        dsx(r_).TipoCadPago = pago.TipoCadPago
        dsx(r_).TipoCambioP = pago.TipoCambioP
        dsx(r_).TotalPropina = pago.TotalPropina
        dsx(r_).Documentos.Clear()
        dsx(r_).Documentos = pago.Documentos
        ' PagoInfoExtra is indexed in step with dsx, so r_ must be a valid index in both.
        PagoInfoExtra(r_) = PagoInfoTXT

        AddDoctoRelacionado(pago, d_)

        AddImporteAPago(pago)
    End Sub

    ''' <summary>
    ''' Removes the focused payment after confirmation and then undoes its effect: the paid amounts
    ''' go back to the matching operations, and later payments of the same documents get their
    ''' installment number and balances rolled back.
    ''' </summary>
    Private Sub AddRemDoctoRelacionado(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim I As Integer
        Dim row As DataRow
        Dim index__ As Integer
        Dim doc As CLS_DoctoRelacionado
        Dim J As Integer
        Dim rowq As DataRow
        Dim ii As Integer
        Dim kk As Integer
        Dim arg1 As Object
        Dim reset_ As Boolean

        If GridView2.RowCount <= 0 Then
            ' no hay registros
            Exit Sub
        End If

        kk = 0
        arg1 = 0

        Dim msg As String = String.Empty
        Dim mod_ As Boolean = False

        'Obtener renglón actual seleccionado
        Dim idr As Integer
        Dim dt_ As New List(Of DataRow)
        Dim lst_doc As New List(Of CLS_DoctoRelacionado)

        idr = GridView2.FocusedRowHandle
        ' A negative handle means no data row is focused; nothing is removed and the refresh is
        ' skipped too.
        If idr >= 0 Then
            ' Obtener ID del pago
            kk = GridView2.GetRowCellValue(idr, "PagoID").ToString()
            ' Confirmar que realmente el pago se va a quitar 
            msg = String.Format(ai.ez(-1451370935), GridView2.GetRowCellValue(idr, "NumeroDePago").ToString())
            If DialogResult.OK = MessageBox.Show(msg, ai.ez(-1451371489), MessageBoxButtons.OKCancel, MessageBoxIcon.Question) Then
                For I = 0 To (GridView2.DataRowCount - 1)
                    If GridView2.GetRowCellValue(I, "PagoID") = kk Then
                        ' Quitar el pago seleccionado actual 
                        DtComplementos.Rows.RemoveAt(I)
                        index__ = DtDocRelacionados.Rows.Count - 1
                        If dsx.Count > I Then dsx.RemoveAt(I)
                        ' Borrar los documentos de los pagos. 
                        ' Ahora hay que borrar los documentos que tenían relación con el pago correcto. 
                        For Each row In DtDocRelacionados.Rows
                            If row("PagoID") = kk Then
                                ' documento a borrar. 
                                dt_.Add(row)
                                ' This snapshot keeps the paid amount and balances that are needed
                                ' after the row itself is gone.
                                doc = New CLS_DoctoRelacionado
                                doc.IdDocumento = row(1)
                                doc.NumParcialidad = row(7)
                                doc.ImpSaldoAnt = row(8)
                                doc.ImpPagado = row(9)
                                doc.ImpSaldoInsoluto = row(10)
                                lst_doc.Add(doc)
                            End If
                        Next

                        For J = 0 To (dt_.Count - 1)
                            DtDocRelacionados.Rows.Remove(dt_(J))
                        Next

                        mod_ = True
                        arg1 = I
                    End If
                Next
            End If

            reset_ = False

            If arg1 > 0 Then
                arg1 -= 1
            End If

            Dim m_UDS_ = New List(Of CLS_OperacionInfo)
            If mod_ Then
                ' Both branches restore the amounts, but only this one rewrites later payments,
                ' since it needs dsx entries to mirror the changes into.
                If Not dsx Is Nothing AndAlso dsx.Count > 0 Then
                    Dim idx_ As Integer = 0
                    For Each doc In lst_doc
                        ' Operations found in tmp_OperacionList get the removed payment back and
                        ' return to Auto_OperacionList. When Moneda is MXN the amount is
                        ' converted: ImpPagado 100 with Paridad 17.5 adds 1750, while any other
                        ' currency adds 100 unchanged.
                        For Each op As CLS_OperacionInfo In tmp_OperacionList
                            If (op.UUID = doc.IdDocumento) Then
                                op.TotalImporte += If(op.Moneda = "MXN", doc.ImpPagado * Convert.ToDouble(op.Paridad), doc.ImpPagado)
                                Auto_OperacionList.Add(op)
                                m_UDS_.Add(op)
                                reset_ = True
                            End If
                        Next

                        ' The amount goes to Auto_OperacionList entries only when nothing in
                        ' tmp_OperacionList matched; reset_ stays True once any document has
                        ' matched.
                        If reset_ = False Then
                            For Each op As CLS_OperacionInfo In Auto_OperacionList
                                If (op.UUID = doc.IdDocumento) Then
                                    op.TotalImporte += If(op.Moneda = "MXN", doc.ImpPagado * Convert.ToDouble(op.Paridad), doc.ImpPagado)
                                End If
                            Next
                        End If

                        idx_ = 0

                        ' idx_ counts PagoID groups as rows go by. It starts at 0 on the first
                        ' row's PagoID and rises by one each time PagoID changes, which gives the
                        ' dsx index of the row's payment provided rows are grouped by payment in
                        ' dsx order.
                        Dim idp_ As Integer = 0
                        For Each rowq In DtDocRelacionados.Rows
                            If idp_ > 0 Then
                                If idp_ <> CInt(rowq("PagoID")) Then
                                    idx_ += 1
                                    idp_ = rowq("PagoID")
                                End If
                            End If
                            If idp_ = 0 Then
                                idp_ = rowq("PagoID")
                            End If
                            ' Only payments after the removed one are adjusted. Example: a later
                            ' row with installment 3, previous balance 500 and remaining 300, for
                            ' a document the removed payment paid 200 toward, becomes installment
                            ' 2, previous 700 and remaining 500.
                            If (rowq("PagoID") > kk) Then

                                If (rowq(1) = doc.IdDocumento) Then
                                    rowq(7) -= 1
                                    rowq(8) = CDbl(rowq(8)) + CDbl(doc.ImpPagado)
                                    rowq(10) = CDbl(rowq(10)) + CDbl(doc.ImpPagado)

                                    ' The same three values are mirrored into the matching
                                    ' document of that payment in dsx.
                                    For ii = 0 To (dsx(idx_).Documentos.Count - 1)
                                        If (dsx(idx_).Documentos(ii).IdDocumento = doc.IdDocumento) Then
                                            dsx(idx_).Documentos(ii).NumParcialidad = CInt(rowq(7))
                                            dsx(idx_).Documentos(ii).ImpSaldoAnt = CDbl(rowq(8))
                                            dsx(idx_).Documentos(ii).ImpSaldoInsoluto = CDbl(rowq(10))
                                            Exit For
                                        End If
                                    Next

                                End If
                            End If
                        Next
                    Next

                    ' Entries leave tmp_OperacionList only after the scan, since removing them
                    ' inside the For Each over that list would throw.
                    If Not m_UDS_ Is Nothing AndAlso m_UDS_.Count > 0 Then
                        For Each mUDS_ In m_UDS_
                            tmp_OperacionList.Remove(mUDS_)
                        Next
                    End If
                Else
                    ' With dsx empty, amounts are restored the same way, but no later payment rows
                    ' are rewritten.
                    For Each doc In lst_doc
                        For Each ur As CLS_OperacionInfo In tmp_OperacionList
                            If (ur.UUID = doc.IdDocumento) Then
                                ur.TotalImporte += If(ur.Moneda = "MXN", doc.ImpPagado * Convert.ToDouble(ur.Paridad), doc.ImpPagado)
                                Auto_OperacionList.Add(ur)
                                m_UDS_.Add(ur)
                                reset_ = True
                            End If
                        Next

                        If reset_ = False Then
                            For Each x2r As CLS_OperacionInfo In Auto_OperacionList
                                If (x2r.UUID = doc.IdDocumento) Then
                                    x2r.TotalImporte += If(x2r.Moneda = "MXN", doc.ImpPagado * Convert.ToDouble(x2r.Paridad), doc.ImpPagado)
                                End If
                            Next
                        End If
                    Next

                    ' Liberar 
                    If Not m_UDS_ Is Nothing AndAlso m_UDS_.Count > 0 Then
                        ' Besides leaving tmp_OperacionList, each moved operation's total is added
                        ' onto every Auto_OperacionList entry with the same UUID.
                        For Each xobj_ In m_UDS_
                            tmp_OperacionList.Remove(xobj_)

                            ' Liberar de la original
                            For Each ii2 As CLS_OperacionInfo In Auto_OperacionList
                                If ii2.UUID = xobj_.UUID Then
                                    ii2.TotalImporte = Convert.ToDouble(ii2.TotalImporte) + Convert.ToDouble(xobj_.TotalImporte)
                                End If
                            Next
                        Next
                    End If

                End If
            End If
            ' Refreshes the grid so it shows the removed rows and the changed balances.
            GridControl2.RefreshDataSource()
        End If
    End Sub

    ''' <summary>
    ''' Runs generation only when operations remain in Auto_OperacionList. After AutoDescargarXML,
    ''' the form is closed by clicking its cancel button; otherwise an information message is shown
    ''' and the form stays open.
    ''' </summary>
    Private Sub AutoDescargarXML_RUN(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If Not Auto_OperacionList Is Nothing AndAlso Auto_OperacionList.Count > 0 Then

            ' Desviar la accion a la generacion
            AutoDescargarXML()

            ' Cerrar la forma
            btn_Cancel.PerformClick()

        Else
            MessageBox.Show(ai.ez(-1451370179), ai.ez(-1451432639), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

End Class
