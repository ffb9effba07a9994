' Lets the user link credit vouchers ('E' type) issued to an operation's receiver to that
' operation, pick a relation type and set how much of each voucher is applied. The caller sets
' SerieInfo and OperationId before the form loads. Load fills the relation lookup, reads the
' operation's receiver RFC into Label10 and then calls InitData, which builds the voucher grid
' from that RFC. The grid's edit and click handlers keep a running applied total in Label12. The
' save button deletes the operation's stored relations and writes one relation per checked row,
' then saves the operation with the pipe-joined UUIDs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC590111
    ''' <summary>
    ''' Must be set before Load runs, because Load reads its OperationType, Serie and BookId without
    ''' a null check.
    ''' </summary>
    Private mSerieInfo As CLS_SerieInfo
    Private mOperationId As Double
    Private mIdPrefactura As Double
    ''' <summary>
    ''' Check-mark selection over GridView1: checked rows are the ones saved as relations.
    ''' </summary>
    Private itemSelection As GridCheckMarksSelection
    Dim objCls_OperacionInfo As CLS_OperacionInfo
    Dim lsDocumentosRelacionados As New List(Of CLS_DocumentoRelacionInfo)
    Dim TotalComplemento As Double = 0.0
    Private Sub xFEC590111_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = "xFEC590111"
        TotalComplemento = 0.0
        itemSelection = New GridCheckMarksSelection(GridView1)
        Dim objBalOperacion As New CLS_OperacionBAL
        objCls_OperacionInfo = New CLS_OperacionInfo

        Dim objTipoComprobanteInfobal As New CLS_TipoComprobanteBAL
        Dim objTipoComprobanteInfo As New CLS_TipoComprobanteInfo

        objTipoComprobanteInfo = objTipoComprobanteInfobal.GetTipoComprobante(mSerieInfo.OperationType)

        Dim objRelacionBal As New CLS_TipoRelacionBAL
        Dim resultTableRelacion As New DataTable
        ' Format ignores its surplus argument, so the filter passed here is "Id = 1".
        Dim filtroRelacion As String = String.Format("{0} = 1", "Id", "DescripcionCorta")
        resultTableRelacion = objRelacionBal.GetTiposRelacionesTable(filtroRelacion, String.Format("Id,{0}", "Id"))

        LookUpEdit1.Properties.DataSource = resultTableRelacion
        LookUpEdit1.Properties.ValueMember = "Id"
        LookUpEdit1.Properties.DisplayMember = "DescripcionCorta"
        LookUpEdit1.ItemIndex = 0

        ' With no operation id, the RFC label stays empty, so InitData queries vouchers for an
        ' empty RFC.
        If mOperationId > 0 Then
            objCls_OperacionInfo = objBalOperacion.GetOperacion(mSerieInfo, mOperationId)
            Label10.Text = objCls_OperacionInfo.Receptor.Rfc
            Label11.Text = objCls_OperacionInfo.TotalImporte
            CheckEdit1.Checked = True
            LoadDocumentosRelacionados()

        Else
            Label10.Text = String.Empty
            Label11.Text = String.Empty

            ' VB cases do not fall through: Compra, Servicio and Arrendamiento do nothing and
            ' leave the lookup enabled on its first item. Only Nomina, Venta and Traslado fix the
            ' code and lock the lookup.
            Select Case objTipoComprobanteInfo.TipoOperacion
                Case TipoOperacion.Compra
                Case TipoOperacion.Servicio
                Case TipoOperacion.Arrendamiento
                Case TipoOperacion.Nomina
                    LookUpEdit1.EditValue = "03"
                    LookUpEdit1.Enabled = False
                Case TipoOperacion.Venta
                    LookUpEdit1.EditValue = "02"
                    LookUpEdit1.Enabled = False
                Case TipoOperacion.Traslado
                    LookUpEdit1.EditValue = "01"
                    LookUpEdit1.Enabled = False
            End Select
        End If

        Dim objTipoCfd As TypeCFD = objTipoComprobanteInfo.TipoCfd
        LabelControl1.Text = objTipoCfd.ToString
        Label9.Text = mSerieInfo.Serie

        InitData()
    End Sub

    ''' <summary>
    ''' Shows the long description of the selected relation id in the memo. Rows(0) requires the
    ''' query to return at least one row for that id.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Dim objRelacionBal As New CLS_TipoRelacionBAL
        Dim resultTableRelacion As New DataTable
        Dim filtroRelacion As String = String.Format("{0} <> ''", "Descripcion")
        resultTableRelacion = objRelacionBal.GetTiposRelacionesTable(filtroRelacion, String.Format("{0} = '{1}'", "Id", LookUpEdit1.EditValue))
        MemoEdit1.Text = resultTableRelacion.Rows(0)("Descripcion")
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnInsertItem_F_EC_590.ItemClick
        Try
            ' Focusing the lookup takes focus off the grid, so an open Aplicado editor is closed
            ' and validated before the checked rows are read.
            LookUpEdit1.Focus()
            Dim objComprobanteBal As New BusinessLayer.CLS_ComprobanteBAL()
            Dim objSerieComprobanteInfo As CLS_ComprobanteInfo
            Dim objCLS_DocumentoRelacionBAL As New CLS_DocumentoRelacionBAL()
            Dim objCLS_DocumentoRelacionInfo As CLS_DocumentoRelacionInfo
            Dim UUIDEgreso As String = String.Empty
            Dim tipoRelacion As String = LookUpEdit1.EditValue
            Dim objCLS_OperacionBAL As CLS_OperacionBAL = New CLS_OperacionBAL()
            Dim objOperacionInfo As CLS_OperacionInfo = New CLS_OperacionInfo()
            objOperacionInfo = objCLS_OperacionBAL.GetOperacion(mSerieInfo, mOperationId)
            Dim objCLS_SerieBal As New BusinessLayer.CLS_SerieBAL()
            objOperacionInfo.Serie = objCLS_SerieBal.GetSeriesBySerie(Label9.Text)
            ' The operation id is reused as the prefactura id. Nothing is saved to the operation
            ' unless it is positive, but the relations are still deleted and rewritten.
            mIdPrefactura = mOperationId
            objOperacionInfo.Id = mIdPrefactura

            ' The related-UUID fields are cleared before any selection is checked, so saving with
            ' no checked rows stores them empty.
            objOperacionInfo.UUIDCFDIRelacionado = String.Empty
            objOperacionInfo.TipoRelacionCFDIRelacionado = String.Empty
            ' Existing relations are deleted first, so any row the user unchecked loses its link
            ' and only the current selection remains.
            objCLS_DocumentoRelacionBAL.Delete(mSerieInfo.BookId, mOperationId)

            If (itemSelection.SelectedCount > 0) Then

                For i As Integer = 0 To itemSelection.SelectedCount - 1
                    Dim folio As Integer = TryCast(itemSelection.GetSelectedRow(i), DataRowView).Item("FolioNumber")
                    Dim serieComprobante As String = TryCast(itemSelection.GetSelectedRow(i), DataRowView).Item("FolioSeries")
                    Dim uuid As String = TryCast(itemSelection.GetSelectedRow(i), DataRowView).Item("UUID")
                    Dim montoAplicado As String = TryCast(itemSelection.GetSelectedRow(i), DataRowView).Item("Aplicado")

                    ' Joins the UUIDs with a pipe and no leading separator, e.g. "A" then "B"
                    ' gives "A|B".
                    UUIDEgreso = String.Format("{0}{1}{2}", UUIDEgreso, If(String.IsNullOrEmpty(UUIDEgreso), String.Empty, "|"), uuid)


                    Dim objSerieBAL As New BusinessLayer.CLS_SerieBAL()
                    objSerieBAL.GetSeriesBySerie(serieComprobante)
                    objSerieComprobanteInfo = New CLS_ComprobanteInfo
                    objSerieComprobanteInfo = objComprobanteBal.GetComprobanteBySerieFolio(serieComprobante, folio)
                    Dim objCLS_DocumentoRelacionBAL1 As New CLS_DocumentoRelacionBAL()
                    objCLS_DocumentoRelacionInfo = New CLS_DocumentoRelacionInfo

                    objCLS_DocumentoRelacionInfo.ComprobanteBookId = objSerieComprobanteInfo.ComprobanteBookId
                    objCLS_DocumentoRelacionInfo.ComprobanteId = objSerieComprobanteInfo.Id

                    objCLS_DocumentoRelacionInfo.FechaTimbrado = objSerieComprobanteInfo.FechaTimbrado
                    objCLS_DocumentoRelacionInfo.FolioNumber = objSerieComprobanteInfo.FolioNumber
                    objCLS_DocumentoRelacionInfo.FolioSeries = objSerieComprobanteInfo.FolioSeries
                    objCLS_DocumentoRelacionInfo.InvoiceDate = objSerieComprobanteInfo.InvoiceDate
                    objCLS_DocumentoRelacionInfo.IVA = objSerieComprobanteInfo.Iva
                    objCLS_DocumentoRelacionInfo.Moneda = objSerieComprobanteInfo.Moneda
                    objCLS_DocumentoRelacionInfo.OperationBookId = mSerieInfo.BookId
                    objCLS_DocumentoRelacionInfo.OperationId = mOperationId

                    objCLS_DocumentoRelacionInfo.Paridad = objSerieComprobanteInfo.Paridad
                    objCLS_DocumentoRelacionInfo.ReceptorName = objSerieComprobanteInfo.ReceptorName
                    objCLS_DocumentoRelacionInfo.ReceptorRFC = objSerieComprobanteInfo.ReceptorRfc
                    objCLS_DocumentoRelacionInfo.SubTotal = objSerieComprobanteInfo.SubTotal
                    objCLS_DocumentoRelacionInfo.Total = objSerieComprobanteInfo.Total
                    objCLS_DocumentoRelacionInfo.UUID = objSerieComprobanteInfo.UUID


                    objCLS_DocumentoRelacionInfo.TipoRelacion = LookUpEdit1.EditValue
                    ' The amount comes from the grid's Aplicado cell, which InitData created as a
                    ' text column.
                    objCLS_DocumentoRelacionInfo.Monto = montoAplicado

                    objCLS_DocumentoRelacionBAL1.Save(objCLS_DocumentoRelacionInfo)


                Next
                objOperacionInfo.UUIDCFDIRelacionado = UUIDEgreso

                ' The relation type is stored only when at least one UUID was collected.
                objOperacionInfo.TipoRelacionCFDIRelacionado = If(String.IsNullOrEmpty(UUIDEgreso), String.Empty, tipoRelacion)
                ' GenNotaAnticipo is only assigned when at least one row is checked.
                objOperacionInfo.GenNotaAnticipo = CheckEdit1.Checked

            End If
            If mIdPrefactura > 0 Then
                objCLS_OperacionBAL.Save(objOperacionInfo)
            End If

            ' On success the message appends the operation id and the form closes. On error only a
            ' message is shown and the form stays open.
            System.Windows.Forms.MessageBox.Show(String.Format("Solicitud guardada.{0}", mIdPrefactura.ToString()), "Aviso", MessageBoxButtons.OK)
            Close()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("Error : {0}", ex.Message()), "Aviso", MessageBoxButtons.OK)
        End Try


    End Sub

    Public Property SerieInfo As CLS_SerieInfo
        Get
            Return mSerieInfo
        End Get
        Set(value As CLS_SerieInfo)
            mSerieInfo = value
        End Set
    End Property

    Public Property OperationId As Double
        Get
            Return mOperationId
        End Get
        Set(value As Double)
            mOperationId = value
        End Set
    End Property

    Public Property IdPrefactura As Double
        Get
            Return mIdPrefactura
        End Get
        Set(value As Double)
            mIdPrefactura = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the grid from the receiver's issued credit vouchers and adds computed columns. It
    ''' pre-checks rows with an applied amount and writes their sum to Label12.
    ''' </summary>
    Public Function InitData() As Boolean
        ' Any exception ends the rebuild silently, and the function then returns False.
        Try
            GridControl1.DataSource = Nothing
            Application.DoEvents()
            Dim objCLS_DocumentoRelacionBAL As New CLS_DocumentoRelacionBAL
            Dim objCLS_ComprobanteBAL As New BusinessLayer.CLS_ComprobanteBAL
            Dim filtro As String = "TipoDeComprobante in ('E')"
            ' Label10 carries the receiver RFC set in Load. An empty label queries with an empty
            ' RFC.
            Dim dtComprobantesEmitidos As DataTable = objCLS_ComprobanteBAL.GetComprobantesEmitidos33Table(Label10.Text, [GLOBAL].CONFIG.DbSystem, TipoOperacion.Todos, filtro)


            For Each drEgresos As DataRow In dtComprobantesEmitidos.Rows
                objCLS_DocumentoRelacionBAL.CheckEstatusRelacion(drEgresos)
            Next

            ' The table is read again after the status pass, so the columns below are added to the
            ' new result rather than the first one.
            dtComprobantesEmitidos = objCLS_ComprobanteBAL.GetComprobantesEmitidos33Table(Label10.Text, [GLOBAL].CONFIG.DbSystem, TipoOperacion.Todos, filtro)

            ' Columns added by name only are string-typed, so later arithmetic on them relies on
            ' VB's implicit conversion.
            dtComprobantesEmitidos.Columns.Add("CidDocumento")
            dtComprobantesEmitidos.Columns.Add("Aplicado")
            dtComprobantesEmitidos.Columns.Add("Saldo")
            dtComprobantesEmitidos.Columns.Add("CalcularPorcentaje")
            dtComprobantesEmitidos.Columns.Add("EquivalenciaDR")
            Dim TotalApliciones As Double = 0
            For Each drEgresos As DataRow In dtComprobantesEmitidos.Rows
                Dim dtDR As DataTable = objCLS_DocumentoRelacionBAL.GetDocumentoRelacionTableAnticipos(drEgresos.Item("ComprobanteId"), drEgresos.Item("ComprobanteBookId"))


                If dtDR IsNot Nothing AndAlso dtDR.Rows.Count > 0 Then
                    Dim TotalAplicado As Double = 0

                    ' Aplicado takes the amount recorded for this operation. CidDocumento is
                    ' Impagado minus the running sum of relations with EstatusRelacion 1. Example:
                    ' Impagado 1000 with active amounts 200 and 300 ends at 500.
                    For Each drDR As DataRow In dtDR.Rows
                        If mOperationId = drDR.Item("OperationId") Then
                            drEgresos.Item("Aplicado") = drDR.Item("Aplicado")
                        End If
                        If (Not IsDBNull(drDR.Item("EstatusRelacion")) AndAlso drDR.Item("EstatusRelacion") = 1) Then
                            TotalAplicado = TotalAplicado + drDR.Item("Aplicado")
                            drEgresos.Item("CidDocumento") = drEgresos.Item("Impagado") - TotalAplicado
                        End If

                    Next
                Else
                    ' A voucher with no relations has nothing applied, so its full Impagado
                    ' remains available.
                    drEgresos.Item("Aplicado") = "0"
                    drEgresos.Item("CidDocumento") = drEgresos.Item("Impagado")
                End If

                Dim objCLS_OperacionBAL As New CLS_OperacionBAL()

                ' The referenced operation supplies Saldo, CalcularPorcentaje and EquivalenciaDR.
                ' If none is found these stay DBNull, and the decimal conversion below then throws
                ' into the silent catch.
                Dim objOperacionReferencia As CLS_OperacionInfo = objCLS_OperacionBAL.GetOperacionByComprobante(Nothing, drEgresos.Item("ComprobanteBookIdReferencia"), drEgresos.Item("IdComprobanteReferencia"))
                If Not (objOperacionReferencia Is Nothing) Then
                    drEgresos.Item("Saldo") = objOperacionReferencia.Observaciones2
                    drEgresos.Item("CalcularPorcentaje") = objOperacionReferencia.ExtraNumerico1
                    drEgresos.Item("EquivalenciaDR") = objOperacionReferencia.ExtraNumerico5
                End If

                ' CidDocumento is still null when relations exist but none is active. It then
                ' falls back to the full Impagado.
                If (IsDBNull(drEgresos.Item("CidDocumento"))) Then
                    drEgresos.Item("CidDocumento") = drEgresos.Item("Impagado")
                End If
                If (IsDBNull(drEgresos.Item("Aplicado"))) Then
                    drEgresos.Item("Aplicado") = 0
                End If
                ' Adds the gap between EquivalenciaDR and Impagado to the remaining amount.
                ' Example: remaining 500, Impagado 1000, EquivalenciaDR 1200 gives 500 + 200 =
                ' 700.
                If Convert.ToDecimal(drEgresos.Item("EquivalenciaDR")) > 0 AndAlso Convert.ToDecimal(drEgresos.Item("CidDocumento")) > 0 Then
                    Dim TotalParaPorcentaje As Decimal = (Decimal.Subtract(Convert.ToDecimal(drEgresos.Item("EquivalenciaDR")), Convert.ToDecimal(drEgresos.Item("Impagado"))))
                    drEgresos.Item("CidDocumento") = Decimal.Add(Convert.ToDecimal(drEgresos.Item("CidDocumento")), TotalParaPorcentaje)
                End If
                TotalApliciones = TotalApliciones + drEgresos.Item("Aplicado")
            Next

            GridControl1.DataSource = dtComprobantesEmitidos

            ' Checks every row, then walks down from the last index, keeping rows whose Aplicado
            ' is above zero and unchecking the rest. Going backwards keeps lower indices valid if
            ' unchecking shrinks the selection.
            itemSelection.SelectAll()
            For i As Integer = itemSelection.SelectedCount - 1 To 0 Step -1
                If (CDbl(TryCast(itemSelection.GetSelectedRow(i), DataRowView)("Aplicado")) > 0) Then
                    itemSelection.SelectRow(i, True)
                Else
                    itemSelection.SelectRow(i, False)
                End If
            Next

            Label12.Text = TotalApliciones.ToString()
            Application.DoEvents()
            Return True
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Replaces the cached relation list with the ones stored for this book and operation. Errors
    ''' are swallowed and the function then returns False.
    ''' </summary>
    Public Function LoadDocumentosRelacionados() As Boolean
        Try


            Dim objCLS_DocumentoRelacionBAL As New CLS_DocumentoRelacionBAL
            lsDocumentosRelacionados.Clear()
            lsDocumentosRelacionados = objCLS_DocumentoRelacionBAL.GetDocumentoRelacionTable(mSerieInfo.BookId, mOperationId)
            Return True
        Catch
        End Try
    End Function

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        ' Clicking the Aplicar check on an unchecked row takes the focused row's xGridColumn5
        ' value off the Label12 total and zeroes Aplicado. Example: total 800 minus 300 gives 500.
        ' An empty label counts as zero.
        If e.Column.Caption = "Aplicar" And Not itemSelection.IsRowSelected(e.RowHandle) Then
            Dim ImpagadoAnt As Double = CType(GridView1.GetFocusedRowCellValue(xGridColumn5), Double)
            Dim TotalComplemento As Double = Convert.ToDouble(IIf(Label12.Text = String.Empty, 0, Label12.Text)) - ImpagadoAnt

            Label12.Text = TotalComplemento.ToString()
            GridView1.SetRowCellValue(e.RowHandle, "Aplicado", 0)
        End If
    End Sub

    ''' <summary>
    ''' Validates edits to Aplicado and moves the Label12 total by the change, with FocusedValue
    ''' holding the cell's old value.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        If (GridView1.FocusedColumn.FieldName = "Aplicado") Then
            Dim ImpagadoAnt As Double = CType(GridView1.FocusedValue, Double)
            Dim TotalComplemento As Double = 0.0
            Dim ImpagadoDocumento As Double = Convert.ToDouble(GridView1.GetFocusedRowCellValue(xGridColumn4))
            ' Empty, zero or negative input unchecks the row and stores 0, lowering the total by
            ' the old value. Example: old 300 with total 800 gives 500.
            If e.Value Is Nothing OrElse e.Value.ToString = String.Empty OrElse e.Value <= 0 Then
                itemSelection.SelectRow(GridView1.FocusedRowHandle, False)
                e.Value = 0
                e.Valid = True

                Dim Diferencia As Double = e.Value - ImpagadoAnt
                TotalComplemento = Convert.ToDouble(IIf(Label12.Text = String.Empty, 0, Label12.Text)) + Diferencia
            Else
                ' An amount above the xGridColumn4 value is rejected and returns before the total
                ' or the cell changes.
                If (Convert.ToDouble(e.Value) > ImpagadoDocumento) Then
                    e.Valid = False
                    e.ErrorText = "El monto Pagado no puede ser mayor que el impagado"
                    Dim err As String = e.ErrorText()
                    Return
                End If

                ' A valid amount checks the row and adds new minus old to the total. Example: old
                ' 100, new 250, total 800 gives 950.
                itemSelection.SelectRow(GridView1.FocusedRowHandle, True)
                e.Value = Convert.ToDouble(e.Value)
                e.Valid = True
                Dim Diferencia As Double = e.Value - ImpagadoAnt
                TotalComplemento = Convert.ToDouble(IIf(Label12.Text = String.Empty, 0, Label12.Text)) + Diferencia
            End If

            ' Writes the accepted value into the cell right away so the row and the Label12 total
            ' stay in step.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Aplicado", e.Value)
            Label12.Text = TotalComplemento.ToString()
        End If
    End Sub

End Class
