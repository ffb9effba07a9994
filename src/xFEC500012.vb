' Shows one document's header fields and detail rows, taken from a book, so the user can mark
' which detail rows are processed, edit one detail field in a dialog, and save the changes. On
' first activation it loads the book document from OperationInfo. It then fills the header boxes
' from the first header row, binds the detail table to the grid and turns each row's "fhw" flag
' into a check mark. The update and print preview actions both call UpdateDocument. UpdateDocument
' writes the check marks back to "fhw", copies five header boxes into the header row and saves.
' OperationInfo must be set before the form is first activated.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Evrera.MINETRA.Satelites.Facturak.ApplicationLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.ApplicationLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common

Public Class xFEC500012
    Inherits MinetraGeneralXtraForm

#Region "ATRIBUTOS"
    ''' <summary>
    ''' Shared by every handler: dtEnc holds the header, and only its row 0 is read or written.
    ''' dtDet holds the detail rows bound to the grid.
    ''' </summary>
    Private BookDocument As CLS_Book_Document
    ''' <summary>
    ''' Check-mark helper on the detail grid. Its row indexes are matched by position against dtDet
    ''' rows.
    ''' </summary>
    Private ObjSelectionGrid As GridCheckMarksSelection


    ''' <summary>Represents the documento, which data will be processed
    ''' </summary>
    Public Property OperationInfo As CLS_OperacionInfo
#End Region

#Region "PAGE LOAD"
    'Evento de carga de la ventana
    Private Sub MyBase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' bStart makes the loading run only on the first Activated event, not each time the form
        ' regains focus.
        If bStart Then
            bStart = False
            If bEnableEvents Then

                ' Clearing bEnableEvents while loading makes handlers that test it, such as the
                ' update button, do nothing until the Finally block restores it.
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor

                Me.Text = My.MySettings.Default.Title

                StatusMinetraXtraStatusBar.FormName = "xFEC500012"
                Try

                    Dim oID_Book As Integer
                    oID_Book = OperationInfo.BookId
                    Dim oBookInfo As CLS_BookInfo
                    oBookInfo = (New CLS_Book).GetBook(oID_Book)
                    BookDocument = New CLS_Book_Document(oBookInfo)

                    ' The header and detail tables are read only after this call sets the document
                    ' number.
                    BookDocument.SetNumDocto(OperationInfo.Id)

                    Me.txtFolio.Text = OperationInfo.FolioSerie
                    Me.txtInvoiceDate.Text = CType(OperationInfo.FechaFactura, String)
                    ' txtHeader1 is filled from "fha", but UpdateDocument never copies it back, so
                    ' edits in that box are not saved.
                    Me.txtHeader1.Text = CType(BookDocument.dtEnc.Rows(0).Item("fha"), String)

                    Me.txtHeader2.Text = BookDocument.dtEnc.Rows(0).Item("fhf").ToString

                    Me.txtHeader3.Text = BookDocument.dtEnc.Rows(0).Item("fhi").ToString
                    Me.txtHeader4.Text = CType(BookDocument.dtEnc.Rows(0).Item("fhl"), String)
                    Me.txtHeader5.Text = CType(BookDocument.dtEnc.Rows(0).Item("fhn"), String)

                    Me.txtHeader6.Text = CType(BookDocument.dtEnc.Rows(0).Item("fho"), String)

                    ' The selection helper must exist before ShowSelectedRows, which uses it to
                    ' set the check marks.
                    ObjSelectionGrid = New GridCheckMarksSelection(Me.GridViewDetail)

                    Me.GridControlDetail.DataSource = BookDocument.dtDet

                    ' Runs after the data source is bound, so index n refers to the n-th loaded
                    ' detail row.
                    ShowSelectedRows()
                Catch ex As Exception
                    ' On any failure the form stays open, possibly with only some fields filled.
                    MessageBox.Show(String.Format("No fue posible mostrar el detalle del comprobante debido a: {0}.", ex.Message))
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If

    End Sub
#End Region

#Region "EVENTOS"

