' Lets the user link an operation to advance-payment egress vouchers already issued to the same
' receptor RFC and record the amount applied from each. On load the form fills the relation-type
' lookup, reads the operation named by OperationId, and InitData then builds a grid of candidate
' vouchers with their remaining balance, earlier applied amount and notes. The grid handlers keep
' the total label TextLabelControl10 in step as amounts are typed or rows clicked. The bar button
' replaces the operation's stored relations with one per checked row and saves the relation
' summary on the operation. SerieInfo must be set before the form loads.
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.GLOBAL
Public Class xFEC590110

#Region "Declaraciones"

#Region "Publicas"


    ''' <summary>
    ''' Read on load for its OperationType, Serie and BookId, so it must be assigned before the form
    ''' is shown.
    ''' </summary>
    Public Property SerieInfo As CLS_SerieInfo
    ''' <summary>
    ''' A value above zero loads an existing operation and its relations; it is cast to Integer
    ''' wherever it is passed to the business layer.
    ''' </summary>
    Public Property OperationId As Double
    ''' <summary>
    ''' Overwritten with OperationId when the relations are saved; the operation itself is saved
    ''' only when it is above zero.
    ''' </summary>
    Public Property IdPrefactura As Double

#End Region


#Region "Privadas"

    ''' <summary>
    ''' Wraps GridView1's check-mark column; its selected rows are the vouchers that get saved as
    ''' relations.
    ''' </summary>
    Private m_gridCheckMarksSelection As GridCheckMarksSelection
    Private m_prefacturaInfo As CLS_OperacionInfo
    ''' <summary>
    ''' Replaced as a whole by LoadDocumentosRelacionados rather than filled item by item.
    ''' </summary>
    Private m_documentosrelacion As New List(Of CLS_DocumentoRelacionInfo)
    Private m_SumaTotalDocumentoRelacionados As Double = 0

#End Region

#End Region


#Region "Metodos"

    Private Sub xFEC590110_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormNameBarStaticItem.Caption = "xFEC590110"
        m_SumaTotalDocumentoRelacionados = 0
        ' Created before InitData runs at the end of Load, since InitData selects and deselects
        ' rows through it.
        m_gridCheckMarksSelection = New GridCheckMarksSelection(GridView1)
        Dim LxBL As New CLS_OperacionBAL
        m_prefacturaInfo = New CLS_OperacionInfo
        Dim oTipoComprobanteBAL As New CLS_TipoComprobanteBAL
        Dim oTipoComprobanteInfo As New CLS_TipoComprobanteInfo
        oTipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(CInt(SerieInfo.OperationType))
        Dim oTipoRelacionBAL As New CLS_TipoRelacionBAL
        Dim dt_TiposRelacion As New DataTable
        ' Returns each non-null relation code with its description and a combined "description -
        ' code" column; the second argument below adds the ordering by code.
        Dim sSql As String = String.Format("select {0}, {1}, {1} + ' - '+ {0} as Descripcion  from CFDI_REPOSITORY2014.dbo.ef_tiporelaciones33 where {0} is not null", "TipoRelacion", "DescTipoRelacion")
        dt_TiposRelacion = oTipoRelacionBAL.GetTiposRelacionesTable(sSql, String.Format("order by {0}", "TipoRelacion"))
        LookUpEdit1.Properties.DataSource = dt_TiposRelacion
        LookUpEdit1.Properties.ValueMember = "TipoRelacion"
        LookUpEdit1.Properties.DisplayMember = "DescTipoRelacion"
        ' Picks the first relation type, which changes EditValue and so fills MemoEdit1 through
        ' the change handler.
        LookUpEdit1.ItemIndex = 0
        If OperationId > 0 Then
            m_prefacturaInfo = LxBL.GetOperacion(SerieInfo, CInt(OperationId))
            ' The receptor RFC put here is the filter InitData uses to find candidate vouchers, so
            ' it must be set before InitData runs.
            TextLabelControl6.Text = m_prefacturaInfo.Receptor.Rfc
            TextLabelControl8.Text = CStr(m_prefacturaInfo.TotalImporte)
            LoadDocumentosRelacionados()
        Else
            TextLabelControl6.Text = String.Empty
            TextLabelControl8.Text = String.Empty
            ' With no existing operation the relation type follows the voucher type: the
            ' credit-note types keep the lookup editable at its first item, while the other listed
            ' types force a fixed code and lock the lookup.
            Select Case oTipoComprobanteInfo.TipoOperacion
                Case TipoOperacion.IngresosDeFacturasDeNotasDeCreditoPorDevolucion,
                    TipoOperacion.IngresosDeFacturasDeNotasDeCreditoPorDescuento,
                    TipoOperacion.IngresosDeFacturasDeNotasDeCredito
                Case TipoOperacion.IngresosPorFacturasAnticipos
                    '03 Devolución de mercancía sobre facturas o traslados previos
                    LookUpEdit1.EditValue = "03"
                    LookUpEdit1.Enabled = False
                Case TipoOperacion.EgresosFacturas
                    'Egresos Facturas = 01 Nota de crédito de los documentos relacionados
                    LookUpEdit1.EditValue = "01"
                    LookUpEdit1.Enabled = False
                Case TipoOperacion.IngresosFacturasAplicacionAnticipo
                    LookUpEdit1.EditValue = "07"
                    LookUpEdit1.Enabled = False

            End Select
        End If

        Dim oTipo As TypeCFD = oTipoComprobanteInfo.TipoCfd
        TextLabelControl9.Text = oTipo.ToString
        TextLabelControl7.Text = SerieInfo.Serie

        ' Runs last so it sees the RFC label set above; for a new operation that label is empty.
        InitData()
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Dim oTipoRelacionBAL As New CLS_TipoRelacionBAL
        Dim dt_TiposRelacion As New DataTable
        Dim sSql As String = String.Format("select {0} from CFDI_REPOSITORY2014.dbo.ef_tiporelaciones33", "DescTipoRelacion")
        ' Builds the filter by inserting the selected code into the text without quotes, and the
        ' next line expects at least one row back.
        dt_TiposRelacion = oTipoRelacionBAL.GetTiposRelacionesTable(sSql, String.Format("where {0} = {1}", "TipoRelacion", LookUpEdit1.EditValue))
        MemoEdit1.Text = CStr(dt_TiposRelacion.Rows(0).Item("DescTipoRelacion"))
    End Sub

    Private Sub AddSelectedInvoice_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        Try

            LookUpEdit1.Focus()

            Dim oDocRelacionInfo As CLS_DocumentoRelacionInfo
            Dim oPrevious As CLS_ComprobanteInfo
            Dim oPreviousBal As New BusinessLayer.CLS_ComprobanteBAL
            Dim oDocRelacionBAL As New CLS_DocumentoRelacionBAL

            Dim strUUID As String = String.Empty

            ' Read before the loop so the same code is stored on the operation and on each
            ' relation row.
            Dim sTipoRelacion As String = CStr(LookUpEdit1.EditValue)


            Dim oPrefacturaBAL As New CLS_OperacionBAL
            Dim oPrefacturaInfo As New CLS_OperacionInfo
            ' Reloads the operation from the business layer instead of reusing m_prefacturaInfo,
            ' then resets its relation fields so a save with no checked rows leaves them empty.
            oPrefacturaInfo = oPrefacturaBAL.GetOperacion(SerieInfo, CInt(OperationId))
            oPrefacturaInfo.Serie = New BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(TextLabelControl7.Text)
            IdPrefactura = OperationId
            oPrefacturaInfo.Id = CInt(IdPrefactura)
            oPrefacturaInfo.UUIDCFDIRelacionado = String.Empty
            oPrefacturaInfo.TipoRelacionCFDIRelacionado = String.Empty


            ' Deletes all existing relations for this book and operation first, so the save
            ' replaces the earlier set instead of adding to it.
            oDocRelacionBAL.Delete(SerieInfo.BookId, CInt(OperationId))
            If (m_gridCheckMarksSelection.SelectedCount > 0) Then

                Dim sSerie As String
                Dim sFolio As Integer
                Dim Concepto As String
                Dim sMonto As String
                Dim i As Integer

                For i = 0 To m_gridCheckMarksSelection.SelectedCount - 1
                    sFolio = CInt(TryCast(m_gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("DocumentNumber"))
                    sSerie = CStr(TryCast(m_gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("DocumentSerie"))
                    Concepto = CStr(TryCast(m_gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("SubTotal"))
                    sMonto = CStr(TryCast(m_gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("Monto"))
                    ' Joins each checked row's SubTotal value with "; " separators; for SubTotals
                    ' 100 and 250 the result is "100; 250".
                    strUUID = String.Format("{0}{1}{2}", strUUID, If(String.IsNullOrEmpty(strUUID), String.Empty, "; "), Concepto)

                    Dim serieTemp As CLS_SerieInfo = New BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(sSerie)

                    oPrevious = New CLS_ComprobanteInfo
                    ' Fetches the full voucher by series and folio; its fields are copied into the
                    ' relation record, while the applied amount comes from the grid's Monto cell.
                    oPrevious = oPreviousBal.GetComprobanteBySerieFolio(sSerie, CStr(sFolio))


                    Dim docRelacionBal As New CLS_DocumentoRelacionBAL
                    oDocRelacionInfo = New CLS_DocumentoRelacionInfo

                    oDocRelacionInfo.ComprobanteBookId = oPrevious.ComprobanteBookId
                    oDocRelacionInfo.ComprobanteId = oPrevious.Id
                    oDocRelacionInfo.FechaTimbrado = oPrevious.FechaTimbrado
                    oDocRelacionInfo.FolioNumber = oPrevious.FolioNumber
                    oDocRelacionInfo.FolioSeries = oPrevious.FolioSeries
                    oDocRelacionInfo.InvoiceDate = oPrevious.InvoiceDate
                    oDocRelacionInfo.IVA = oPrevious.Iva
                    oDocRelacionInfo.Moneda = oPrevious.Moneda
                    oDocRelacionInfo.OperationBookId = SerieInfo.BookId
                    oDocRelacionInfo.OperationId = OperationId
                    oDocRelacionInfo.Paridad = oPrevious.Paridad
                    oDocRelacionInfo.ReceptorName = oPrevious.ReceptorName
                    oDocRelacionInfo.ReceptorRFC = oPrevious.ReceptorRfc
                    oDocRelacionInfo.SubTotal = oPrevious.SubTotal
                    oDocRelacionInfo.Total = oPrevious.Total
                    oDocRelacionInfo.UUID = oPrevious.UUID
                    oDocRelacionInfo.TipoRelacion = CStr(LookUpEdit1.EditValue)
                    oDocRelacionInfo.Monto = CDbl(sMonto)

                    docRelacionBal.Save(oDocRelacionInfo)
                Next

                oPrefacturaInfo.UUIDCFDIRelacionado = strUUID
                ' The relation type is stored only when at least one row added text to strUUID.
                oPrefacturaInfo.TipoRelacionCFDIRelacionado = If(String.IsNullOrEmpty(strUUID), String.Empty, sTipoRelacion)
            End If

            If IdPrefactura > 0 Then
                oPrefacturaBAL.Save(oPrefacturaInfo)
            End If

            MessageBox.Show(String.Format("Se ha guardado la nota de crédito {0} con exito!", IdPrefactura.ToString), "Aviso", MessageBoxButtons.OK)

            ' Closes only after a successful save; on any exception the message is shown and the
            ' form stays open.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al vincular el anticipo. {0}", ex.Message), "Aviso", MessageBoxButtons.OK)
        End Try

    End Sub

    Function InitData() As Boolean
        Try

            ' Clears the grid and lets the UI repaint before the slower queries run.
            GridControl1.DataSource = Nothing
            Application.DoEvents()

            Dim row As DataRow
            Dim dt As DataTable
            Dim i As Integer

            Dim oRelacionBAL As New CLS_DocumentoRelacionBAL
            Dim oBal As New BusinessLayer.CLS_ComprobanteBAL

            '-------------------------------------------------------------------------
            ' Actualiza estatus de los documentos relacionados
            '-------------------------------------------------------------------------
            Dim sConcepto As String = "Egreso Anticipo"
            ' The first query is used only to refresh each voucher's relation status; the list is
            ' then read again so the grid shows the updated rows.
            dt = oBal.GetComprobantesEmitidos33Table(TextLabelControl6.Text, CONFIG.DbSystem, TipoOperacion.EgresosFacturasDeAnticipos, sConcepto)


            For Each row In dt.Rows
                oRelacionBAL.CheckEstatusRelacion(row)
            Next
            '-------------------------------------------------------------------------

            dt = oBal.GetComprobantesEmitidos33Table(TextLabelControl6.Text, CONFIG.DbSystem, TipoOperacion.EgresosFacturasDeAnticipos, sConcepto)

            ' The added columns are String columns, so Monto and Pagar hold text and are converted
            ' where they are summed or compared.
            dt.Columns.Add("Pagar")
            dt.Columns.Add("Monto")
            dt.Columns.Add("Observaciones")

            Dim TotalAnticipo As Double = 0

            For Each row In dt.Rows
                Dim dtD As DataTable = oRelacionBAL.GetDocumentoRelacionTableAnticipos(row.Item("BookId"), row.Item("ComprobanteId"))
                Dim SumaTotalDocumentoRelacionados As Double
                If dtD IsNot Nothing AndAlso dtD.Rows.Count > 0 Then
                    Dim drDr As DataRow
                    SumaTotalDocumentoRelacionados = 0
                    For Each drDr In dtD.Rows
                        ' A relation whose BaseBookId equals this operation's id supplies the
                        ' amount already applied from this voucher.
                        If OperationId = drDr.Item("BaseBookId") Then
                            row.Item("Monto") = drDr.Item("Monto")
                        End If
                        If Not IsDBNull(drDr.Item("Monto")) = True AndAlso drDr.Item("Monto") = 1 Then
                            SumaTotalDocumentoRelacionados += drDr.Item("Monto")
                            row("Pagar") = row.Item("Total") - SumaTotalDocumentoRelacionados
                        End If
                    Next
                Else
                    row.Item("Monto") = "0.00"
                    row("Pagar") = row.Item("Total")
                End If


                Dim Observaciones As CLS_OperacionInfo
                ' Looks up the operation behind the voucher's base book and comprobante to show
                ' its second notes field in the grid.
                Observaciones = New CLS_OperacionBAL().GetOperacionByComprobante(Nothing, row.Item("BaseBookID"), row.Item("BaseComprobanteId"))
                If Observaciones IsNot Nothing Then
                    row.Item("Observaciones") = Observaciones.Observaciones2
                End If

                ' Covers vouchers that have relations none of which set Pagar, leaving the full
                ' Total payable.
                If IsDBNull(row.Item("Pagar")) Then row.Item("Pagar") = row.Item("Total")
                If IsDBNull(row.Item("Monto")) Then row.Item("Monto") = 0

                ' Sums the applied amounts into the label total; for rows with Monto 0 and 150 the
                ' total is 150.
                TotalAnticipo += row.Item("Monto")
            Next

            GridControl1.DataSource = dt

            ' Checks every row and then walks back from the last, keeping checked only rows with
            ' an applied amount above zero, so rows 0 and 150 end with only the second checked.
            m_gridCheckMarksSelection.SelectAll()

            For i = m_gridCheckMarksSelection.SelectedCount - 1 To 0 Step -1
                If CDbl(TryCast(m_gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("Monto")) > 0 Then
                    m_gridCheckMarksSelection.SelectRow(i, True)
                Else
                    m_gridCheckMarksSelection.SelectRow(i, False)
                End If
            Next


            TextLabelControl10.Text = TotalAnticipo.ToString

            System.Windows.Forms.Application.DoEvents()

            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns False without a message if loading fails; the list then stays empty after Clear.
    ''' </summary>
    Function LoadDocumentosRelacionados() As Boolean
        Try
            Dim bl As New CLS_DocumentoRelacionBAL
            m_documentosrelacion.Clear()
            m_documentosrelacion = bl.GetDocumentoRelacionTable(SerieInfo.BookId, CInt(OperationId))
            Return True
        Catch ex As Exception
        End Try
    End Function

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        ' Runs only for the check-mark column on a row not yet selected: it takes the focused
        ' row's Monto off the running total and zeros that row, so a total of 500 with Monto 200
        ' becomes 300.
        If e.Column.Caption = "Seleccionar" And Not m_gridCheckMarksSelection.IsRowSelected(e.RowHandle) Then
            Dim TmpMonto As Double = CDbl(GridView1.GetFocusedRowCellValue(colMonto))
            Dim TmpMontoTotal As Double = Convert.ToDouble(IIf(TextLabelControl10.Text = String.Empty, 0, TextLabelControl10.Text)) - TmpMonto
            TextLabelControl10.Text = TmpMontoTotal.ToString
            GridView1.SetRowCellValue(e.RowHandle, "Monto", 0)
        End If
    End Sub

    ''' <summary>
    ''' Validates a typed Monto and moves the total label by the difference between the new and old
    ''' value, checking the row when the amount is positive and unchecking it when it is empty or
    ''' not above zero.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        If GridView1.FocusedColumn.FieldName = "Monto" Then
            Dim TmpMontoAnterior As Double = CDbl(GridView1.FocusedValue)
            Dim TotalAnticipo As Double = 0
            ' Pagar is the upper limit for the amount applied from this voucher.
            Dim TmpTotal As Double = Convert.ToDouble(GridView1.GetFocusedRowCellValue(colPagar))
            If e.Value Is Nothing OrElse e.Value.ToString = String.Empty OrElse e.Value <= 0 Then
                m_gridCheckMarksSelection.SelectRow(GridView1.FocusedRowHandle, False)
                e.Value = 0
                e.Valid = True

                ' With the value forced to 0, the change is minus the old amount; an old amount of
                ' 120 with a total of 400 leaves 280.
                Dim TmpMontoCambio As Double = (e.Value - TmpMontoAnterior)
                Dim TmpMontoTotal As Double = Convert.ToDouble(IIf(TextLabelControl10.Text = String.Empty, 0, TextLabelControl10.Text)) + TmpMontoCambio
                TotalAnticipo = TmpMontoTotal
            Else
                ' An amount above Pagar is rejected with the error text and leaves both the cell
                ' and the total unchanged.
                If Convert.ToDouble(e.Value) > TmpTotal Then
                    e.Valid = False
                    e.ErrorText = "El monto a pagar es mayor al permitido"
                    If e.ErrorText IsNot String.Empty Then
                        Exit Sub
                    End If
                Else
                    m_gridCheckMarksSelection.SelectRow(GridView1.FocusedRowHandle, True)
                End If

                e.Value = Convert.ToDouble(e.Value)
                e.Valid = True

                ' For an accepted amount the total moves by the difference; changing 100 to 150
                ' with a total of 400 gives 450.
                Dim TmpMontoCambio As Double = (e.Value - TmpMontoAnterior)
                Dim TmpMontoTotal As Double = Convert.ToDouble(IIf(TextLabelControl10.Text = String.Empty, 0, TextLabelControl10.Text)) + TmpMontoCambio
                TotalAnticipo = TmpMontoTotal
            End If
            ' Writes the checked value back to the row so the Monto read when saving matches the
            ' total shown.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Monto", e.Value)
            TextLabelControl10.Text = TotalAnticipo.ToString
        End If

    End Sub

#End Region


End Class
