' Lists the fixed invoices stored in the "FEC840111" book and lets the user add, edit, delete,
' annotate, bulk-edit text and generate period invoices from them into a chosen serie. Load runs
' once: it restores the grid layout, verifies the fixed invoices, fills the grid through LoadData
' and attaches the check-mark selection that the bulk actions read. Editing actions load a
' CLS_Book_Document by its NumDocFacturaSinTalon, change header or detail rows, save, then call
' LoadData so oDS and the grid are rebuilt. Guarded handlers clear the shared bEnableEvents flag
' on entry and restore it in Finally, so clicks during work are ignored. The paste and
' find-and-replace popups disable the grid until their accept or cancel path restores the ribbon.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.PROCNASA.Forms.Generic
Namespace Forms
Partial Public Class xFEC840111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Atributos"

    ''' <summary>
    ''' Dataset replaced by every LoadData call. Its HeaderTable is the grid's data source,
    ''' LoadDataByDates swaps that table in place, and the close button calls Update on it, so
    ''' LoadData must have run before either of those paths.
    ''' </summary>
    Dim oDS As CLS_BookDataset

    ''' <summary>
    ''' Tracks the checked rows of GridViewFacturas. It is created in Load only when at least one
    ''' serie exists. Generate, paste, replace, copy-all and bulk delete read it through
    ''' SelectedCount and GetSelectedRow(i), and several of them clear it when they finish.
    ''' </summary>
    Dim oGridCheckMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridBandedCheckMarksSelection

    ''' <summary>
    ''' preferencias de la grilla
    ''' </summary>
    ''' <remarks></remarks>
    Private sFullFilePath As String = String.Format("{0}\{1}.xml", Application.StartupPath, GetType(xFEC840111).Name)

    ''' <summary>
    ''' Identificador del vista padre
    ''' </summary>
    ''' <remarks></remarks>
    Private iIDVistaPadre As Integer = 0

    ''' <summary>
    ''' Text assembled from the selected documents when the paste popup opens. It is handed to
    ''' CTRL_FacFija as the original text and reset to empty when the popup is dismissed through
    ''' RefreshDataSource.
    ''' </summary>
    Dim oOldText As String = String.Empty

    ''' <summary>
    ''' Recreated on every paste-button click that opens the popup. Its Acept event runs
    ''' AcceptControlValues and its Cancel event runs RefreshDataSource.
    ''' </summary>
    Private oCTRL_FacFija As CTRL_FacFija

    ''' <summary>
    ''' Recreated each time the replace popup opens. Its Acept and Cancel events both end in
    ''' CancelControlFindAndReplace, which restores the ribbon and re-enables the grid.
    ''' </summary>
    Private oCTRL_ReemplazarTexto As CTRL_ReemplazarTexto

    ''' <summary>
    ''' Header table name of the FEC840111 book, read once in Load and passed to the notes form
    ''' together with the document number.
    ''' </summary>
    Private sHeaderTableName As String
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Kept between clicks so an unsaved notes dialog can be shown again. It is replaced when it is
    ''' Nothing or was last cancelled, and set to Nothing after a note is saved.
    ''' </summary>
    Protected frmNotes As xEBN180021
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Backing value for RFC. LoadData reads it on every reload, so a change takes effect at the
    ''' next refresh.
    ''' </summary>
    Dim sRFC As String

    ''' <summary>
    ''' Backing value for FolioPedido. Zero or a negative number means no order folio was supplied.
    ''' </summary>
    Dim iFolioPedido As Integer

    ''' <summary>
    ''' True while every grid group is expanded. Only the group button reads and flips it.
    ''' </summary>
    Private bGroup As Boolean = False

    ''' <summary>
    ''' Set by the caller to restrict the list to one RFC. Nothing or an empty string makes LoadData
    ''' return all fixed invoices.
    ''' </summary>
    Public Property RFC() As String
        Get
            Return sRFC
        End Get
        Set(ByVal value As String)
            sRFC = value
        End Set
    End Property

    ''' <summary>
    ''' When positive, Load renames the generate button to "Agregar", and the generate loop writes
    ''' this value into idPedidoAsociado of each processed header that has that column.
    ''' </summary>
    Public Property FolioPedido() As Integer
        Get
            Return Me.iFolioPedido
        End Get
        Set(ByVal value As Integer)
            Me.iFolioPedido = value
        End Set
    End Property

    ''' <summary>
    ''' Filtrar las facturas por el rango de fechas de facturación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarEditItemDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarEditItemFrom.EditValueChanged, BarEditItemTo.EditValueChanged
        ' Handles a change to either end of the date range. LoadDataByDates queries only once both
        ' ends have a value, and any error it throws is shown here as an information box instead
        ' of escaping the event.
        Me.Cursor = Cursors.WaitCursor
        Try
            LoadDataByDates()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Actualizar la lista de facturas fijas.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnRefresh.ItemClick
        ' Rebuilds oDS and rebinds the grid, dropping any unsaved cell edits in the current table.
        LoadData()
    End Sub

    ''' <summary>
    ''' Writes the current grid layout to sFullFilePath, the XML file in the startup folder named
    ''' after this type, which Load restores the next time the form opens.
    ''' </summary>
    Private Sub xFEC840111_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'guardar la vista de la grilla
        Me.GridViewFacturas.SaveLayoutToXml(sFullFilePath)

    End Sub

    ''' <summary>
    ''' Carga de datos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub xFEC840111_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bStart makes the body run only on the first Load. Clearing bEnableEvents makes the
        ' guarded toolbar handlers ignore clicks until the Finally block below sets it back.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                ' Pumps pending messages so the wait cursor and the caption changes paint before
                ' the slower loading starts.
                Application.DoEvents()
                Me.FormNameBarStaticItem.Caption = Me.Name
                Me.UserNameBarStaticItem.Caption = String.Empty
                Try

                    ' The form is shown before the data loads so it paints while the work below
                    ' runs. The size is then fixed at 790 by 580 regardless of the designer size.
                    Me.Show()
                    Me.Size = New Size(790, 580)

                    ' On the first run the designer layout is written out, so there is always a
                    ' file to restore. Later runs restore whatever layout FormClosing saved.
                    If IO.File.Exists(sFullFilePath) Then
                        GridViewFacturas.RestoreLayoutFromXml(sFullFilePath)
                    Else
                        GridViewFacturas.SaveLayoutToXml(sFullFilePath)
                    End If

                    'Cargar lista de series
                    Dim _Series As List(Of CLS_SerieInfo) = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeries

                    'Verificar que se encuentre almenos una serie
                    If Not _Series Is Nothing AndAlso _Series.Count > 0 Then

                        'Instanciar la clase que verifica que todas las facturas fijas tengan registros dentro del periodo actual
                        Dim oFacturasFijas As New CLS_FacturasFijasBAL

                        'inicializar valores de las facturas fijas correctas
                        SetProgramMessage("Verificando Facturas Fijas...")
                        ' Runs before LoadData, so the grid shows the fixed invoices as they stand
                        ' after verification.
                        oFacturasFijas.VerifyFacturasFijas()
                        ' Fills the actions lookup before the grid is bound. That lookup does not
                        ' depend on the grid data.
                        LoadComboControlValues()
                        LoadData()
                        ' Created after LoadData so the check-mark column attaches to a view that
                        ' already has rows. When there are no series this line is never reached
                        ' and the field stays Nothing.
                        oGridCheckMarksSelection = New LORVAVEX.MINETRA.WinForms.Common.GridBandedCheckMarksSelection(Me.GridViewFacturas)

                        'CARGAR LA VISTA DEL SISTEMA BASE PARA REALIZAR EL MOSTRADO DE LAS FACTURAS
                        Dim tmpConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                        ' The connection string must be set before LoadGeneralConfiguracion is
                        ' called on the config object.
                        tmpConfig.ConnectionString = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString
                        Dim objConfiguration As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

                        objConfiguration = tmpConfig.LoadGeneralConfiguracion()
                        ' IdVistaFacturasFijas becomes the TemplateId passed to the document
                        ' editor in add and edit. A value of zero or less leaves the editor's own
                        ' template in place.
                        iIDVistaPadre = objConfiguration.IdVistaFacturasFijas
                        LoadPermissions()
                        ' The header table name is looked up here so the notes button does not
                        ' repeat the book query on each click.
                        Dim oCLS_BookInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = New CLS_Book().GetBook("FEC840111")
                        sHeaderTableName = oCLS_BookInfo.HeaderTableName
                        ' With an order folio supplied, the generate button is relabelled. It
                        ' still runs the same handler.
                        If FolioPedido > 0 Then _
                            Me.BarBtnGenerate.Caption = "Agregar"


                    Else
                        ' Without series none of the loading above runs, so oDS, the check-mark
                        ' selection, the template id and the permissions all stay unset.
                        MessageBox.Show("No existen Series Registradas")
                    End If
                Catch ex As Exception
                    ' The exception text is placed where {0} sits in the message, so the user sees
                    ' the specific cause.
                    MessageBox.Show(String.Format("No ha sido posible cargar la configuración de la ventana.{0}Contáctese con el administrador del Sistema.", ex.Message))
                Finally
                    Me.SetProgramMessage(String.Empty)
                    ' Restored here whatever the outcome, so the toolbar works even after a failed
                    ' load.
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nueva Factura Fija, elección de periodo de acuerdo al cliente.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks> </remarks>
    Private Sub BarBtnAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAdd.ItemClick
        ' Opens the generic document editor on the FEC840111 book for one new document. The grid
        ' reloads only when the editor closes with OK.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Preparando Factura Fija...")
                ' The numeric book id is resolved from the book key on each click, not cached.
                Dim iID As Integer = New CLS_Book().GetId("FEC840111")
                Using xForm As New xEBC110014 With {.BookId = iID, .OnlyOneDocument = True}
                    xForm.WindowState = FormWindowState.Maximized
                    ' The stored template id is passed on only when Load obtained a positive value
                    ' from the general configuration.
                    If iIDVistaPadre > 0 Then
                        xForm.TemplateId = iIDVistaPadre
                    End If

                    If xForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        LoadData()
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar agregar nueva capuras de  cobranzas." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Editar facturas fijas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnEdit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnEdit.ItemClick
        ' Opens the focused row's document in the editor by passing its number as DocumentNumber.
        ' When no row has focus the handler does nothing.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Me.GridViewFacturas.GetFocusedRow IsNot Nothing Then
                    ' The cell value is converted implicitly to Integer. A DBNull or a non-numeric
                    ' value raises an exception, which is reported by the catch below.
                    Dim iNumDocto As Integer = Me.GridViewFacturas.GetFocusedRowCellValue(Me.GridClmnNumDoc)
                    Dim iID As Integer = New CLS_Book().GetId("FEC840111")
                    Using xForm As New xEBC110014 With {.BookId = iID, .OnlyOneDocument = True, .DocumentNumber = iNumDocto}
                        If iIDVistaPadre > 0 Then
                            xForm.TemplateId = iIDVistaPadre
                        End If
                        xForm.WindowState = FormWindowState.Maximized
                        If xForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            Me.LoadData()
                        End If
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar editar la fe." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Borrar facturas paga facutura actual
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnDel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnDel.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Me.GridViewFacturas.GetFocusedRow IsNot Nothing Then
                    Dim iNumDocto As Integer = Me.GridViewFacturas.GetFocusedRowCellValue(Me.GridClmnNumDoc)
                    ' The folio in the question is the same number that is deleted, so the user
                    ' confirms the exact document.
                    If MessageBox.Show(String.Format("¿Desea Eliminar la Factura Fija con Folio: {0}?", iNumDocto), "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        SetProgramMessage("Eliminando Factura Fija...")
                        ' Deletion goes through a CLS_Book_Document bound to the FEC840111 book
                        ' and positioned with SetNumDocto, not through the grid's data table.
                        Dim oCLS_BookInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = New CLS_Book().GetBook("FEC840111")
                        Dim oCLS_Book_Document As New CLS_Book_Document(oCLS_BookInfo)
                        oCLS_Book_Document.SetNumDocto(iNumDocto)
                        SetProgramMessage("Eliminar Factura Fija...")
                        oCLS_Book_Document.Delete()
                        ' The success box appears before LoadData, so the deleted row stays
                        ' visible until the user dismisses it.
                        MessageBox.Show("Factura Fija eliminada.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.LoadData()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar eliminar la captura de cobranzas." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Cerrar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnClose.ItemClick
        ' Saves pending dataset changes and then asks whether to close.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Moving focus to the ribbon takes focus off the grid, so a cell that is being
                ' edited is left before the dataset is updated.
                Me.RibbonControl.Focus()
                ' Update runs before the question, so edits are written even when the user answers
                ' No and stays.
                oDS.Update()
                If MessageBox.Show("¿Desea salir del programa?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                    Me.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al salir del programa." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Actualizar periodo de facturas marcadas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnGenerate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnGenerate.ItemClick
        ' Generates the current-period document for every checked fixed invoice. It copies each
        ' one into the book of a chosen serie, then advances its own billing and validity dates.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                'Verificar que se encuentren facturas marcadas
                If oGridCheckMarksSelection.SelectedCount > 0 Then
                    ' The count in the question is the number of checked rows. Each of them is
                    ' still filtered later by validarSiguentePeriodo.
                    If MessageBox.Show(String.Format("¿Desea generar el egreso {0} Factura(s) Fija(s) en el periodo actual?", oGridCheckMarksSelection.SelectedCount), "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        'instanciar el objeto serie para conocer el libro de las series
                        Dim oSerieBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL

                        'Cargar lista de series
                        Dim _Series As List(Of CLS_SerieInfo) = oSerieBAL.GetSeries

                        'Verificar que se encuentre almenos una serie
                        If Not _Series Is Nothing AndAlso _Series.Count > 0 Then

                            ' The selector form is disposed by Using whether the user confirms or
                            ' cancels.
                            Using xFrmLookUpForm As New LORVAVEX.PROCNASA.Forms.Generic.xFrmSimpleLookUpSelector

                                'Mostrar noticia
                                xFrmLookUpForm.InstructionsLabelControl.Text = "Seleccione una Serie para Continuar."
                                xFrmLookUpForm.LabelControl.Text = "Seleccione una Serie:"

                                'Enlazar lookupedit
                                xFrmLookUpForm.LookUpEdit.Properties.DataSource = _Series
                                ' The lookup shows each serie's Name and returns its Id as
                                ' EditValue, which is converted with CInt below.
                                xFrmLookUpForm.LookUpEdit.Properties.DisplayMember = "Name"
                                xFrmLookUpForm.LookUpEdit.Properties.ValueMember = "Id"

                                'Mostrar columnas
                                xFrmLookUpForm.LookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name"))

                                'Verificar que se haya confirmado la configuración de la factura
                                If xFrmLookUpForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                                    'Validar que se haya capturado un valor correcto
                                    If Not xFrmLookUpForm.LookUpEdit.EditValue Is Nothing Then
                                        Dim iId As Integer = CInt(xFrmLookUpForm.LookUpEdit.EditValue)
                                        ' The full serie is fetched again by id to obtain its
                                        ' BookId.
                                        Dim oSerieInfoSelected As CLS_SerieInfo = oSerieBAL.GetSerie(iId)

                                        'SE LLENA EL DATASET DEL LIBRO
                                        Dim oCLS_Book As New CLS_Book
                                        ' The serie's book receives the copies, so its TemplateId
                                        ' must equal that of the FEC840111 book. Otherwise the
                                        ' whole batch is refused with a message.
                                        Dim infoFromSerieBook As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = oCLS_Book.GetBook(oSerieInfoSelected.BookId)
                                        Dim bookFacturasFijas As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = oCLS_Book.GetBook("FEC840111")

                                        If infoFromSerieBook.TemplateId = bookFacturasFijas.TemplateId Then

                                            'MOSTRAR CONTROL DE PROGRESO
                                            Me.FacturasProgressControl.Visible = True
                                            Me.FacturasProgressControl.BringToFront()
                                            Me.FacturasProgressControl.Reset()
                                            ' One step is made per checked row, saved or not, so
                                            ' the bar reaches its maximum when the loop ends.
                                            Me.FacturasProgressControl.MaxValue = oGridCheckMarksSelection.SelectedCount

                                            'Procesar cada factura
                                            Dim oBook_Document As CLS_Book_Document

                                            ' Lets the progress control paint before the first
                                            ' document loads.
                                            Application.DoEvents()
                                            ' Counts only rows that passed validarSiguentePeriodo
                                            ' and were saved. The final message reports this
                                            ' number, not the number checked.
                                            Dim iFacSuccess As Integer = 0

                                            ' Each pass builds a fresh document on the
                                            ' fixed-invoice book, positions it on the checked
                                            ' row's NumDocFacturaSinTalon and works on the first
                                            ' header row.
                                            For i As Integer = 0 To oGridCheckMarksSelection.SelectedCount - 1
                                                Me.SetProgramMessage(String.Format("Generando {0} de {1} Factura(s) Fija(s).", i + 1, oGridCheckMarksSelection.SelectedCount))
                                                'Crear nuevo documento
                                                oBook_Document = New CLS_Book_Document(bookFacturasFijas)
                                                'Cargar setup de la factura fija 
                                                oBook_Document.SetNumDocto(CInt(Me.oGridCheckMarksSelection.GetSelectedRow(i)("NumDocFacturaSinTalon")))

                                                'Insertar el folio del pedido
                                                Dim bal As New CLS_FacturasFijasBAL

                                                ' An order folio supplied by the caller takes
                                                ' priority. It is written only when the header table
                                                ' has an idPedidoAsociado column.
                                                If FolioPedido > 0 AndAlso oBook_Document.dtEnc.Columns.Contains("idPedidoAsociado") Then
                                                    oBook_Document.dtEnc.Rows(0).Item("idPedidoAsociado") = FolioPedido
                                                ElseIf oBook_Document.dtEnc.Rows(0).Item("DescripcionTipoComprobante").ToString <> "FACTURA" AndAlso oBook_Document.dtEnc.Rows(0).Item("DescripcionTipoComprobante").ToString <> "NOTA DE DEVOLUCION" Then
                                                    ' This question is asked once per qualifying row, so
                                                    ' a batch of five such rows can raise five prompts.
                                                    If MessageBox.Show("El folio de la factura fija se generará nuevamente, ¿desea continuar?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                                        ' GeneratePedido is given the fixed invoice's
                                                        ' document number, and its result becomes the
                                                        ' header's associated order id.
                                                        oBook_Document.dtEnc.Rows(0).Item("idPedidoAsociado") = bal.GeneratePedido(CInt(Me.oGridCheckMarksSelection.GetSelectedRow(i)("NumDocFacturaSinTalon")))
                                                    End If

                                                Else
                                                    ' Reached for FACTURA and NOTA DE DEVOLUCION rows
                                                    ' when no folio was written above. Whether the row
                                                    ' is still processed is decided by the validation
                                                    ' that follows.
                                                    MessageBox.Show("La factura no podra ser generada debido a que ya cuenta con pedidos asociados", "Atenciòn", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                End If

                                                ' Rows already billed in this period, or whose
                                                ' validity starts in a later period, are skipped
                                                ' here. Their message box appears inside
                                                ' validarSiguentePeriodo.
                                                If (validarSiguentePeriodo(oBook_Document.dtEnc.Rows(0))) Then
                                                    ' The copy into the serie book is requested before
                                                    ' the date columns below change. Those changes are
                                                    ' then saved through this same document object.
                                                    oBook_Document.CopyDocumentTo(infoFromSerieBook.Id)
                                                    ' Marks the fixed invoice as billed now.
                                                    ' validarSiguentePeriodo reads this column on the
                                                    ' next run to refuse a second billing in the same
                                                    ' period.
                                                    oBook_Document.dtEnc.Rows(0).Item("FechaFacturacion") = Now
                                                    Dim fechaVigenciaInicio As DateTime = Now

                                                    ' When VigenciaInicio is null or not a date, the
                                                    ' current time is used as the base for the next
                                                    ' validity start.
                                                    If Not IsDBNull(oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio")) AndAlso IsDate(oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio")) Then
                                                        fechaVigenciaInicio = CDate(oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio"))
                                                    End If

                                                    ' Example with a base month of 4: FACTURA moves it
                                                    ' to 5, TRIMESTRAL to 7, SEMESTRAL to 10, and
                                                    ' FACTURA ANUAL keeps the month and adds one to the
                                                    ' year. AddMonths clamps the day, so a day 31 moved
                                                    ' into a 30-day month becomes 30. NOTA DE DEVOLUCION
                                                    ' clears the column, and any other type leaves it
                                                    ' unchanged.
                                                    Select Case oBook_Document.dtEnc.Rows(0).Item("DescripcionTipoComprobante").ToString
                                                        Case "FACTURA"
                                                            oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio") = fechaVigenciaInicio.AddMonths(1)
                                                        Case "FACTURA ANUAL"
                                                            oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio") = fechaVigenciaInicio.AddYears(1)
                                                        Case "NOTA DE DEVOLUCION"
                                                            oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio") = DBNull.Value
                                                        Case "FACTURA TRIMESTRAL"
                                                            oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio") = fechaVigenciaInicio.AddMonths(3)
                                                        Case "FACTURA SEMESTRAL"
                                                            oBook_Document.dtEnc.Rows(0).Item("VigenciaInicio") = fechaVigenciaInicio.AddMonths(6)
                                                    End Select

                                                    ' Persists the new billing and validity dates of the
                                                    ' fixed invoice before the iFacSuccess counter is
                                                    ' incremented.
                                                    oBook_Document.Save()
                                                    iFacSuccess = iFacSuccess + 1
                                                End If

                                                'Avanzar progreso
                                                Me.FacturasProgressControl.PerformStep()
                                                Application.DoEvents()
                                            Next

                                            'Actualizar datos
                                            LoadData()

                                            ' Runs after LoadData, so the refreshed grid is
                                            ' already visible behind the message.
                                            MessageBox.Show(String.Format("Se han interpuesto {0} Facturas Fijas satisfactoriamente.", iFacSuccess), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Else
                                            MessageBox.Show("El Libro de la serie seleccionada no tiene la misma plantilla.")
                                        End If
                                    Else
                                        MessageBox.Show("Para poder continuar es necesario seleccionar una serie correcta.")
                                    End If
                                End If
                            End Using
                        Else
                            MessageBox.Show("No se encontraron series correctas.")
                        End If
                    End If
                Else
                    MessageBox.Show("Es necesario seleccionar Facturas Fijas.")
                End If
            Catch ex As Exception
                ' An exception stops the loop at the failing row. Rows saved before it stay saved.
                MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar generar el egreso masivo de las facturas fijas." & vbNewLine & "{0}", ex.Message))
            Finally
                'ocultar barra de progreso
                Me.FacturasProgressControl.Visible = False

                'limpiar selección
                Me.oGridCheckMarksSelection.ClearSelection()
                ' By this point the progress control has been hidden and the check marks cleared
                ' on every path, including a declined question or an error, so rows must be marked
                ' again before a retry.
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mostrar el panel de búsqueda
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnPrintReportExec(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnPrint.ItemClick
        ' Despite the handler name, it opens the grid's find panel. The wait cursor is not set
        ' here, only reset in Finally.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Me.SetProgramMessage("Cargando Informes...")
                Me.GridViewFacturas.ShowFindPanel()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Ver preliminar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnPreview.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Me.SetProgramMessage("Generando previa de impresión...")
                ' The preview is generated from the view's current layout, filters and grouping.
                Me.GridViewFacturas.ShowPrintPreview()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Exportar a Excel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarBtnExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExcel.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                SetProgramMessage("Exportando y abriendo archivo de Excel...")
                ' Exports the grid control as currently shown, then opens the file.
                CLS_Excel.ExportAndOpenExcelFile(GridFacturas)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Toggles between expanding and collapsing every group. It swaps the button's image index and
    ''' caption to show the opposite action next time.
    ''' </summary>
    Private Sub BarButtonItemGroup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnGroup.ItemClick
        If Not bGroup Then
            GridViewFacturas.ExpandAllGroups()
            BarBtnGroup.LargeImageIndex = 11
            BarBtnGroup.Caption = "UnGroup"
            bGroup = True
        Else
            GridViewFacturas.CollapseAllGroups()
            BarBtnGroup.LargeImageIndex = 12
            BarBtnGroup.Caption = "Agrupar Por"
            bGroup = False
        End If
    End Sub

    ''' <summary>
    ''' Opens a popup for editing the CampoLetra text of all checked documents at once. It needs
    ''' bound data and at least one checked row; otherwise nothing happens.
    ''' </summary>
    Private Sub BarButtonItemPaste_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPaste.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            If Not Me.GridFacturas.DataSource Is Nothing Then
                If Me.oGridCheckMarksSelection.SelectedCount > 0 Then
                    ' The popup field is hidden only when no paste session is open, so a second
                    ' session cannot start on top of the first.
                    If Me.PopupContainerEditPasteFac.Visibility = BarItemVisibility.Never Then
                        Me.BarButtonItemPaste.Visibility = BarItemVisibility.Never
                        Dim oBook As New CLS_Book
                        ' One document object is reused for every checked row by repositioning it
                        ' with SetNumDocto.
                        Dim oCls_Book_Document As New CLS_Book_Document(oBook.GetBook("FEC840111"))

                        'colocamos nuestro campo de turno.
                        Me.PopupContainerEditPasteFac.Visibility = BarItemVisibility.Always
                        ' The grid stays disabled so the checked rows cannot change while the
                        ' popup is open. RefreshDataSource re-enables it.
                        Me.GridFacturas.Enabled = False
                        Me.BarButtonItemPaste.LargeImageIndex = 15
                        Me.BarButtonItemPaste.Caption = "Pegar [CTRL+V]"
                        ' A new popup container and control are built on every opening and replace
                        ' the previous PopupControl of the repository item.
                        Dim oPopCtrl As New PopupContainerControl
                        oCTRL_FacFija = New CTRL_FacFija
                        oCTRL_FacFija.Dock = DockStyle.Fill
                        oPopCtrl.Size = New System.Drawing.Size(370, 250)
                        oPopCtrl.Controls.Add(oCTRL_FacFija)
                        Me.RepositoryItemPopupContainerEditPaste.PopupControl = oPopCtrl
                        ' Accept writes the edited text to every checked document, and Cancel
                        ' restores the ribbon without saving.
                        AddHandler oCTRL_FacFija.Acept, AddressOf Me.AcceptControlValues
                        AddHandler oCTRL_FacFija.Cancel, AddressOf Me.RefreshDataSource
                        ' Collects the first detail row's CampoLetra of each checked document. The
                        ' first text is used as is, and later ones are appended on new lines in
                        ' brackets, so texts A, B, C give "A", "[B]", "[C]" on three lines.
                        For i As Integer = 0 To oGridCheckMarksSelection.SelectedCount - 1
                            oCls_Book_Document.SetNumDocto(Me.oGridCheckMarksSelection.GetSelectedRow(i)("NumDocFacturaSinTalon"))
                            'generar campo de elección.
                            If Me.PopupContainerEditPasteFac.EditValue Is Nothing OrElse String.IsNullOrEmpty(Me.PopupContainerEditPasteFac.EditValue) Then
                                Me.PopupContainerEditPasteFac.EditValue = String.Format("{0}", oCls_Book_Document.dtDet.Rows(0)("CampoLetra"))
                            Else
                                Me.PopupContainerEditPasteFac.EditValue = String.Format("{0}{1}[{2}]", Me.PopupContainerEditPasteFac.EditValue, vbNewLine, oCls_Book_Document.dtDet.Rows(0)("CampoLetra"))
                            End If

                        Next
                        ' The combined text is kept as the original and also given to the control,
                        ' which receives it through SetOldText.
                        oOldText = Me.PopupContainerEditPasteFac.EditValue
                        Me.oCTRL_FacFija.SetOldText(Me.oOldText)
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            ' Closes a wait form left open by an earlier step, so the splash screen never outlives
            ' this handler.
            If Me.WaitScreenManager.IsSplashFormVisible Then
                Me.WaitScreenManager.CloseWaitForm()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the find-and-replace popup for the checked rows. Like paste, it needs bound data and
    ''' at least one checked row, and it disables the grid until the popup is dismissed.
    ''' </summary>
    Private Sub BarButtonItemActionUpdate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemActionUpdate.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            If Not Me.GridFacturas.DataSource Is Nothing Then
                If Me.oGridCheckMarksSelection.SelectedCount > 0 Then
                    ' The hidden edit field marks that no replace session is open, which keeps two
                    ' sessions from overlapping.
                    If Me.BarEditItemFindAndReplace.Visibility = BarItemVisibility.Never Then
                        Me.BarButtonItemActionUpdate.Visibility = BarItemVisibility.Never
                        Dim oBook As New CLS_Book
                        Dim oCls_Book_Document As New CLS_Book_Document(oBook.GetBook("FEC840111"))

                        'colocamos nuestro campo de turno.
                        Me.BarEditItemFindAndReplace.Visibility = BarItemVisibility.Always
                        Me.GridFacturas.Enabled = False
                        Me.BarButtonItemActionUpdate.LargeImageIndex = 15
                        Me.BarButtonItemActionUpdate.Caption = "Pegar [CTRL+V]"
                        Dim oPopCtrl As New PopupContainerControl
                        oCTRL_ReemplazarTexto = New CTRL_ReemplazarTexto
                        oCTRL_ReemplazarTexto.Dock = DockStyle.Fill
                        ' A fresh popup container and control are created per opening and replace
                        ' the previous popup of the repository item.
                        oPopCtrl.Size = New System.Drawing.Size(300, 150)
                        oPopCtrl.Controls.Add(oCTRL_ReemplazarTexto)
                        Me.RepositoryItemPopupContainerEditFindAndReplace.PopupControl = oPopCtrl
                        AddHandler oCTRL_ReemplazarTexto.Acept, AddressOf Me.AcceptControlValuesFindAndReplace
                        AddHandler oCTRL_ReemplazarTexto.Cancel, AddressOf Me.CancelControlFindAndReplace
                        ' The control receives the selection object itself and works on the
                        ' checked rows directly. This form only reacts to its Acept and Cancel
                        ' events.
                        oCTRL_ReemplazarTexto.GridChekMarkSelection = oGridCheckMarksSelection

                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            If Me.WaitScreenManager.IsSplashFormVisible Then
                Me.WaitScreenManager.CloseWaitForm()
            End If
        End Try
    End Sub

#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' Rebuilds the fixed-invoice list from scratch. Every action that changes documents calls it
    ''' afterwards.
    ''' </summary>
    Private Sub LoadData()
        SetProgramMessage("Cargando datos...")

        ' A new dataset on the FEC840111 book replaces the previous one, which also drops any
        ' unsaved edits made in the grid.
        oDS = New CLS_BookDataset("FEC840111", String.Empty)

        Dim bal As New CLS_FacturasFijasBAL
        ' String.IsNullOrEmpty already covers Nothing, so an RFC that is Nothing or empty takes
        ' the unfiltered branch.
        If Not RFC Is Nothing AndAlso Not String.IsNullOrEmpty(RFC) Then
            Dim bookTable As String = New CLS_Book().GetBook("FEC840111").HeaderTableName
            ' Single quotes in the RFC are doubled before it is placed in the SQL text, so a value
            ' containing ' is sent as ''.
            oDS.HeaderTable = bal.GetFacturasFijas(String.Format("select * from {0} WHere RFC='{1}'", bookTable, RFC.Replace("'", "''")))
        Else
            ' Passing Nothing asks the business layer for all fixed invoices.
            oDS.HeaderTable = bal.GetFacturasFijas(Nothing)
        End If

        ' Rebinding and refreshing make the grid show the new table. BestFitColumns then sizes
        ' columns to the loaded rows.
        Me.GridFacturas.DataSource = oDS.HeaderTable
        Me.GridFacturas.RefreshDataSource()
        'ajustar columnas
        Me.GridViewFacturas.BestFitColumns()


    End Sub

    Private Sub LoadComboControlValues()
        SetProgramMessage("Cargando Opciones...")

        ' Builds the in-memory list behind the actions lookup with ids 0 to 4: copy, copy all,
        ' move all, mark all and unmark all. The editor stores the Id and shows the name column.
        Dim oTable As New DataTable("DescripcionTipoComprobante")
        oTable.Columns.Add("Id", GetType(Integer))
        oTable.Columns.Add("name", GetType(String))

        'Cargar nodos
        Dim oRow As DataRow
        'COPIAR
        oRow = oTable.NewRow()
        oRow.Item(0) = 0
        oRow.Item(1) = "Copiar"
        oTable.Rows.Add(oRow)

        'COPIAR TODO
        oRow = oTable.NewRow()
        oRow.Item(0) = 1
        oRow.Item(1) = "Copiar Todo"
        oTable.Rows.Add(oRow)

        'MOVER TODO
        oRow = oTable.NewRow()
        oRow.Item(0) = 2
        oRow.Item(1) = "Mover Todo"
        oTable.Rows.Add(oRow)

        'MARCAR TODO
        oRow = oTable.NewRow()
        oRow.Item(0) = 3
        oRow.Item(1) = "Marcar Todo"
        oTable.Rows.Add(oRow)

        'DESMARCAR TODO
        oRow = oTable.NewRow()
        oRow.Item(0) = 4
        oRow.Item(1) = "Desmarcar Todo"
        oTable.Rows.Add(oRow)

        'Asignar combocontrol
        RepositoryItemLookUpEditAcciones.DataSource = oTable
        RepositoryItemLookUpEditAcciones.DisplayMember = "name"
        RepositoryItemLookUpEditAcciones.ValueMember = "Id"
    End Sub

    ''' <summary>
    ''' Decides whether one fixed-invoice header may be generated in the current period. It shows
    ''' the reason in a message box and returns False when it may not.
    ''' </summary>
    Private Function validarSiguentePeriodo(ByVal row As DataRow) As Boolean
        If Not row Is Nothing Then
            ' The rules depend on DescripcionTipoComprobante. A type not listed here passes
            ' without checks.
            Select Case row.Item("DescripcionTipoComprobante").ToString
                Case "FACTURA"
                    If Not IsDBNull(row.Item("VigenciaInicio")) AndAlso IsDate(row.Item("VigenciaInicio")) Then
                        Dim fechaDeInicio As DateTime = CType(row.Item("VigenciaInicio"), DateTime)
                        ' Example: the current month is 3 and VigenciaInicio falls in month 5 of
                        ' this year, so the start lies in a later period and the row is refused. A
                        ' start in month 3 or earlier passes this check.
                        If fechaDeInicio.Year >= Now.Year Then
                            If fechaDeInicio.Month > Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} generará su Vigencia Inicio en el siguiente periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

                    ' A FechaFacturacion in the same year and month as now means this period was
                    ' already generated, which the generate loop records by setting that column to
                    ' Now.
                    If Not IsDBNull(row.Item("FechaFacturacion")) AndAlso IsDate(row.Item("FechaFacturacion")) Then
                        Dim fechaDeFacturacion As DateTime = CType(row.Item("FechaFacturacion"), DateTime)
                        If fechaDeFacturacion.Year = Now.Year Then
                            If fechaDeFacturacion.Month = Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} ya fué generada en este periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

                ' For annual invoices only years are compared. A start in a later year, or a
                ' billing date anywhere in the current year, blocks the row.
                Case "FACTURA ANUAL"
                    If Not IsDBNull(row.Item("VigenciaInicio")) AndAlso IsDate(row.Item("VigenciaInicio")) Then
                        Dim fechaDeInicio As DateTime = CType(row.Item("VigenciaInicio"), DateTime)
                        If fechaDeInicio.Year > Now.Year Then
                            MessageBox.Show(String.Format("La factura con Folio: {0} generará su Vigencia Inicio en el siguiente periodo", row.Item("NumDocFacturaSinTalon")))
                            Return False
                        End If
                    End If

                    If Not IsDBNull(row.Item("FechaFacturacion")) AndAlso IsDate(row.Item("FechaFacturacion")) Then
                        Dim fechaDeFacturacion As DateTime = CType(row.Item("FechaFacturacion"), DateTime)
                        If fechaDeFacturacion.Year = Now.Year Then
                            MessageBox.Show(String.Format("La factura con Folio: {0} ya fué generada en este periodo", row.Item("NumDocFacturaSinTalon")))
                            Return False
                        End If
                    End If


                ' A return note is generated once. Any valid billing date blocks it, whatever the
                ' period.
                Case "NOTA DE DEVOLUCION"
                    If Not IsDBNull(row.Item("FechaFacturacion")) AndAlso IsDate(row.Item("FechaFacturacion")) Then
                        MessageBox.Show(String.Format("La nota de descuento con folio {0} ya cuenta con fechade facturación", row.Item("NumDocFacturaSinTalon")))
                        Return False
                    End If

                ' Quarterly invoices use the same month-based checks as FACTURA. The three-month
                ' step applies only when the generate loop advances VigenciaInicio.
                Case "FACTURA TRIMESTRAL"
                    If Not IsDBNull(row.Item("VigenciaInicio")) AndAlso IsDate(row.Item("VigenciaInicio")) Then
                        Dim fechaDeInicio As DateTime = CType(row.Item("VigenciaInicio"), DateTime)
                        If fechaDeInicio.Year >= Now.Year Then
                            If fechaDeInicio.Month > Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} generará su Vigencia Inicio en el siguiente periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

                    If Not IsDBNull(row.Item("FechaFacturacion")) AndAlso IsDate(row.Item("FechaFacturacion")) Then
                        Dim fechaDeFacturacion As DateTime = CType(row.Item("FechaFacturacion"), DateTime)
                        If fechaDeFacturacion.Year = Now.Year Then
                            If fechaDeFacturacion.Month = Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} ya fué generada en este periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

                ' Semiannual invoices also use the month-based checks. The six-month step is
                ' applied by the generate loop, not here.
                Case "FACTURA SEMESTRAL"
                    If Not IsDBNull(row.Item("VigenciaInicio")) AndAlso IsDate(row.Item("VigenciaInicio")) Then
                        Dim fechaDeInicio As DateTime = CType(row.Item("VigenciaInicio"), DateTime)
                        If fechaDeInicio.Year >= Now.Year Then
                            If fechaDeInicio.Month > Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} generará su Vigencia Inicio en el siguiente periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

                    If Not IsDBNull(row.Item("FechaFacturacion")) AndAlso IsDate(row.Item("FechaFacturacion")) Then
                        Dim fechaDeFacturacion As DateTime = CType(row.Item("FechaFacturacion"), DateTime)
                        If fechaDeFacturacion.Year = Now.Year Then
                            If fechaDeFacturacion.Month = Now.Month Then
                                MessageBox.Show(String.Format("La factura con Folio: {0} ya fué generada en este periodo", row.Item("NumDocFacturaSinTalon")))
                                Return False
                            End If
                        End If
                    End If

            End Select

            ' Reached when no rule refused the row, including for unlisted types.
            Return True
        End If

        ' A missing row is never generated.
        Return False
    End Function

    ''' <summary>
    ''' Reloads the grid with fixed invoices whose FechaFacturacion lies between the two range
    ''' values. It reuses the oDS created by LoadData rather than building a new dataset.
    ''' </summary>
    Private Sub LoadDataByDates()
        Try
            'obtener fechas del rango
            Dim iCboControlKeyFrom As String = CStr(BarEditItemFrom.EditValue)
            Dim iCboControlKeyMove As String = CStr(BarEditItemTo.EditValue)
            'filtrar la grilla por fecha de facturación.
            iCboControlKeyFrom = validarSiguentePeriodo(iCboControlKeyFrom)
            iCboControlKeyMove = validarSiguentePeriodo(iCboControlKeyMove)
            ' Both ends must have a value. With only one set, the grid keeps its current rows.
            If Not BarEditItemFrom.EditValue Is Nothing AndAlso Not BarEditItemTo.EditValue Is Nothing Then
                Dim oBus As New CLS_FacturasFijasBAL

                Dim tableName As String = New CLS_Book().GetBook("FEC840111").HeaderTableName

                ' The reshaped range strings are placed inside quotes in the BETWEEN clause and
                ' compared by the database against FechaFacturacion.
                oDS.HeaderTable = oBus.GetFacturasFijas(String.Format("select * from {0} where FechaFacturacion between '{1}' and '{2}' ", tableName, iCboControlKeyFrom, iCboControlKeyMove))
                Me.GridFacturas.DataSource = oDS.HeaderTable
                Me.GridFacturas.RefreshDataSource()
                'ajustar columnas
                Me.GridViewFacturas.BestFitColumns()
            End If

        Catch ex As Exception
            ' Only the message is carried into the new exception. The date handler shows that
            ' message to the user.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Splits "/"-separated text into day, month and year parts and rebuilds it as
    ''' day/month/01/year. For example, DD/MM/YYYY becomes DD/MM/01/YYYY. Empty or Nothing input is
    ''' returned unchanged.
    ''' </summary>
    Private Function validarSiguentePeriodo(ByVal from As String) As String
        If Not String.IsNullOrEmpty(from) Then
            Dim day As String = String.Empty
            Dim month As String = String.Empty
            Dim year As String = String.Empty
            ' Fewer than three parts makes part(2) raise an exception, which reaches the date
            ' handler's message box through LoadDataByDates.
            Dim part() As String = from.Split("/"c)
            year = part(2)
            month = part(1)
            day = part(0)

            Dim newText As String = String.Format("{2}/{1}/01/{0}", year, month, day)
            Return newText
        Else
            Return from
        End If
    End Function

    ''' <summary>
    ''' Applies the paste popup's text to every checked document. It is raised by the control's
    ''' Acept event.
    ''' </summary>
    Private Sub AcceptControlValues()
        ' When the control reports an invalid configuration, nothing is saved and the popup stays
        ' open with a hint about the four-character minimum.
        If CBool(oCTRL_FacFija.ConfigurationIsValid) Then
            ' A blank field skips both saving and the reset, but the popup is still closed below.
            If Not String.IsNullOrWhiteSpace(Me.PopupContainerEditPasteFac.EditValue) Then
                If MessageBox.Show("¿Está Seguro de Cambiar el Texto?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Me.WaitScreenManager.ShowWaitForm()
                    Me.WaitScreenManager.SetWaitFormCaption("Espere un momento...")
                    Me.WaitScreenManager.SetWaitFormDescription("Actualizando Anotaciones")
                    Dim oBook As New CLS_Book
                    Dim oCLS_Book_Document As New CLS_Book_Document(oBook.GetBook("FEC840111"))
                    ' The new text from the control replaces the popup field first, and each
                    ' document then receives that field's value.
                    Me.PopupContainerEditPasteFac.EditValue = oCTRL_FacFija.getNewtext()
                    For i As Integer = 0 To Me.oGridCheckMarksSelection.SelectedCount - 1
                        Me.WaitScreenManager.SetWaitFormCaption(String.Format("Copiando {0} de {1} Facturas.", i + 1, Me.oGridCheckMarksSelection.SelectedCount))
                        Application.DoEvents()
                        oCLS_Book_Document.SetNumDocto(Me.oGridCheckMarksSelection.GetSelectedRow(i)("NumDocFacturaSinTalon"))
                        ' The whole CampoLetra of each document's first detail row is overwritten,
                        ' so all checked documents end up with the same text.
                        oCLS_Book_Document.dtDet.Rows(0).Item("CampoLetra") = Me.PopupContainerEditPasteFac.EditValue
                        ' Each document is saved inside the loop. An exception stops the loop with
                        ' earlier documents already saved.
                        oCLS_Book_Document.Save()
                    Next
                    If Me.WaitScreenManager.IsSplashFormVisible Then
                        Me.WaitScreenManager.CloseWaitForm()
                    End If
                End If
                ' Runs whether the user confirmed or declined, so both answers end the paste
                ' session.
                Me.RefreshDataSource()
            End If
            ' Closes the popup through its owning editor, which the repository item records as
            ' OwnerEdit.
            Me.RepositoryItemPopupContainerEditPaste.PopupControl.OwnerEdit.ClosePopup()
        Else
            MessageBox.Show("Para continuar debe tener al menos 4 caracteres")
        End If
    End Sub

    ''' <summary>
    ''' Ends a paste session by restoring the paste button and hiding the popup field, and clears
    ''' the stored original text. Despite its name it does not reload grid data.
    ''' </summary>
    Private Sub RefreshDataSource()

        ' The field is emptied before the popup closes and set to Nothing afterwards, so no
        ' leftover text remains for the next session's concatenation loop.
        Me.PopupContainerEditPasteFac.EditValue = String.Empty

        Me.BarButtonItemPaste.Visibility = BarItemVisibility.Always

        'Cerrar popup de copiado de facturas
        Me.RepositoryItemPopupContainerEditPaste.PopupControl.OwnerEdit.ClosePopup()

        'Ocultar el campo de pegado de facturas
        Me.PopupContainerEditPasteFac.Visibility = BarItemVisibility.Never

        ' Re-enables the grid that the paste button disabled, so rows can be checked again.
        Me.GridFacturas.Enabled = True

        Me.BarButtonItemPaste.LargeImageIndex = 13
        Me.BarButtonItemPaste.Caption = "Pegar"

        Me.PopupContainerEditPasteFac.EditValue = Nothing

        oOldText = String.Empty
    End Sub

    ''' <summary>
    ''' Ends a replace session. When the control reports nothing was saved, the user is told the
    ''' text matched the original.
    ''' </summary>
    Private Sub AcceptControlValuesFindAndReplace()
        If Not Me.oCTRL_ReemplazarTexto.itSaveInfo Then
            MessageBox.Show("El Texto es Igual a Original." & vbNewLine & "No se Actualizó ningúna Descripción", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        'Cerrar popup
        CancelControlFindAndReplace()

    End Sub

    ''' <summary>
    ''' Shared by accept and cancel. It clears the control, hides the replace field, restores the
    ''' button and re-enables the grid.
    ''' </summary>
    Private Sub CancelControlFindAndReplace()
        Me.oCTRL_ReemplazarTexto.CleanControls()

        'Ocultar el campo de reemplazo
        Me.BarEditItemFindAndReplace.Visibility = BarItemVisibility.Never

        'Mostrar el botón de reemplazo
        Me.BarButtonItemActionUpdate.Visibility = BarItemVisibility.Always

        Me.GridFacturas.Enabled = True

        Me.BarButtonItemActionUpdate.LargeImageIndex = 16
        Me.BarButtonItemActionUpdate.Caption = "Reemplazar Texto"

        Me.BarEditItemFindAndReplace.EditValue = Nothing

        ' The popup is closed only when an owning editor is recorded, so calling this before the
        ' popup has ever opened does not fail here.
        If Not Me.RepositoryItemPopupContainerEditFindAndReplace.PopupControl.OwnerEdit Is Nothing Then
            Me.RepositoryItemPopupContainerEditFindAndReplace.PopupControl.OwnerEdit.ClosePopup()
        End If
    End Sub
    ''' <summary>
    ''' se cargan los permisos del módulo de facturación.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadPermissions()
        ' Loads the user's permissions over this module. Entry 20 sets whether the delete button
        ' is enabled, and entry 24, when true, makes the type, validity-start and billing-date
        ' columns editable. On Nothing or an error the designer defaults stay.
        Try
            'Cargar permisos de usuario
            Dim UserPermission As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS = (New CLS_PermissionBAL).GetUserPermissionsOverFacturak
            If Not UserPermission Is Nothing Then
                Me.BarBtnDel.Enabled = UserPermission(20)
                If UserPermission(24) Then
                    Me.GridClmnTipoComprobante.OptionsColumn.ReadOnly = False
                    Me.GridClmnVigenciaInicio.OptionsColumn.ReadOnly = False
                    Me.GridClmnFechaFacturacion.OptionsColumn.ReadOnly = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al  intentar cargar los permisos de los usuarios." & vbNewLine & "{0}", ex.Message))
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens notes for the focused document and saves them on OK. It needs bound data and a focused
    ''' data row.
    ''' </summary>
    Private Sub BtnNotes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnNotes.ItemClick
        Try
            If Not Me.GridFacturas.DataSource Is Nothing AndAlso Me.GridViewFacturas.GetFocusedDataSourceRowIndex() >= 0 Then
                SetProgramMessage("Cargando notas del Documento...")
                ' An empty cell becomes document number 0. Otherwise the trimmed text is converted
                ' with CInt.
                Dim nDoctNumDoc As Integer = CInt(IIf(Me.GridViewFacturas.GetFocusedRowCellValue("NumDocFacturaSinTalon").ToString.Trim = String.Empty,
                                                 0, Me.GridViewFacturas.GetFocusedRowCellValue("NumDocFacturaSinTalon").ToString.Trim))
                'Create New Frm if Not exits
                If frmNotes Is Nothing OrElse frmNotes.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
                    ' A notes form that is not cancelled is reused as it is. A new one is built
                    ' for this table and document only when there is none or the last one was
                    ' cancelled.
                    frmNotes = New xEBN180021(sHeaderTableName, nDoctNumDoc)
                End If
                'Show Notes Frm
                frmNotes.ShowDialog(Me)
                ' On OK the form is given the current document number just before saving, then
                ' released, and the grid reloads.
                If Not frmNotes Is Nothing AndAlso frmNotes.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    frmNotes.Num_Doc = nDoctNumDoc
                    frmNotes.SaveNote()
                    frmNotes = Nothing
                    LoadData()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un Error al Guardar las Anotaciones." & vbNewLine & vbNewLine & "{0}", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True

        End Try
    End Sub
    ''' <summary>
    ''' Mostrar la vista previa de la factura seleccionada en la serie elegida.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnCopyAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnCopyAll.ItemClick
        ' Previews the focused fixed invoice as an invoice of a chosen serie. It needs a focused
        ' row and at most one checked row.
        Try
            Me.FacturasProgressControl.Visible = True
            Me.FacturasProgressControl.BringToFront()
            Me.FacturasProgressControl.Reset()
            ' The progress bar is shown with a maximum of one while the selector and preview run,
            ' and is hidden again in Finally.
            Me.FacturasProgressControl.MaxValue = 1
            Application.DoEvents()
            If Not Me.GridViewFacturas.GetFocusedDataSourceRowIndex() < 0 Then
                ' Zero or one checked rows are accepted. The focused row, not the checked one,
                ' supplies the document number.
                If oGridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo se puede seleccionar un documento para copiar todo, por favor desmarque {0} facturas para continuar.", vbNewLine), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim oSerieInfoSelected As CLS_SerieInfo
                    Dim _Series As List(Of CLS_SerieInfo)
                    Dim infoFromSerieBook As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo
                    Dim bookFacturasFijas As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo
                    Dim sBookTable As String
                    Dim iVendedorLibro As Integer
                    Dim oBusiness_Operacion As New CLS_OperacionBAL
                    Dim oBusiness_TipoComprobante As New CLS_TipoComprobanteBAL
                    Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo
                    Dim oSerieBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                    _Series = oSerieBAL.GetSeries
                    If Not _Series Is Nothing AndAlso _Series.Count > 0 Then
                        Using xFrmLookUpForm As New LORVAVEX.PROCNASA.Forms.Generic.xFrmSimpleLookUpSelector
                            'Mostrar noticia
                            xFrmLookUpForm.InstructionsLabelControl.Text = "Seleccione una Serie para Continuar."
                            xFrmLookUpForm.LabelControl.Text = "Seleccione una Serie:"
                            'Enlazar lookupedit
                            xFrmLookUpForm.LookUpEdit.Properties.DataSource = _Series
                            xFrmLookUpForm.LookUpEdit.Properties.DisplayMember = "Name"
                            xFrmLookUpForm.LookUpEdit.Properties.ValueMember = "Id"
                            'Mostrar columnas
                            xFrmLookUpForm.LookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name"))
                            'Verificar que se haya confirmado la configuración de la factura
                            If xFrmLookUpForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                'Validar que se haya capturado un valor correcto
                                If Not xFrmLookUpForm.LookUpEdit.EditValue Is Nothing Then
                                    Dim iId As Integer = CInt(xFrmLookUpForm.LookUpEdit.EditValue)
                                    oSerieInfoSelected = oSerieBAL.GetSerie(iId)
                                    'SE LLENA EL DATASET DEL LIBRO
                                    Dim oCLS_Book As New CLS_Book
                                    infoFromSerieBook = oCLS_Book.GetBook(oSerieInfoSelected.BookId)
                                    bookFacturasFijas = oCLS_Book.GetBook("FEC840111")
                                    ' As in generate, the serie's book must share the FEC840111
                                    ' book's template. Otherwise the preview is refused.
                                    If infoFromSerieBook.TemplateId = bookFacturasFijas.TemplateId Then
                                        'TABLA DEL LIBRO
                                        sBookTable = bookFacturasFijas.HeaderTableName
                                        'Campo para definir el ID TIPO LIBRO
                                        iVendedorLibro = bookFacturasFijas.Id
                                        ' An empty NumDocFacturaSinTalon becomes 0 before
                                        ' conversion, matching the notes handler.
                                        Dim nDocNumber As Integer = CInt(IIf(Me.GridViewFacturas.GetFocusedRowCellValue("NumDocFacturaSinTalon").ToString.Trim = String.Empty, 0, Me.GridViewFacturas.GetFocusedRowCellValue("NumDocFacturaSinTalon").ToString.Trim))
                                        ' The serie object returned by GetSerie gets the
                                        ' fixed-invoice book id, so GetOperacion below receives a
                                        ' serie whose BookId points at FEC840111.
                                        oSerieInfoSelected.BookId = iVendedorLibro
                                        ' The voucher type is looked up from the chosen serie's
                                        ' OperationType and is attached to the operation and
                                        ' handed to the preview.
                                        oTipoComprobanteInfo = oBusiness_TipoComprobante.GetTipoComprobante(oSerieInfoSelected.OperationType)
                                        Dim oOperacionInfo As CLS_OperacionInfo = oBusiness_Operacion.GetOperacion(oSerieInfoSelected, nDocNumber)
                                        ' The preview is dated now, whatever billing date the
                                        ' fixed invoice holds.
                                        oOperacionInfo.InvoiceDate = Now
                                        oOperacionInfo.TipoComprobante = oTipoComprobanteInfo
                                        oOperacionInfo.Serie = oSerieInfoSelected
                                        ' The operation, serie and voucher type are handed to the
                                        ' preview selector. Nothing is saved in this handler.
                                        CLS_FacturaPreview.ShowPreviewSelector(oOperacionInfo, oSerieInfoSelected, oTipoComprobanteInfo)
                                    Else
                                        MessageBox.Show("El Libro de la serie seleccionada no tiene la misma plantilla.")
                                    End If
                                End If
                            End If
                        End Using
                    End If
                End If
            Else
                MessageBox.Show("Es necesario seleccionar una factura")
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al copiar la configuración de la Factura." & vbNewLine & "{0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
            Me.FacturasProgressControl.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Si el usuario se equivocó y quiere borrar una factura, buscaryla 
    ''' y borrarla para crear una nueva
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnDeletePosting_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDeletePosting.ItemClick
        ' Gathers the checked document numbers and passes them to the frmGrabaCampo form with the
        ' FEC840111 book id, then reloads the grid.
        Try
            If oGridCheckMarksSelection.SelectedCount > 0 Then
                Dim listFact As String = String.Empty
                Dim idFac As Integer = New CLS_Book().GetId("FEC840111")
                For index As Integer = 0 To oGridCheckMarksSelection.SelectedCount - 1
                    ' Builds a comma-separated list of NumDocFacturaSinTalon, such as "12,15,20"
                    ' for three checked rows. Each row is read as a DataRowView.
                    listFact = listFact & IIf(String.IsNullOrEmpty(listFact), TryCast(oGridCheckMarksSelection.GetSelectedRow(index), DataRowView)("NumDocFacturaSinTalon"), String.Format(",{0}", TryCast(oGridCheckMarksSelection.GetSelectedRow(index), DataRowView)("NumDocFacturaSinTalon")))
                Next
                If Not String.IsNullOrEmpty(listFact) Then
                    ' The form receives the list as IdFactura and the book id as IDFacturaFija,
                    ' and is closed and disposed here after its dialog ends.
                    Dim form As New LORVAVEX.MINETRA.WinForms.frmGrabaCampo With {.IdFactura = listFact, .IDFacturaFija = idFac}
                    form.ShowDialog()
                    form.Close()
                    form.Dispose()
                    LoadData()
                    MessageBox.Show("Las facturas fijas se han borrado correctamente", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("No seleccionó ninguna factura para borrar", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("{0}", ex.Message))
        Finally
            ' The check marks are cleared on every path, including when nothing was selected or an
            ' error occurred.
            Me.oGridCheckMarksSelection.ClearSelection()
        End Try
    End Sub

End Class
End Namespace