#Region "BARRA DE MENÚ Y ÁREA DE TRABAJO"

    Private Sub BarButtonExit_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExit.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' UpdateDocument catches and reports its own errors without rethrowing, so the success message
    ''' and Close follow whenever it returns.
    ''' </summary>
    Private Sub BarButtonUpdate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonUpdate.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try
                UpdateDocument()
                MessageBox.Show("La información del comprobante fiscal se ha actualizado corréctamente.", "Información:", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                MessageBox.Show(String.Format("No fue posible actualizar la información del comprobante fiscal debido a: {0}.", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Unlike the update button, this handler does not check bEnableEvents. It saves first, then
    ''' reloads the operation for the preview.
    ''' </summary>
    Private Sub BarButtonPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrintPreview.ItemClick

        Try
            If MessageBox.Show("¿Desea generar el formato PDF del comprobante fiscal?", String.Empty, MessageBoxButtons.OKCancel) = DialogResult.OK Then

                UpdateDocument()

                Dim OperationBL As New CLS_OperacionBAL
                Dim SerieBL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                Dim TipoCfdBL As New CLS_TipoComprobanteBAL
                Dim doc_id As String
                Dim Series As CLS_SerieInfo
                Dim TipoCfd As CLS_TipoComprobanteInfo

                doc_id = CType(OperationInfo.Id, String)
                ' The series is looked up from the folio-series text, and its OperationType
                ' selects the voucher type used for the preview.
                Series = SerieBL.GetSeriesBySerie(OperationInfo.FolioSerie)
                TipoCfd = TipoCfdBL.GetTipoComprobante(Series.OperationType)

                Dim invoice As CLS_OperacionInfo = OperationBL.GetOperacion(Series, doc_id)
                ' The current time is set only on the reloaded object passed to the preview, not
                ' on the saved document.
                invoice.InvoiceDate = Now
                invoice.TipoComprobante = TipoCfd
                CLS_FacturaPreview.ShowPreviewSelector(invoice, Series, TipoCfd)

            Else
                MessageBox.Show("Acción interrumpida.")
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible mostrar la vista previa de impresión debido a: {0}", ex.Message))
        End Try


    End Sub

#End Region

#Region "GRID"

    Private Sub ButtonEditProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEditProduct.Click

        Try

            ' The focused row handle is used directly as an index into dtDet rows. A handle that
            ' is not a valid index, such as a negative one when no row is focused, makes Rows()
            ' throw, and the Catch reports it.
            Dim SelectedRow As Integer = Me.GridViewDetail.FocusedRowHandle

            Dim frm As New xFEC500013
            frm.fhr.Text = BookDocument.dtDet.Rows(SelectedRow).Item("fhm").ToString.Trim

            frm.ShowDialog()

            ' Only an OK result writes the edited text back into "fhm"; a cancel leaves the row
            ' unchanged.
            If frm.DialogResult = DialogResult.OK Then BookDocument.dtDet.Rows(SelectedRow).Item("fhm") = frm.fhr.Text

        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible realizar la operación debido a: {0}.", ex.Message))
        End Try

    End Sub

#End Region
#End Region

#Region "FUNCIONES"

    'Actualizar los datos del comprobante
    Private Sub UpdateDocument()
        ' The two Try blocks are separate, so a failure while storing the check marks still lets
        ' the header fields be saved.
        Try
            SaveSelectedRows()
        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible guardar el estado de los productos del comprobante fiscal debido a: {0}.", ex.Message))
        End Try

        Try
            BookDocument.dtEnc.Rows(0).Item("fhf") = Me.txtHeader2.Text
            BookDocument.dtEnc.Rows(0).Item("fhi") = Me.txtHeader3.Text
            BookDocument.dtEnc.Rows(0).Item("fhl") = Me.txtHeader4.Text
            BookDocument.dtEnc.Rows(0).Item("fhn") = Me.txtHeader5.Text
            BookDocument.dtEnc.Rows(0).Item("fho") = Me.txtHeader6.Text
            ' Save is called after both the detail flags and the header fields have been updated
            ' in memory.
            BookDocument.Save()

        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible guardar la información del comprobante fiscal debido a: {0}.", ex.Message))
        End Try

    End Sub

    'Determinar qué renglones del datagrid son los procesados
    Private Sub ShowSelectedRows()
        Try
            Dim Index As Integer = 0
            For Each row As DataRow In BookDocument.dtDet.Rows
                ' A "fhw" value of 0 means checked, and any other value means unchecked. For
                ' example, rows with flags 0, 1, 0 leave rows 0 and 2 checked.
                If row.Item("fhw") = 0 Then
                    ObjSelectionGrid.SelectRow(Index, True)
                Else
                    ObjSelectionGrid.SelectRow(Index, False)
                End If
                Index += 1
            Next
        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible mostrar el estado de los productos de este comprobante debido a: {0}.", ex.Message))
        End Try

    End Sub
    'Determinar los renglones del datagrid que se van a procesar
    Private Sub SaveSelectedRows()
        Try
            Dim Index As Integer = 0
            For Each row As DataRow In BookDocument.dtDet.Rows
                ' This reverses ShowSelectedRows: checked rows get 0 and unchecked rows get 1. So
                ' an unchecked row loaded with any nonzero flag, such as 2, is stored back as 1.
                If ObjSelectionGrid.IsRowSelected(Index) Then
                    row.Item("fhw") = 0
                Else
                    row.Item("fhw") = 1
                End If
                Index += 1
            Next

        Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible guardar el estado de los productos debido a: {0}.", ex.Message))
        End Try

    End Sub

#End Region

End Class
