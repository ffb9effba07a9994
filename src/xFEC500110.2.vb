' Lists operation line items in a DevExpress grid with check-mark selection. From the ribbon the
' user can start a new operation, open one document, preview its invoice or edit its addenda. On
' load the form configures the bar, loads the data and builds one GridCheckMarksSelection, which
' it shares through three inherited selection fields; it then restores the saved grid layout,
' which is saved again on closing. The view, preview and addenda handlers each require exactly one
' checked row and read its DocumentNumber and Serie. They resolve the series, operation and
' voucher type through business-layer classes and clear the selection when they finish.
Imports LORVAVEX.Satelites.Facturak.GeneratorInvoice
Imports LORVAVEX.MINETRA.Satelites.Facturak.ContabKernel
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.InvoiceDispatcher
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.WinForms.Common

Partial Public Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents cmdNewB As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents cmdVerFactura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdImportarCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdImportarXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNewOrdenDeCompra As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Created only in the Load handler, and every click handler dereferences it, so those handlers
    ''' depend on Load having run first.
    ''' </summary>
    Private M_GRD As GridCheckMarksSelection

    ''' <summary>
    ''' ViewOperation and ViewSeries are passed unchanged to PerformMenuNuevaOperacionClick when the
    ''' user starts a new operation.
    ''' </summary>
    Public Property ViewOperation As String
    Public Property ViewSeries As String
    Public Property FieldOperation As String

    ''' <summary>
    ''' Read only in Load: a value above zero makes cmdNewOrdenDeCompra always visible, while zero
    ''' or a negative value leaves its visibility as the designer set it.
    ''' </summary>
    Public Property Pedido As Integer

    Private Sub cmdNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNewB.ItemClick
        PerformMenuNuevaOperacionClick(ViewOperation, ViewSeries)
        ' Check marks are cleared before the reload so that no marks are left pointing at rows
        ' that the refreshed data replaces.
        M_GRD.ClearSelection()

        LoadOperacionPartidasGridView()
    End Sub

    Private Sub xFEC500110_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any error while saving the layout is swallowed, so a layout problem never stops the form
        ' from closing.
        Try
            SaveDevexpressLayout(Me, grdView)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub xFC200_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = Me.Name

        SetBarConfiguration()
        LoadOperacionPartidasServicio()
        LoadOperacionPartidasGridView()

        ' The selection helper is built after the grid data is loaded and before the layout is
        ' restored.
        M_GRD = New GridCheckMarksSelection(grdView)
        ' The same instance goes into three inherited fields so that base-class code reads the
        ' same checked rows as this form.
        mGridSelection = M_GRD : oMarksSelectionPendientes = M_GRD : gridOpera = M_GRD
        splashProgressBar.Visible = False

        grdView.ShowFindPanel()
        SetImportarXMLEnabled()

        ' Each column's auto-filter row is switched to substring matching before the saved layout
        ' is applied on the next step.
        For i = 0 To grdView.Columns.Count - 1
            grdView.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        RestoreDevexpressLayout(Me, grdView)

        If Pedido > 0 Then
            cmdNewOrdenDeCompra.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub cmdViewPDF_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVerFactura.ItemClick
        Try

            ' With zero rows checked the user is told to pick one. With two or more the user is
            ' warned and every check mark is cleared, so the next attempt starts from a clean
            ' selection.
            If M_GRD.SelectedCount = 0 Then
                MessageBox.Show(TextPediaElegirUnaPartidaOperacion, TextAtencion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf M_GRD.SelectedCount > 1 Then
                MessageBox.Show(String.Format(TextPediaElegirSoloUnaPartidaOperacion, TextPartidaOC), TextAtencion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                M_GRD.ClearSelection()
                Exit Sub
            End If

            If M_GRD.SelectedCount > 0 Then
                ' The row's DocumentNumber and Serie identify the document: Serie resolves to
                ' series info, and the series plus the number resolve to the operation.
                Dim originFolio As Integer = CType(M_GRD.GetSelectedRow(0), DataRowView)("DocumentNumber")
                Dim originSerie As String = CType(M_GRD.GetSelectedRow(0), DataRowView)("Serie")
                Dim originSerieInfo As CLS_SerieInfo = New BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(originSerie)
                Dim operacionOrigen As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(originSerieInfo, originFolio)

                ' A viewer opens only when the operation's BookId is above zero; otherwise the
                ' handler ends silently and keeps the selection.
                If operacionOrigen.BookId > 0 Then

                    Dim tipoDeComprobante As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(originSerieInfo.OperationType)

                    ' Credit notes open in xFEC501011 and all other voucher types open in
                    ' xEBC110014. Both get the series' book and the folio in single-document mode,
                    ' and both are modal, so the grid reloads only after the viewer closes.
                    If tipoDeComprobante.TipoOperacion = TipoOperacion.NotasDeCredito Then
                        Dim f As New xFEC501011()
                        f.BookId = originSerieInfo.BookId
                        f.OnlyOneDocument = True
                        f.DocumentNumber = originFolio
                        f.ShowDialog()
                    Else
                        Dim f As New xEBC110014
                        f.BookId = originSerieInfo.BookId
                        f.DocumentNumber = originFolio
                        f.OnlyOneDocument = True
                        f.ShowDialog()
                    End If

                    M_GRD.ClearSelection()
                    LoadOperacionPartidasGridView()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub

    Private Sub cmdPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPreview.ItemClick
        Try

            Dim classOP As New CLS_OperacionBAL

            Dim clasSerie As New BusinessLayer.CLS_SerieBAL

            Dim classTC As New CLS_TipoComprobanteBAL

            Dim classSerieInfo As CLS_SerieInfo

            Dim clasTipoComprobanteInfo As CLS_TipoComprobanteInfo

            ' The progress bar is shown and sized before the selection is checked. The early Exit
            ' Sub paths still hide it because they leave through the Finally block.
            splashProgressBar.Visible = True
            splashProgressBar.BringToFront()
            splashProgressBar.Reset()
            ' MaxValue equals the checked count, which is 1 whenever the preview runs, so the
            ' single PerformStep below fills it.
            splashProgressBar.MaxValue = M_GRD.SelectedCount
            Application.DoEvents()

            If M_GRD.SelectedCount = 0 Then
                MessageBox.Show(TextPediaElegirUnaOPeracion, TextAtencion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf M_GRD.SelectedCount > 1 Then
                MessageBox.Show(String.Format(TextPediaElegirSoloUnaOperacion, TextPartidaOC), TextOrdenDeCompra, MessageBoxButtons.OK, MessageBoxIcon.Information)
                M_GRD.ClearSelection()
                Exit Sub
            End If

            If M_GRD.SelectedCount > 0 Then
                Dim OP_NUM As String = TryCast(M_GRD.GetSelectedRow(0), DataRowView)("DocumentNumber")
                Dim OP_SER As String = TryCast(M_GRD.GetSelectedRow(0), DataRowView)("Serie")
                classSerieInfo = clasSerie.GetSeriesBySerie(OP_SER)
                clasTipoComprobanteInfo = classTC.GetTipoComprobante(classSerieInfo.OperationType)

                Dim Oper As CLS_OperacionInfo = classOP.GetOperacion(classSerieInfo, OP_NUM)
                ' Before the preview the in-memory operation gets the current time as its invoice
                ' date and its voucher type attached, so the preview shows today's date rather
                ' than the stored one.
                Oper.InvoiceDate = Now()
                Oper.TipoComprobante = clasTipoComprobanteInfo

                CLS_FacturaPreview.ShowPreviewSelector(Oper, classSerieInfo, clasTipoComprobanteInfo)

                splashProgressBar.PerformStep()
                Application.DoEvents()
            Else
                MessageBox.Show(TextSeleccionarUnOperacionPreview)
            End If

            splashProgressBar.Visible = False
            M_GRD.ClearSelection()

        Catch ex As Exception
            MessageBox.Show(String.Format(TextHizoUnError, ex.Message))
        Finally
            ' Hiding the bar and clearing the marks here covers the success, error and early-exit
            ' paths alike.
            splashProgressBar.Visible = False
            M_GRD.ClearSelection()
        End Try
    End Sub

    Private Sub btnModificarOrdenDeCompra_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModificarOrdenDeCompra.ItemClick
        ' bEnableEvents works as a re-entry guard: while it is False, further clicks are ignored.
        ' The Finally block sets it back to True and restores the cursor, even when the handler
        ' leaves through Exit Sub.
        If bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                If M_GRD.SelectedCount = 0 Then
                    MessageBox.Show(TextPediaElegirUnaOperacionAddenda, TextAtencion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf M_GRD.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(TextPediaElegirSoloUnaOperacionAddenda, TextPartidaOC), TextOrdenDeCompra, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    M_GRD.ClearSelection()
                    Exit Sub
                End If

                If Not (M_GRD Is Nothing) AndAlso M_GRD.SelectedCount > 0 Then
                    Dim opnumber As Integer = TryCast(M_GRD.GetSelectedRow(0), DataRowView)("DocumentNumber")
                    Dim opserie As String = TryCast(M_GRD.GetSelectedRow(0), DataRowView)("Serie")

                    Dim originSerieInfo As CLS_SerieInfo = New BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(opserie)
                    Dim tipoDeComprobante As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(originSerieInfo.OperationType)
                    Dim clasOperacion As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(originSerieInfo, opnumber)
                    clasOperacion.TipoComprobante = tipoDeComprobante

                    ' The addenda is looked up by the receiver's Rfc, the voucher's operation type
                    ' converted to text and the operation's order number. The edit form then
                    ' receives both the operation and that addenda.
                    Dim clasAddendaInfo As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(clasOperacion.Receptor.Rfc, CStr(clasOperacion.TipoComprobante.TipoOperacion), clasOperacion.NumeroOrden)

                    CLS_Addenda.PerformAddendaEditForm(clasOperacion, clasAddendaInfo)

                Else
                    MessageBox.Show(TextSeleccionarUnaOperacion)
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format(TextHizoError, ex.Message))
            Finally
                M_GRD.ClearSelection()
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

End Class
