' Drives a ribbon form over a grid of fixed invoices. It loads the header rows of the book coded
' "001-FACT-FIJ-PROC" into a banded grid, and the user can create, edit, delete, filter, export
' and replicate them. Most actions follow one pattern: the handler takes the inherited
' bEnableEvents flag as a re-entry guard, shows a wait cursor, calls the book business classes and
' then calls CargarBook so the grid shows a fresh dataset. The Load handler must run first,
' because it builds the check-mark selection, the frequency lookup and the template id that later
' handlers read. Two toolbar modes, the supervisor editor and text replacement, each disable the
' grid and show a popup control, and they stay open until their Aplicar or Cerrar routine restores
' the buttons.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.PROCNASA.Forms.Generic
Imports LORVAVEX.PROCNASA.Forms
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Namespace Forms
Public Class xFEC840011
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Dataset behind the grid. CargarBook and the date filter each replace it with a new instance,
    ''' and only the save button writes it back, through Update.
    ''' </summary>
    Private m_bookdataset As CLS_BookDataset
    ''' <summary>
    ''' Check-box selection over the banded grid. It is created in Load after the first data load.
    ''' The replicate action, the supervisor editor and text replacement all work on its checked
    ''' rows, not on the focused row.
    ''' </summary>
    Private m_GridChekMarkSelection As GridBandedCheckMarksSelection
    ''' <summary>
    ''' Layout file kept in the application's startup folder. Load restores it if it exists, or
    ''' writes the current layout if it does not, and closing the form overwrites it.
    ''' </summary>
    Private m_GridLayoutXMLPath As String = String.Format("{0}/{1}", Application.StartupPath, "xFEC840011.Layout.xml")
    ''' <summary>
    ''' Template id read from the general configuration during Load. While it is 0, the document
    ''' editor is opened without a TemplateId.
    ''' </summary>
    Private m_idTemplate As Integer = 0
    ''' <summary>
    ''' Joined Observaciones text gathered when the supervisor editor opens; CerrarEditar resets it
    ''' to empty.
    ''' </summary>
    Private state_fv As String = String.Empty
    ''' <summary>
    ''' Popup control of the supervisor editor; a new one is built each time the editor opens.
    ''' </summary>
    Private cf As CTRL_FacFija
    ''' <summary>
    ''' Popup control of the text replacement mode; a new one is built each time that mode opens.
    ''' </summary>
    Private rt As CTRL_ReemplazarTexto
    ''' <summary>
    ''' True after the last toggle expanded the grid groups, False after it collapsed them.
    ''' </summary>
    Private m_boolExpandAll As Boolean = False

    ''' <summary>
    ''' A change in either date box re-runs the range filter, which only takes effect once both
    ''' boxes hold a value. Errors rethrown by btnAplicarEstatusMasivo are shown here. This handler
    ''' does not take the bEnableEvents guard.
    ''' </summary>
    Private Sub BarEditItemFecha_EditValueChanged(sender As Object, e As System.EventArgs) Handles BarEditItem1.EditValueChanged, BarEditItem3.EditValueChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Call Me.btnAplicarEstatusMasivo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Facturas fijas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole book with an empty filter, so any date range currently applied is dropped.
    ''' </summary>
    Private Sub btnVerBloqueadas_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSerieName.ItemClick
        Call Me.CargarBook()
    End Sub

    ''' <summary>
    ''' Saving on every close lets the next Load restore the column arrangement the user left.
    ''' </summary>
    Private Sub xEBC110011_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        BandedGridView1.SaveLayoutToXml(m_GridLayoutXMLPath)
    End Sub

    Private Sub xEBC110011_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' bStart makes the body run only on the first Load of this form instance.
        If Me.bStart Then
            Me.bStart = False
            If Me.bEnableEvents Then
                Me.bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the caption and the wait cursor paint before the slow loading
                ' below starts.
                Windows.Forms.Application.DoEvents()
                Me.FormNameBarStaticItem.Caption = Me.Name
                Me.UserNameBarStaticItem.Caption = String.Empty
                Try
                    ' The form is shown and sized before loading, so it is visible while the data
                    ' loads.
                    Me.Show()
                    Me.Size = New Size(790, 580)
                    ' On a first run no layout file exists yet, so the designer layout is written
                    ' out to give later runs a file to restore.
                    If IO.File.Exists(m_GridLayoutXMLPath) Then
                        Me.BandedGridView1.RestoreLayoutFromXml(m_GridLayoutXMLPath)
                    Else
                        Me.BandedGridView1.SaveLayoutToXml(m_GridLayoutXMLPath)
                    End If
                    ' The book is loaded only when at least one series exists. With none, only a
                    ' message is shown, and the grid, the check-mark selection and m_idTemplate
                    ' are left unset.
                    Dim m_abc As List(Of CLS_SerieInfo) = (New CLS_SerieBAL).GetSeries

                    If m_abc IsNot Nothing AndAlso m_abc.Count > 0 Then
                        Dim facfijbal As New CLS_FacturasFijasBAL
                        SetProgramMessage("Inicio de Verificación de Fact-Fijas")
                        ' Verification runs before the grid is filled, so the rows loaded next
                        ' already reflect its result.
                        facfijbal.VerifyFacturasFijas()
                        ' The frequency lookup is bound before the data, so the Frecuencia cells
                        ' can show descriptions as soon as rows appear.
                        Me.cargarEstatusConcatValue()
                        Me.CargarBook()

                        ' The check-mark selection is attached only after the first data load.
                        ' Later handlers read it, and this is the only place it is created.
                        m_GridChekMarkSelection = New GridBandedCheckMarksSelection(Me.BandedGridView1)

                        ' The variable is typed as the CoreFoundation configuration class but
                        ' created from the Satelites one. It is given the system connection string
                        ' before LoadGeneralConfiguracion is called.
                        Dim confbal As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL =
                          New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                        confbal.ConnectionString = CONFIG.SystemConnectionString
                        Dim genconf As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = confbal.LoadGeneralConfiguracion()
                        m_idTemplate = genconf.IdVistaFacturasFijas
                    Else
                        MessageBox.Show("No se encontraron series")
                    End If
                Catch ex As Exception
                    MessageBox.Show(String.Format("Ocurrió el siguiente error al cargar el libro de facturas fijas:" & vbCrLf & vbCrLf & "{0}", ex.Message))
                Finally
                    ' Runs on success and on failure, so the status text is cleared and the guard
                    ' is released either way.
                    Me.SetProgramMessage(String.Empty)
                    Me.bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the document editor for a new document in the fixed invoice book. The book id is
    ''' looked up by code on every click, and the grid reloads only when the editor returns OK.
    ''' </summary>
    Private Sub btnNewDocument_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLoadData.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Leyendo el identificador del libro ")
                Dim intBookId As Integer = (New CLS_Book).GetId("001-FACT-FIJ-PROC")

                ' The editor is shown modally, limited to one document, and disposed by Using when
                ' it closes.
                Using f As New LORVAVEX.MINETRA.WinForms.eBook.xEBC110014 With {.BookId = intBookId, .OnlyOneDocument = True}
                    f.WindowState = FormWindowState.Maximized
                    If m_idTemplate > 0 Then
                        f.TemplateId = m_idTemplate
                    End If
                    If f.ShowDialog = DialogResult.OK Then
                        Me.CargarBook()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar abrir el libro seleccionado:" & vbCrLf & vbCrLf & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Works on the focused row, not on the checked rows; when no row is focused, nothing happens.
    ''' </summary>
    Private Sub btnEditar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Me.BandedGridView1.GetFocusedRow() IsNot Nothing Then
                    ' The focused row's IdNumDocto is the document number that the editor opens.
                    Dim doc As Integer = CInt(Me.BandedGridView1.GetFocusedRowCellValue(Me.colIdNumDocto))
                    Dim intBookId As Integer = (New CLS_Book).GetId("001-FACT-FIJ-PROC")
                    Using f As New LORVAVEX.MINETRA.WinForms.eBook.xEBC110014 With {.BookId = intBookId, .OnlyOneDocument = True, .DocumentNumber = doc}
                        If m_idTemplate > 0 Then
                            f.TemplateId = m_idTemplate
                        End If
                        f.WindowState = FormWindowState.Maximized
                        If f.ShowDialog = DialogResult.OK Then
                            Me.CargarBook()
                        End If
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar editar el documento seleccionado:" & vbCrLf & vbCrLf & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the focused document, but only after a Yes confirmation that shows its number.
    ''' </summary>
    Private Sub DeleteFactFija(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Me.BandedGridView1.GetFocusedRow() IsNot Nothing Then
                    Dim doc As Integer = CInt(Me.BandedGridView1.GetFocusedRowCellValue(Me.colIdNumDocto))
                    If MessageBox.Show(String.Format("Esta a punto de eliminar la factura fija:" & Chr(13) _
                                                     & "Factura Fija: {0}" & Chr(13) _
                                                     & "¿Está seguro de realizar esta operación?", doc),
                                       "Minetra", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question) = DialogResult.Yes Then
                        Me.SetProgramMessage("Leyendo el libro ")
                        Dim book As CLS_BookInfo = (New CLS_Book).GetBook("001-FACT-FIJ-PROC")
                        ' The document object is built on the book info and pointed at the number
                        ' before Delete, so Delete acts on that one document.
                        Dim book_document As New CLS_Book_Document(book)
                        book_document.SetNumDocto(doc)

                        Me.SetProgramMessage("Eliminando la factura fija  ")
                        book_document.Delete()
                        Windows.Forms.MessageBox.Show("La Factura Fija se ha eliminado con éxito.", "Libro de Facturas Fijas",
                                                     MessageBoxButtons.OK,
                                                     MessageBoxIcon.Information)
                        ' Reloading after the delete removes the deleted row from the grid.
                        Me.CargarBook()

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar eliminar el documento seleccionado:" & vbCrLf & vbCrLf & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the dataset's changes back through Update and then offers to close the form. On No,
    ''' the form stays open on the same dataset.
    ''' </summary>
    Private Sub btnSave_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFilterHideShow.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Focus is moved to the ribbon before Update, away from the grid and any cell
                ' editor still open in it.
                RibbonControl.Focus()
                m_bookdataset.Update()
                Dim result As DialogResult = System.Windows.Forms.MessageBox.Show("Se actualizó la información de la tabla satisfactoriamente" & vbCrLf & vbCrLf &
                                               "¿Desea salir del libro de facturas fijas?",
                                               "Libro de Facturas Fijas", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If result = DialogResult.Yes Then
                    Me.Close()
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(String.Format("Ocurrió el siguiente error al tratar de guardar los cambios." & vbCrLf & vbCrLf & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replicates every checked document into the book of a series the user picks. Each row that
    ''' passes IsValid is copied, and its source header then gets a new send date and a next
    ''' generation date.
    ''' </summary>
    Private Sub btnAutorizar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' The action needs at least one checked row; with none, a message is shown and
                ' nothing else runs.
                If m_GridChekMarkSelection.SelectedCount > 0 Then
                    If System.Windows.Forms.MessageBox.Show(String.Format("Va a replicar las Facturas Fijas seleccionadas: {0}" & Chr(13) _
                                                                    & "¿Está seguro de realizar esta operación?", m_GridChekMarkSelection.SelectedCount),
                                                              "Minetra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Dim b As CLS_Book_Document
                        Dim i As Integer
                        Dim frecuencia As String
                        Dim srbal As New CLS_SerieBAL
                        ' The series list is fetched again for the picker, which shows Serie and
                        ' returns Id.
                        Dim m_lookUp = srbal.GetSeries
                        If m_lookUp IsNot Nothing AndAlso m_lookUp.Count > 0 Then
                            Using lookForm As New xFrmSimpleLookUpSelector
                                lookForm.InstructionsLabelControl.Text = "Seleccione la serie de las Facturas Fijas en las que va a replicar la información:"
                                lookForm.LabelControl.Text = "Serie:"
                                lookForm.LookUpEdit.Properties.DataSource = m_lookUp
                                lookForm.LookUpEdit.Properties.DisplayMember = "Serie"
                                lookForm.LookUpEdit.Properties.ValueMember = "Id"
                                lookForm.LookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Serie"))

                                If lookForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                    ' Pressing OK without picking a value shows a message and
                                    ' copies nothing.
                                    If lookForm.LookUpEdit.EditValue IsNot Nothing Then
                                        Dim m_ID_Serie As Integer = CInt(lookForm.LookUpEdit.EditValue)
                                        Dim e_mss As CLS_SerieInfo = srbal.GetSerie(m_ID_Serie)
                                        Dim e_book As New CLS_Book
                                        ' The target book comes from the chosen series' BookId,
                                        ' and the source book from the fixed invoice code.
                                        Dim book As CLS_BookInfo = e_book.GetBook(e_mss.BookId)
                                        Dim book_document As CLS_BookInfo = e_book.GetBook("001-FACT-FIJ-PROC")

                                        ' Both books must share a TemplateId; otherwise nothing is
                                        ' copied and the user is told to choose a series of the
                                        ' same format.
                                        If book.TemplateId = book_document.TemplateId Then
                                            Me.ctrlProgressControl1.Visible = True
                                            Me.ctrlProgressControl1.BringToFront()
                                            Me.ctrlProgressControl1.Reset()
                                            ' The progress maximum is the checked count, and it
                                            ' advances one step per row whether or not the row
                                            ' passed.
                                            Me.ctrlProgressControl1.MaxValue = Me.m_GridChekMarkSelection.SelectedCount
                                            Windows.Forms.Application.DoEvents()

                                            ' s counts only rows that passed IsValid and were
                                            ' copied, so the final message can report fewer than
                                            ' were checked.
                                            Dim s As Integer = 0
                                            For i = 0 To Me.m_GridChekMarkSelection.SelectedCount - 1
                                                Me.SetProgramMessage(String.Format("Procesando factura fija {0} de {1}", i + 1, m_GridChekMarkSelection.SelectedCount))
                                                ' A new document object on the source book is
                                                ' created for each row and loaded by the row's
                                                ' IdNumDocto.
                                                b = New CLS_Book_Document(book_document)
                                                b.SetNumDocto(CInt(m_GridChekMarkSelection.GetSelectedRow(i)("IdNumDocto")))
                                                ' IsValid looks only at header row 0 and shows its
                                                ' own message for each refused row.
                                                If Me.IsValid(b.dtEnc.Rows(0)) Then
                                                    ' The copy into the target book is made first.
                                                    ' FechaEnvio and FechaGeneracion are then set on the
                                                    ' source header and stored by b.Save.
                                                    b.CopyDocumentTo(book.Id)
                                                    b.dtEnc.Rows(0)("FechaEnvio") = Now

                                                    ' The base is the stored FechaGeneracion when it
                                                    ' holds a date, and the current time when it does
                                                    ' not.
                                                    Dim fecha_generacion As Date = Now
                                                    If Not IsDBNull(b.dtEnc.Rows(0)("FechaGeneracion")) AndAlso
                                                      IsDate(b.dtEnc.Rows(0)("FechaGeneracion")) Then
                                                        fecha_generacion = CDate(b.dtEnc.Rows(0)("FechaGeneracion"))
                                                    End If

                                                    frecuencia = b.dtEnc.Rows(0)("Frecuencia").ToString
                                                    ' For example, a Mensual document generated on the
                                                    ' 10th moves to the 10th of the next month.
                                                    ' Trimestral moves three months, Anual one year,
                                                    ' Días clears the date, and any other text leaves it
                                                    ' unchanged.
                                                    Select Case frecuencia
                                                        Case "Mensual"
                                                            b.dtEnc.Rows(0)("FechaGeneracion") = fecha_generacion.AddMonths(1)
                                                        Case "Anual"
                                                            b.dtEnc.Rows(0)("FechaGeneracion") = fecha_generacion.AddYears(1)
                                                        Case "Días"
                                                            b.dtEnc.Rows(0)("FechaGeneracion") = DBNull.Value
                                                        Case "Trimestral"
                                                            b.dtEnc.Rows(0)("FechaGeneracion") = fecha_generacion.AddMonths(3)
                                                    End Select

                                                    b.Save()
                                                    s += 1
                                                End If
                                                Me.ctrlProgressControl1.PerformStep()
                                                Windows.Forms.Application.DoEvents()
                                            Next
                                            ' Reloading shows the updated send and generation
                                            ' dates in the grid.
                                            Me.CargarBook()
                                            Windows.Forms.MessageBox.Show(String.Format("Se replicaron satisfactoriamente {0} Facturas Fijas" & vbCrLf &
                                                                                       "Favor de mandar imprimir en PDF y XML para que se timbre en el SAT.", s),
                                                                                       "Libro de Facturas Fijas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Else
                                            MessageBox.Show("Las series seleccionadas son de libros diferentes, seleccione una serie del mismo formato." & vbCrLf &
                                                            "Para eso vaya a la configuración del libro de seriaciones.")
                                        End If
                                    Else
                                        MessageBox.Show("No se ha seleccionado ninguna serie")
                                    End If
                                End If
                            End Using
                        Else
                            MessageBox.Show("No se han encontrado series.")
                        End If
                    End If
                Else
                    MessageBox.Show("No se ha seleccionado ninguna factura fija.")
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al tratar de replicar los documentos: " & Chr(13) & " {0}", ex.Message))
            Finally
                ' Runs after completion, cancellation or error, so the progress bar is hidden and
                ' the next replication starts with no rows checked.
                Me.ctrlProgressControl1.Visible = False
                Me.m_GridChekMarkSelection.ClearSelection()
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid's find panel under the same re-entry guard as the other buttons.
    ''' </summary>
    Private Sub btnReport_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFind.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Mostrar panel de búsqueda...")
                Me.BandedGridView1.ShowFindPanel()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub btnPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPreview.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Mostrar vista preliminar...")
                Me.BandedGridView1.ShowPrintPreview()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub btnToExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnToExcel.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Exportar a formato Excel...")
                ' Exports the grid control to an Excel file and opens it.
                CLS_Excel.ExportAndOpenExcelFile(Me.GridControl)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Toggles between expanding and collapsing every group. The caption and image then show the
    ''' opposite action for the next click. This handler takes no guard.
    ''' </summary>
    Private Sub btnExpandCollapse_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandCollapse.ItemClick
        If Not Me.m_boolExpandAll Then
            Me.BandedGridView1.ExpandAllGroups()
            Me.btnExpandCollapse.LargeImageIndex = 11
            Me.btnExpandCollapse.Caption = "Colapsar Todos"
            Me.m_boolExpandAll = True
        Else
            Me.BandedGridView1.CollapseAllGroups()
            Me.btnExpandCollapse.LargeImageIndex = 12
            Me.btnExpandCollapse.Caption = "Expandir Todos"
            Me.m_boolExpandAll = False
        End If
    End Sub

    ''' <summary>
    ''' Enters text replacement mode only when the grid is bound, at least one row is checked and
    ''' the mode is not already open (BarReplaceTxt hidden); otherwise the click does nothing.
    ''' </summary>
    Private Sub btnquitar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReemplazarTexto.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.GridControl.DataSource IsNot Nothing AndAlso
               m_GridChekMarkSelection.SelectedCount > 0 AndAlso
               Me.BarReplaceTxt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then
                ' The button is hidden while the mode is open, and CerrarReemplazarTexto shows it
                ' again.
                Me.btnReemplazarTexto.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Dim book As New CLS_Book
                Dim book_document As New CLS_Book_Document(book.GetBook("001-FACT-FIJ-PROC"))

                Me.BarReplaceTxt.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                ' The grid is disabled while the mode is open, so the checked rows cannot be
                ' changed from it until the mode closes.
                Me.GridControl.Enabled = False
                Me.btnReemplazarTexto.LargeImageIndex = 15
                Me.btnReemplazarTexto.Caption = "Cancelar"

                Dim popupContainerControl As New DevExpress.XtraEditors.PopupContainerControl
                Me.rt = New CTRL_ReemplazarTexto
                Me.rt.Dock = DockStyle.Fill
                popupContainerControl.Size = New Size(300, 150)
                popupContainerControl.Controls.Add(Me.rt)
                ' The new popup replaces whatever control the popup editor item held before.
                Me.repositoryItemPopupContainerEdit1.PopupControl = popupContainerControl
                ' Acept leads to AplicarReemplazarTexto and Cancel to CerrarReemplazarTexto; both
                ' handlers are attached to the new control each time the mode opens.
                AddHandler Me.rt.Acept, AddressOf Me.AplicarReemplazarTexto
                AddHandler Me.rt.Cancel, AddressOf Me.CerrarReemplazarTexto
                ' The control receives the same selection object, so it works on the rows checked
                ' in the grid.
                Me.rt.GridChekMarkSelection = Me.m_GridChekMarkSelection
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Libro de facturas fijas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            ' Closes the wait form if one is still showing when the handler ends.
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Reloads the book with an empty filter and replaces m_bookdataset. Edits in the old dataset
    ''' that Update has not written are not carried into the new one.
    ''' </summary>
    Private Sub CargarBook()

        Me.SetProgramMessage("Cargando información")
        m_bookdataset = New CLS_BookDataset("001-FACT-FIJ-PROC", String.Empty)
        Me.GridControl.DataSource = m_bookdataset.HeaderTable
        Me.GridControl.RefreshDataSource()
        Me.BandedGridView1.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Builds the Frecuencia lookup in memory with Ids 0 to 3. IsValid and the replication compare
    ''' the Frecuencia column against these description strings, not against the Ids.
    ''' </summary>
    Private Sub cargarEstatusConcatValue()
        Me.SetProgramMessage("Cargando información de la factura asociada")
        Dim estatus As Data.DataTable = New Data.DataTable("Frecuencia")
        estatus.Columns.Add("Id", GetType(Integer))
        estatus.Columns.Add("Descripcion", GetType(String))

        Dim estatusRow As Data.DataRow

        estatusRow = estatus.NewRow
        estatusRow(0) = 0
        estatusRow(1) = "Días"
        estatus.Rows.Add(estatusRow)

        estatusRow = estatus.NewRow
        estatusRow(0) = 1
        estatusRow(1) = "Mensual"
        estatus.Rows.Add(estatusRow)

        estatusRow = estatus.NewRow
        estatusRow(0) = 2
        estatusRow(1) = "Anual"
        estatus.Rows.Add(estatusRow)

        estatusRow = estatus.NewRow
        estatusRow(0) = 3
        estatusRow(1) = "Trimestral"
        estatus.Rows.Add(estatusRow)

        ' The lookup editor shows Descripcion and stores Id.
        Me.repositoryItemLookUpEdit1View.DataSource = estatus
        Me.repositoryItemLookUpEdit1View.DisplayMember = "Descripcion"
        Me.repositoryItemLookUpEdit1View.ValueMember = "Id"
    End Sub

    ''' <summary>
    ''' Decides whether a row may be replicated now from its Frecuencia text and its dates compared
    ''' with the current date. Each refusal shows a message naming IdNumDocto and returns False, and
    ''' a Nothing row returns False without a message.
    ''' </summary>
    Private Function IsValid(ByVal row As Data.DataRow) As Boolean
        If row IsNot Nothing Then
            Select Case row("Frecuencia").ToString
                Case "Mensual"
                    ' Mensual: refused when the generation year is not before the current year and
                    ' its month is after the current month. A null or non-date value skips this
                    ' check.
                    If Not IsDBNull(row("FechaGeneracion")) AndAlso IsDate(row("FechaGeneracion")) Then
                        Dim fecha_generacion As Date = CDate(row("FechaGeneracion"))
                        If fecha_generacion.Year >= Now.Year AndAlso fecha_generacion.Month > Now.Month Then
                            MessageBox.Show(String.Format("La factura fija {0} aún no se debe generar, su fecha de generación es posterior al mes actual.", row("IdNumDocto")))
                            Return False
                        End If
                    End If
                    ' A Mensual row is also refused when its send date falls in the current month
                    ' of the current year.
                    If Not IsDBNull(row("FechaEnvio")) AndAlso IsDate(row("FechaEnvio")) Then
                        Dim fecha_envio As Date = CDate(row("FechaEnvio"))
                        If fecha_envio.Year = Now.Year AndAlso fecha_envio.Month = Now.Month Then
                            MessageBox.Show(String.Format("La factura fija {0} ya fue enviada en el mes actual.", row("IdNumDocto")))
                            Return False
                        End If
                    End If
                Case "Anual"
                    ' Anual: refused when the generation year is after the current year, or when
                    ' the send date's year is the current year.
                    If Not IsDBNull(row("FechaGeneracion")) AndAlso IsDate(row("FechaGeneracion")) Then
                        Dim fecha_generacion As Date = CDate(row("FechaGeneracion"))
                        If fecha_generacion.Year > Now.Year Then
                            MessageBox.Show(String.Format("La factura fija {0} aún no se debe generar, su fecha de generación es posterior al año actual.", row("IdNumDocto")))
                            Return False
                        End If
                    End If
                    If Not IsDBNull(row("FechaEnvio")) AndAlso IsDate(row("FechaEnvio")) Then
                        If CDate(row("FechaEnvio")).Year = Now.Year Then
                            MessageBox.Show(String.Format("La factura fija {0} ya fue enviada en el año actual.", row("IdNumDocto")))
                            Return False
                        End If
                    End If
                ' Días: refused once FechaEnvio holds any date, whatever the date is.
                Case "Días"
                    If Not IsDBNull(row("FechaEnvio")) AndAlso IsDate(row("FechaEnvio")) Then
                        MessageBox.Show(String.Format("La factura fija {0} ya fue enviada.", row("IdNumDocto")))
                        Return False
                    End If
            End Select
            ' Trimestral and any other frequency text reach here without date checks and are
            ' accepted.
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Filters the book on FechaGeneracion between the two bar date values, and does nothing until
    ''' both have a value.
    ''' </summary>
    Private Sub btnAplicarEstatusMasivo()
        Try
            Dim isCaptFechaIni As String = CStr(Me.BarEditItem1.EditValue)
            Dim isCaptFechaFin As String = CStr(Me.BarEditItem3.EditValue)
            ' Both values are reordered by isValidDate before they go into the filter text.
            isCaptFechaIni = Me.isValidDate(isCaptFechaIni)
            isCaptFechaFin = Me.isValidDate(isCaptFechaFin)

            If Me.BarEditItem1.EditValue IsNot Nothing AndAlso Me.BarEditItem3.EditValue IsNot Nothing Then
                ' Single quotes are doubled so a quote in the typed text cannot end the string
                ' literal inside the filter.
                Me.m_bookdataset = _
                   New CLS_BookDataset("001-FACT-FIJ-PROC",
                                       String.Format("[FechaGeneracion] BETWEEN '{0}' AND '{1}'", isCaptFechaIni.Replace("'", "''"), isCaptFechaFin.Replace("'", "''")))
                Me.GridControl.DataSource = Me.m_bookdataset.HeaderTable
                Me.GridControl.RefreshDataSource()
                Me.BandedGridView1.BestFitColumns()

            End If

        Catch ex As Exception
            ' Rethrows with the message only, for the EditValueChanged handler to show.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a slash-separated value given as day/month/year into year, month and day joined with
    ''' no separator; parts A/B/C give CBA. The parts are kept as typed, with no padding. A Nothing
    ''' or empty input is returned unchanged.
    ''' </summary>
    Private Function isValidDate(ByVal isCaptFecha As String) As String
        Dim fechacaptura As String = String.Empty
        Dim anio As String = String.Empty
        Dim mes As String = String.Empty
        Dim dia As String = String.Empty
        If Not String.IsNullOrEmpty(isCaptFecha) Then
            ' The value must contain at least three slash-separated parts, because indexes 0 to 2
            ' are read.
            Dim isFECHA() As String = isCaptFecha.Split(CChar("/"))
            anio = isFECHA(2)
            mes = isFECHA(1)
            dia = isFECHA(0)
            fechacaptura = String.Format("{0}{1}{2}", anio, mes, dia)

            Return fechacaptura
        Else
            Return isCaptFecha
        End If
    End Function

    ''' <summary>
    ''' Opens the supervisor editor only when the grid is bound, at least one row is checked and
    ''' BarEditarAEO is hidden; otherwise the click does nothing.
    ''' </summary>
    Private Sub btnEditor_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditar.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor

            If Me.GridControl.DataSource IsNot Nothing AndAlso
               m_GridChekMarkSelection.SelectedCount > 0 AndAlso
               Me.BarEditarAEO.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then
                Me.btnEditar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Dim i As Integer
                Dim book As New CLS_Book
                ' One document object is reused for all checked rows and re-pointed at each number
                ' in turn.
                Dim book_document As New CLS_Book_Document(book.GetBook("001-FACT-FIJ-PROC"))

                Me.BarEditarAEO.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.GridControl.Enabled = False
                Me.btnEditar.LargeImageIndex = 15
                Me.btnEditar.Caption = "Cancelar"

                Dim popupContainerControl As New DevExpress.XtraEditors.PopupContainerControl
                Me.cf = New CTRL_FacFija
                Me.cf.Dock = DockStyle.Fill
                popupContainerControl.Size = New Size(370, 250)
                popupContainerControl.Controls.Add(Me.cf)
                Me.PopupControlContainerEdit2.PopupControl = popupContainerControl
                AddHandler Me.cf.Acept, AddressOf Me.Aplicar
                AddHandler Me.cf.Cancel, AddressOf Me.CerrarEditar
                'Following loop gets the selected rows values
                For i = 0 To m_GridChekMarkSelection.SelectedCount - 1
                    ' Only Observaciones of detail row 0 is read. Two documents with "X" and "Y"
                    ' give "X a Y".
                    book_document.SetNumDocto(CInt(m_GridChekMarkSelection.GetSelectedRow(i)("IdNumDocto")))
                    If Me.BarEditarAEO.EditValue Is Nothing OrElse String.IsNullOrEmpty(CStr(Me.BarEditarAEO.EditValue)) Then
                        Me.BarEditarAEO.EditValue = String.Format("{0}", book_document.dtDet.Rows(0)("Observaciones"))
                    Else
                        Me.BarEditarAEO.EditValue = String.Format("{0} {1} {2}", Me.BarEditarAEO.EditValue, "a", book_document.dtDet.Rows(0)("Observaciones"))
                    End If
                Next
                ' The joined text is kept in state_fv and passed to the control as the old text.
                Me.state_fv = CStr(BarEditarAEO.EditValue)
                Me.cf.SetOldText(Me.state_fv)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Libro de facturas fijas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the editor's Acept event. If the control's configuration is valid, it writes the
    ''' control's new text into Observaciones of every checked document; if not, it only shows a
    ''' message.
    ''' </summary>
    Private Sub Aplicar()
        If Me.cf.ConfigurationIsValid Then ' prevents from doing anything if the data is not ok
            ' This blank check uses the text already in the bar item, before the new text is
            ' assigned. When that text is blank, nothing is saved, but the popup still closes.
            If Not String.IsNullOrWhiteSpace(CStr(Me.BarEditarAEO.EditValue)) Then
                If MessageBox.Show("¿Cambiar la descripción de las facturas?", "Libro de facturas fijas", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim m_splashForm As New SplashScreenManager(Me, GetType(WaitForm1), False, False)
                    Try
                        m_splashForm.ShowWaitForm()
                        m_splashForm.SetWaitFormCaption("Leyendo las Facturas Fijas seleccionadas")
                        m_splashForm.SetWaitFormDescription("Procesando ... ")
                        Dim i As Integer
                        Dim book As New CLS_Book
                        Dim book_document As New CLS_Book_Document(book.GetBook("001-FACT-FIJ-PROC"))

                        ' The control's new text replaces the bar text, and that value is what
                        ' each document receives.
                        Me.BarEditarAEO.EditValue = Me.cf.getNewtext()
                        For i = 0 To Me.m_GridChekMarkSelection.SelectedCount - 1
                            m_splashForm.SetWaitFormCaption(String.Format("Capturando Factura Fija {0} de {1}", i + 1, m_GridChekMarkSelection.SelectedCount))
                            ' DoEvents lets the wait form repaint its caption between saves.
                            Windows.Forms.Application.DoEvents()
                            book_document.SetNumDocto(CInt(m_GridChekMarkSelection.GetSelectedRow(i)("IdNumDocto")))
                            ' Only detail row 0 is changed, and each document is saved on its own,
                            ' so an exception leaves earlier documents already saved.
                            book_document.dtDet.Rows(0)("Observaciones") = Me.BarEditarAEO.EditValue
                            book_document.Save()
                        Next
                    Finally
                        ' The wait form is always closed and disposed, even when a save throws;
                        ' the exception then goes on to whatever raised Acept.
                        If m_splashForm.IsSplashFormVisible Then
                            m_splashForm.CloseWaitForm()
                        End If
                        m_splashForm.Dispose()
                        m_splashForm = Nothing
                    End Try
                End If
                ' Runs after both a Yes and a No answer, so the editor mode always ends here.
                Call Me.CerrarEditar()
            End If
            ' The popup is closed even when CerrarEditar has already closed it, as long as it
            ' still reports an owner editor.
            If Me.PopupControlContainerEdit2.PopupControl.OwnerEdit IsNot Nothing Then
                DirectCast(Me.PopupControlContainerEdit2.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
            End If
        Else
            MessageBox.Show("Se necesita información valida, no se hace nada")
        End If
    End Sub

    ''' <summary>
    ''' Leaves supervisor editor mode. It restores the button's caption and visibility, hides the
    ''' bar item, re-enables the grid and clears both the bar text and state_fv. The Cancel event
    ''' and Aplicar both call it.
    ''' </summary>
    Private Sub CerrarEditar()
        Me.BarEditarAEO.EditValue = String.Empty
        Me.btnEditar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        If Me.PopupControlContainerEdit2.PopupControl.OwnerEdit IsNot Nothing Then
            DirectCast(Me.PopupControlContainerEdit2.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        End If
        Me.BarEditarAEO.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.GridControl.Enabled = True
        Me.btnEditar.LargeImageIndex = 13
        Me.btnEditar.Caption = "Editor de Supervisor"
        Me.BarEditarAEO.EditValue = Nothing
        Me.state_fv = String.Empty
    End Sub

    Private Sub AplicarReemplazarTexto()
        ' When the control reports that itSaveInfo is False, the user is asked to note the text.
        ' The mode closes in either case.
        If Not rt.itSaveInfo Then
            MessageBox.Show("Favor de anotar el texto captado en la glosa", "Libro de Facturas Fijas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.CerrarReemplazarTexto()
    End Sub

    ''' <summary>
    ''' Leaves text replacement mode. It clears the control's inputs, restores the toolbar button,
    ''' re-enables the grid and closes the popup if it is still attached to an editor.
    ''' </summary>
    Private Sub CerrarReemplazarTexto()
        rt.CleanControls()
        Me.BarReplaceTxt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnReemplazarTexto.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.GridControl.Enabled = True
        Me.btnReemplazarTexto.LargeImageIndex = 16
        Me.btnReemplazarTexto.Caption = "Aplicar"
        Me.BarReplaceTxt.EditValue = Nothing
        If Me.repositoryItemPopupContainerEdit1.PopupControl.OwnerEdit IsNot Nothing Then
            DirectCast(Me.repositoryItemPopupContainerEdit1.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        End If
    End Sub


End Class
End Namespace
