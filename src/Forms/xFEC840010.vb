' Lists the documents of book "EFC840010" in a banded DevExpress grid and lets the user create,
' edit, delete, print, export and bulk-update them. The Load handler prepares things in a fixed
' order: fixed documents, the lookup repository, grid data, the check-mark selection and the
' template id. Later handlers rely on dsBookElements and myGridMultiSelection, both set during
' that load. Most ribbon handlers share the inherited bEnableEvents flag as a re-entry guard,
' clearing it while they work and restoring it in Finally. Bulk updates load each checked row's
' document by its "Numero", change header or detail fields, save it and then reload the grid.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Global
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Reporting
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLogic
Imports LORVAVEX.PROCNASA.DataObjects.Exceptions
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.GridBandedCheckMarksSelection
Imports LORVAVEX.MINETRA.WinForms

Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports System.IO

Namespace Forms
Partial Public Class xFEC840010
    Inherits WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Dataset currently bound to the grid. LoadGridData and UpdateInformation replace it, so
    ''' BarButtonItem3's Update always acts on the dataset loaded most recently.
    ''' </summary>
    Private dsBookElements As CLS_BookDataset
    ''' <summary>
    ''' Check-mark selection over DevXGridView1. Only the Load handler creates it, and only when at
    ''' least one series exists, after the grid has data.
    ''' </summary>
    Private myGridMultiSelection As GridBandedCheckMarksSelection
    ''' <summary>
    ''' Grid layout file kept in a "LayOuts" folder under the application's startup path. Load
    ''' restores it and FormClosing overwrites it, so column changes persist between sessions.
    ''' </summary>
    Private _XML_LayOut As String = String.Format("{0}{1}", System.Windows.Forms.Application.StartupPath, "\LayOuts\xFEC840010.Layout.xml")
    ''' <summary>
    ''' Template id read from the general configuration. The value 0 means none, and the editor
    ''' forms receive it only when it is greater than 0.
    ''' </summary>
    Private _TemplateId As Integer = 0
    ''' <summary>
    ''' Comma-joined "Carta_Porte" text captured when the fixed-document panel opens. It is handed
    ''' to CTRL_FacFija and cleared again by CloseBancoPanel.
    ''' </summary>
    Private _oldTxt As String = String.Empty
    ''' <summary>
    ''' Popup control for editing "Carta_Porte". BarButtonItem1 creates a new one each time the
    ''' panel opens, and its Acept and Cancel events are wired to UpdatePazo and CloseBancoPanel.
    ''' </summary>
    Private myCTRL_FacFija As CTRL_FacFija
    ''' <summary>
    ''' Popup control for text replacement over the checked rows. BarButtonItem11 creates it, and
    ''' its Acept and Cancel events go to ReemplazarText and CleanControles.
    ''' </summary>
    Private myCTRL_ReemplazarTexto As CTRL_ReemplazarTexto
    ''' <summary>
    ''' Tracks whether groups are currently expanded, so BarButtonItem18 knows which way to toggle.
    ''' </summary>
    Private ExpandCollapsOptionBoolean As Boolean = False

#Region "Eventos"
    Private Sub Cancel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves on every close, including the first run, so the last column arrangement the user
        ' left becomes the layout restored next time.
        DevXGridView1.SaveLayoutToXml(_XML_LayOut)
    End Sub
    Private Sub Cancel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' bStart makes the initialization below run once even if Load is raised again.
        ' bEnableEvents blocks ribbon handlers while it runs.
        If (bStart) Then
            bStart = False
            If (bEnableEvents) Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                ' Lets the wait cursor and captions paint before the slow data calls begin.
                Application.DoEvents()
                FormNameBarStaticItem.Caption = MyBase.Name
                UserNameBarStaticItem.Caption = String.Empty
                Try
                    ' Shows the form before loading, so the user sees the window and its status
                    ' messages while the grid fills.
                    MyBase.Show()
                    Me.Size = New System.Drawing.Size(790, 580)
                    ' On first run there is no layout file yet, so the default layout is written
                    ' out to create it.
                    If File.Exists(_XML_LayOut) Then
                        DevXGridView1.RestoreLayoutFromXml(_XML_LayOut)
                    Else
                        DevXGridView1.SaveLayoutToXml(_XML_LayOut)
                    End If
                    Dim myCLS_SerieBAL As CLS_SerieBAL = New CLS_SerieBAL

                    Dim mySerieLista As List(Of CLS_SerieInfo) = myCLS_SerieBAL.GetSeries
                    ' Everything after this point, including creating myGridMultiSelection,
                    ' happens only when at least one series exists; otherwise only a message is
                    ' shown.
                    If (Not mySerieLista Is Nothing AndAlso mySerieLista.Count > 0) Then

                        'Creamos las facturas fijeas para recepcion de pagos
                        Dim CLS_FacturasFijasBAL1 As New CLS_FacturasFijasBAL

                        Me.SetProgramMessage("Creando Facturas de variables permanentes...")

                        ' Runs before LoadGridData, so any fixed documents this call creates are
                        ' already in the book when the grid reads it.
                        CLS_FacturasFijasBAL1.VerifyFacturasFijas()

                        ' The lookup repository is filled before the grid is bound, so lookup
                        ' columns show names rather than raw ids on the first paint.
                        Me.InitializeRepositoryItemForGridView()

                        Me.LoadGridData()
                        ' The selection object is attached only after the data source is set,
                        ' because it works on the view's loaded rows.
                        myGridMultiSelection = New GridBandedCheckMarksSelection(DevXGridView1)

                        'Obtenemos las vistas preconfiguradas
                        Dim CLS_GeneralConfigBAL As CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
                        Dim gralconfig As CLS_GeneralConfigInfo

                        CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                        ' The configuration object is created from the Satelites assembly but
                        ' typed as the CoreFoundation class, and it needs the system connection
                        ' string before it loads.
                        CLS_GeneralConfigBAL.ConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString

                        gralconfig = CLS_GeneralConfigBAL.LoadGeneralConfiguracion()
                        ' Stores the preconfigured view id that the create and edit handlers pass
                        ' to xEBC110014 when it is positive.
                        Me._TemplateId = gralconfig.IdVistaFacturasFijas

                    Else
                        MessageBox.Show("No existen empresas emisoras en el sistema.")
                    End If

                Catch ex As Exception
                    ' Any failure during setup lands here. The Finally block still clears the
                    ' status text and re-enables events.
                    MessageBox.Show(String.Format("No se pudo cargar la lista de folios. Error: {0}", (ex.Message)))
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the document editor in create mode for book "EFC840010". The grid is reloaded only
    ''' when the editor returns OK, so cancelling leaves the current rows as they are.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        ' Re-entry guard shared by the handlers: a second click while one is running does nothing
        ' until Finally sets the flag back.
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Creando una nueva relación.")

                Dim CLS_BookBAL As New CLS_Book()
                ' The book id is looked up by its key on every click rather than cached.
                Dim _BookClv As Integer = CLS_BookBAL.GetId("EFC840010")

                Dim frm As New WinForms.eBook.xEBC110014
                With frm
                    .BookId = _BookClv
                    ' Limits the editor to a single document for this operation.
                    .OnlyOneDocument = True

                    ' The editor is disposed when this block ends, after ShowDialog has returned.
                    Using (frm)
                        .WindowState = FormWindowState.Maximized
                        If (_TemplateId > 0) Then
                            .TemplateId = _TemplateId
                        End If
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            LoadGridData()
                        End If
                    End Using
                End With

            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo crear la nueva relación. Error: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the editor on the focused row's document. Nothing happens when no row is focused, for
    ''' example when the grid is empty.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                If (Not DevXGridView1.GetFocusedRow Is Nothing) Then
                    ' The document number is read from BandedGridColumn1 of the focused row and
                    ' converted with CInt, so a non-numeric value throws and is reported by the
                    ' Catch below.
                    Dim _NumDocto As Integer = CInt(DevXGridView1.GetFocusedRowCellValue(BandedGridColumn1))

                    Dim CLS_BookBAL As New CLS_Book()
                    Dim _BookClv As Integer = CLS_BookBAL.GetId("EFC840010")

                    Dim frm As New WinForms.eBook.xEBC110014
                    With frm
                        .BookId = _BookClv
                        .OnlyOneDocument = True
                        .DocumentNumber = _NumDocto

                        Using (frm)
                            If (_TemplateId > 0) Then
                                .TemplateId = _TemplateId
                            End If

                            .WindowState = FormWindowState.Maximized
                            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                LoadGridData()
                            End If

                        End Using
                    End With
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo cargar la relación para edición. Error: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the focused row's document after a Yes/No confirmation. The grid is reloaded only
    ''' after a successful delete.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                If (Not DevXGridView1.GetFocusedRow Is Nothing) Then
                    Dim _NumDocto As Integer = CInt(DevXGridView1.GetFocusedRowCellValue(BandedGridColumn1))
                    Dim response As DialogResult = MessageBox.Show(String.Format("¿Está usted seguro que desea eliminar la relación: {0}?", _NumDocto), "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If (response = DialogResult.Yes) Then
                        Me.SetProgramMessage("Eliminando los registros seleccionados.")
                        Dim _BookInfo As CLS_BookInfo = New CLS_Book().GetBook("EFC840010")
                        ' Builds a document handle for the book and positions it on the chosen
                        ' number before Delete, so only that document is removed.
                        Dim _Document = New CLS_Book_Document(_BookInfo)
                        _Document.SetNumDocto(_NumDocto)
                        Me.SetProgramMessage("Eliminando persona de acceso.")
                        _Document.Delete()
                        MessageBox.Show("Se eliminaron los registros seleccionados.", "Eliminar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.LoadGridData()
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo eliminar la relación. Error: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Pushes grid changes back through the dataset, then offers to close the form.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Moving focus to the ribbon takes it away from the grid, so a cell still being
                ' edited is posted into the dataset before Update runs.
                Me.RibbonControl.Focus()
                dsBookElements.Update()
                Dim result As DialogResult = MessageBox.Show("¿Desea actualizar la información de la pantalla?.", "Actualizar", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If (result = Windows.Forms.DialogResult.Yes) Then
                    ' Answering Yes closes the form, which also triggers the layout save in
                    ' FormClosing.
                    Me.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo actualizar la información. Error: {0}", (ex.Message)))
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Renews the validity date of every checked document. The user picks a series whose book
    ''' shares the template of book "EFC840010", and each document is copied to that series' book
    ''' before its dates move forward. The selection is cleared in Finally whether or not anything
    ''' was saved.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                If myGridMultiSelection.SelectedCount > 0 Then
                    Dim response As DialogResult = MessageBox.Show(String.Format("¿Está usted seguro que desea actualizar la fecha de vencimiento de los {0} registros seleccionados?", myGridMultiSelection.SelectedCount), "Actualizar fecha de vencimiento", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If response = DialogResult.Yes Then

                        Dim CLS_SerieBAL As New CLS_SerieBAL
                        Dim myLista As List(Of CLS_SerieInfo) = CLS_SerieBAL.GetSeries
                        ' With no series registered, nothing is shown except the message at the
                        ' end of this branch.
                        If (Not myLista Is Nothing AndAlso myLista.Count > 0) Then

                            Using Fclt As New LORVAVEX.PROCNASA.Forms.Generic.xFrmSimpleLookUpSelector()
                                Fclt.InstructionsLabelControl.Text = "Seleccione la serie de la cual tomara la nueva fecha de vencimiento"
                                Fclt.LabelControl.Text = "Serie:"
                                ' The lookup shows series by "Nombre" and returns the series "Id",
                                ' which is converted to Integer below.
                                Fclt.LookUpEdit.Properties.DataSource = myLista
                                Fclt.LookUpEdit.Properties.DisplayMember = "Nombre"
                                Fclt.LookUpEdit.Properties.ValueMember = "Id"
                                Fclt.LookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nombre"))

                                If Fclt.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                    If (Not Fclt.LookUpEdit.EditValue Is Nothing) Then

                                        Dim mySerieID As Integer = CType(Fclt.LookUpEdit.EditValue, Integer)

                                        Dim mySerieInfo As CLS_SerieInfo = CLS_SerieBAL.GetSerie(mySerieID)
                                        Dim myLibroBAL As New CLS_Book
                                        Dim mySerieBookInfo As CLS_BookInfo = myLibroBAL.GetBook(mySerieInfo.BookId)
                                        Dim myBookInfo As CLS_BookInfo = myLibroBAL.GetBook("EFC840010")
                                        Dim myCLS_Book_Document As CLS_Book_Document

                                        ' The copy target must use the same template as book
                                        ' "EFC840010"; otherwise the documents are left untouched.
                                        If mySerieBookInfo.TemplateId = myBookInfo.TemplateId Then
                                            XtraProgressControl1.Visible = True
                                            XtraProgressControl1.BringToFront()
                                            XtraProgressControl1.Reset()
                                            ' The progress bar has one step per checked row, and
                                            ' every row steps it whether or not the row passes
                                            ' VerifyVigencia.
                                            XtraProgressControl1.MaxValue = myGridMultiSelection.SelectedCount
                                            Application.DoEvents()

                                            Dim myCounter As Integer = 0
                                            For i = 0 To myGridMultiSelection.SelectedCount - 1
                                                Me.SetProgramMessage(String.Format("Actualizando la fecha de vencimiento: {0} de {1}", i + 1, myGridMultiSelection.SelectedCount))

                                                myCLS_Book_Document = New CLS_Book_Document(myBookInfo)
                                                ' Each iteration builds a fresh document object for
                                                ' the checked row's "Numero" and then reads its
                                                ' first header row, dtEnc.Rows(0).
                                                myCLS_Book_Document.SetNumDocto(CInt(myGridMultiSelection.GetSelectedRow(i)("Numero")))

                                                ' Rows rejected by VerifyVigencia (too early, or
                                                ' already renewed in this period) are skipped and
                                                ' not counted. The message for each rejected row
                                                ' comes from VerifyVigencia itself.
                                                If Me.VerifyVigencia(myCLS_Book_Document.dtEnc.Rows(0)) Then
                                                    ' The copy is made before any field is changed here,
                                                    ' so it carries the header values as they were
                                                    ' before this renewal.
                                                    myCLS_Book_Document.CopyDocumentTo(mySerieBookInfo.Id)

                                                    ' Stamping FechaCreacion with the current time is
                                                    ' what makes VerifyVigencia refuse a second renewal
                                                    ' in the same month or year.
                                                    myCLS_Book_Document.dtEnc.Rows(0)("FechaCreacion") = Now()
                                                    Dim _FacturaFechaVencimiento As DateTime = Now()
                                                    ' The next expiry is counted from the stored
                                                    ' "Tiempo_Vigencia" when it holds a valid date, and
                                                    ' from now otherwise.
                                                    If Not IsDBNull(myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia")) AndAlso IsDate(myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia")) Then
                                                        _FacturaFechaVencimiento = CDate(myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia"))
                                                    End If

                                                    Dim rVigencia As String = myCLS_Book_Document.dtEnc.Rows(0)("Carta_Intercambio").ToString

                                                    ' "Carta_Intercambio" holds the validity kind.
                                                    ' Examples: a monthly row whose stored expiry is in
                                                    ' month 3 moves to month 4. A quarterly row moves
                                                    ' from month 3 to month 6. An unlimited row gets
                                                    ' DBNull. Any other value keeps its old expiry but
                                                    ' is still saved with the new FechaCreacion.
                                                    Select Case rVigencia
                                                        Case cVigenciaMeses
                                                            myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia") = _FacturaFechaVencimiento.AddMonths(1)
                                                        Case cVigenciaAnios
                                                            myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia") = _FacturaFechaVencimiento.AddYears(1)
                                                        Case cVigenciaIlimitado
                                                            myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia") = System.DBNull.Value
                                                        Case cVigenciaTrimestres
                                                            myCLS_Book_Document.dtEnc.Rows(0)("Tiempo_Vigencia") = _FacturaFechaVencimiento.AddMonths(3)
                                                    End Select

                                                    myCLS_Book_Document.Save()

                                                    ' Counts only rows that were actually saved; this
                                                    ' count is the number reported in the message below.
                                                    myCounter += 1
                                                End If
                                                XtraProgressControl1.PerformStep()
                                                ' Keeps the progress bar and status text repainting
                                                ' during the loop.
                                                Application.DoEvents()
                                            Next

                                            ' Reloads after the loop so the grid shows the new
                                            ' dates.
                                            Me.LoadGridData()

                                            MessageBox.Show(String.Format("Se actualizaron {0} registros.", myCounter), "Actualizar fecha de vencimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Else
                                            MessageBox.Show("La serie debe ser del mismo tipo de comprobante")
                                        End If

                                    Else
                                        MessageBox.Show("No ha seleccionado ninguna serie de la cual tomar la forma de pago.")
                                    End If
                                End If
                            End Using

                        Else
                            MessageBox.Show("No existen series registradas.")
                        End If

                    End If
                Else
                    MessageBox.Show("Debe seleccionar al menos una relación para poder actualizar su fecha de vencimiento.")
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al actualizar las facturas. Error: {0}", ex.Message))
            Finally
                XtraProgressControl1.Visible = False
                ' Clearing the selection here means every run, whether successful, cancelled or
                ' failed, ends with no rows checked.
                myGridMultiSelection.ClearSelection()
                Me.SetProgramMessage(String.Empty)
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Este evento mostrara el panel para la busqueda de texto
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Unlike the create and edit handlers, this one never sets the wait cursor, though Finally
        ' still resets it.
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False

            Try
                Me.SetProgramMessage("Activando la busqueda de cadena de texto.")

                DevXGridView1.ShowFindPanel()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try

        End If
    End Sub
    Private Sub BarButtonItem13_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Imprimiendo....")

                ' Shows the grid's own print preview of the rows and layout currently displayed.
                Me.DevXGridView1.ShowPrintPreview()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try

        End If
    End Sub
    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        If (Me.bEnableEvents) Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Creando un archivo de Excel.")
                ' Exports the grid control's current view through CLS_Excel and opens the
                ' resulting file.
                CLS_Excel.ExportAndOpenExcelFile(DevXGridControl1)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        ' Reloads the whole book without the bEnableEvents guard, so it can run while another
        ' handler has events disabled.
        LoadGridData()
    End Sub
    ''' <summary>
    ''' Opens the popup panel for editing "Carta_Porte" on the checked rows. BarButtonItem9's
    ''' visibility serves as the "panel open" flag: the panel opens only when BarButtonItem9 is
    ''' hidden, and CloseBancoPanel hides it again.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            If Not DevXGridControl1.DataSource Is Nothing AndAlso _
                 myGridMultiSelection.SelectedCount > 0 AndAlso _
                 BarButtonItem9.Visibility = BarItemVisibility.Never Then
                ' While the panel is open, this button is hidden, BarButtonItem9 is shown and the
                ' grid is disabled, so the checked rows cannot change underneath the edit.
                BarButtonItem1.Visibility = BarItemVisibility.Never

                Dim BookBAL As New CLS_Book
                'Obtenemos la información relativa al libro EFC840010 [Facturas Fijas ]
                Dim myCLS_Book_Document As New CLS_Book_Document(BookBAL.GetBook("EFC840010"))
                BarButtonItem9.Visibility = BarItemVisibility.Always

                DevXGridControl1.Enabled = False
                BarButtonItem1.LargeImageIndex = 15
                BarButtonItem1.Caption = "Cerrar panel de seleccion."

                'Creamos el control contenedor
                Dim myContainer As New DevExpress.XtraEditors.PopupContainerControl
                ' A new CTRL_FacFija is created on every opening, and the handlers are attached to
                ' that new instance.
                myCTRL_FacFija = New CTRL_FacFija
                myCTRL_FacFija.Dock = DockStyle.Fill
                myContainer.Size = New Drawing.Size(370, 250)

                myContainer.Controls.Add(myCTRL_FacFija)
                ' Hosts the control inside the popup of RepositoryItemPopupContainerEdit2, which
                ' BarButtonItem9 opens.
                RepositoryItemPopupContainerEdit2.PopupControl = myContainer

                AddHandler myCTRL_FacFija.Acept, AddressOf UpdatePazo
                AddHandler myCTRL_FacFija.Cancel, AddressOf CloseBancoPanel

                ' Joins each checked document's first detail "Carta_Porte" with ", ". Example: two
                ' rows holding "A" and "B" give "A, B", starting from whatever text BarButtonItem9
                ' already holds.
                For i = 0 To myGridMultiSelection.SelectedCount - 1

                    ' The same document object is moved to each checked "Numero" in turn rather
                    ' than being recreated for each row.
                    myCLS_Book_Document.SetNumDocto(CInt(myGridMultiSelection.GetSelectedRow(i)("Numero")))

                    If (Not Me.BarButtonItem9.EditValue Is Nothing) AndAlso (Not String.IsNullOrEmpty(CStr(Me.BarButtonItem9.EditValue))) Then
                        Me.BarButtonItem9.EditValue = String.Format("{0}{1}{2}", Me.BarButtonItem9.EditValue, ", ", myCLS_Book_Document.dtDet.Rows(0)("Carta_Porte"))
                    Else
                        Me.BarButtonItem9.EditValue = String.Format("{0}", myCLS_Book_Document.dtDet.Rows(0)("Carta_Porte"))
                    End If
                Next

                ' Keeps the joined text so the control can show the previous value next to the new
                ' one.
                Me._oldTxt = CStr(BarButtonItem9.EditValue)

                myCTRL_FacFija.SetOldText(Me._oldTxt)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Actualizar tela de mensaje", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            ' Closes the wait form if one is still visible, so an exception cannot leave it on
            ' screen.
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Sub

#End Region

#Region "Inicializa el grid"
    ''' <summary>
    ''' Binds the grid to every header row of book "EFC840010". The empty filter means no
    ''' FechaCreacion restriction, unlike UpdateInformation.
    ''' </summary>
    Private Sub LoadGridData()
        Me.SetProgramMessage("Cargando información.")
        dsBookElements = New CLS_BookDataset("EFC840010", String.Empty)
        Me.DevXGridControl1.DataSource = dsBookElements.HeaderTable
        DevXGridControl1.RefreshDataSource()

        ' Columns are resized after each reload to fit the new contents.
        DevXGridView1.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Fills RepositoryItemLookUpEdit1 with a fixed table of four entries, so a stored integer
    ''' shows as its name; for example, 1 shows "Facturas" and 3 shows "Sin asignar".
    ''' </summary>
    Private Sub InitializeRepositoryItemForGridView()
        Me.SetProgramMessage("Cargando el repositorio.")

        ' The table is built in memory on each call and is not read from the database.
        Dim myMSC_CT_CarterIncidente As New DataTable("MSC_CT_CarteraIncidente")
        myMSC_CT_CarterIncidente.Columns.Add("Id", GetType(Integer))
        myMSC_CT_CarterIncidente.Columns.Add("Nombre", GetType(String))

        Dim row As DataRow = myMSC_CT_CarterIncidente.NewRow()

        row.Item(0) = 0
        row.Item(1) = "Cheques"
        myMSC_CT_CarterIncidente.Rows.Add(row)

        row = myMSC_CT_CarterIncidente.NewRow()

        row.Item(0) = 1
        row.Item(1) = "Facturas"
        myMSC_CT_CarterIncidente.Rows.Add(row)

        row = myMSC_CT_CarterIncidente.NewRow()

        row.Item(0) = 2
        row.Item(1) = "Notas de credito"
        myMSC_CT_CarterIncidente.Rows.Add(row)

        row = myMSC_CT_CarterIncidente.NewRow()

        row.Item(0) = 3
        row.Item(1) = "Sin asignar"
        myMSC_CT_CarterIncidente.Rows.Add(row)

        Me.RepositoryItemLookUpEdit1.DataSource = myMSC_CT_CarterIncidente
        Me.RepositoryItemLookUpEdit1.DisplayMember = "Nombre"
        Me.RepositoryItemLookUpEdit1.ValueMember = "Id"
    End Sub
#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Decides whether a header row may be renewed, based on its validity kind in
    ''' "Carta_Intercambio". A Nothing row gives False, and any kind not listed here, including the
    ''' quarterly one, gives True without checks. Each refusal shows its own message and returns
    ''' False straight away.
    ''' </summary>
    Private Function VerifyVigencia(ByVal dtRw As DataRow) As Boolean
        If Not dtRw Is Nothing Then

            Select Case dtRw.Item("Carta_Intercambio").ToString
                Case cVigenciaMeses
                    If (Not IsDBNull(dtRw.Item("Tiempo_Vigencia")) AndAlso IsDate(dtRw.Item("Tiempo_Vigencia"))) Then
                        Dim tv As Date = CType(dtRw.Item("Tiempo_Vigencia"), Date)
                        ' Refuses a monthly row whose expiry year is at least the current year and
                        ' whose expiry month is later than the current month. Example: expiry in
                        ' month 9 of this year while now is month 6 gives False.
                        If tv.Year >= Now.Year AndAlso tv.Month > Now.Month Then
                            MessageBox.Show(String.Format("La vigencia de la serie: {0} no puede ser actualizada, dado que aún no alcanza su fecha de vigencia.", dtRw.Item("Numero")))
                            Return False
                        End If
                    End If

                    If (Not IsDBNull(dtRw.Item("FechaCreacion")) AndAlso IsDate(dtRw.Item("FechaCreacion"))) Then
                        Dim d As Date = CType(dtRw.Item("FechaCreacion"), Date)
                        ' Refuses a monthly row created in the current month and year. This is the
                        ' stamp that BarButtonItem17 writes on each renewal.
                        If d.Year = Now.Year AndAlso d.Month = Now.Month Then
                            MessageBox.Show(String.Format("La vigencia de la serie: {0} no puede ser actualizada, dado que ya fue creada este mes.", dtRw.Item("Numero")))

                            Return False
                        End If
                    End If

                Case cVigenciaAnios

                    If (Not IsDBNull(dtRw.Item("Tiempo_Vigencia")) AndAlso IsDate(dtRw.Item("Tiempo_Vigencia"))) Then
                        Dim tv As Date = CType(dtRw.Item("Tiempo_Vigencia"), Date)
                        ' A yearly row is refused while its expiry year is later than the current
                        ' year.
                        If tv.Year > Now.Year Then
                            MessageBox.Show(String.Format("La vigencia de la serie: {0} no puede ser actualizada, dado que aún no alcanza su fecha de vigencia.", dtRw.Item("Numero")))

                            Return False
                        End If
                    End If

                    If (Not IsDBNull(dtRw.Item("FechaCreacion")) AndAlso IsDate(dtRw.Item("FechaCreacion"))) Then
                        Dim d As Date = CType(dtRw.Item("FechaCreacion"), Date)
                        ' A yearly row created at any time during the current year is refused.
                        If d.Year = Now.Year Then
                            MessageBox.Show(String.Format("La vigencia de la serie: {0} no puede ser actualizada, dado que ya fue creada este año.", dtRw.Item("Numero")))

                            Return False
                        End If
                    End If

                Case cVigenciaIlimitado
                    ' An unlimited row is refused whenever FechaCreacion holds a valid date. Only
                    ' a row with no creation date gets through to True.
                    If (Not IsDBNull(dtRw.Item("FechaCreacion")) AndAlso IsDate(dtRw.Item("FechaCreacion"))) Then
                        MessageBox.Show(String.Format("La vigencia de la serie: {0} no puede ser actualizada, dado que es ilimitada.", dtRw.Item("Numero")))

                        Return False
                    End If
            End Select

            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Reloads the grid filtered by the two date editors. It runs on every value change of either
    ''' editor, but filters only when both have a value.
    ''' </summary>
    Private Sub UpdateInformation()
        Try
            Dim myF1 As String = CType(BarEditItem1.EditValue, String)
            Dim myF2 As String = CType(BarEditItem2.EditValue, String)

            ' Overload resolution picks the String version of VerifyVigencia here, which
            ' rearranges the date text instead of checking a row.
            myF1 = VerifyVigencia(myF1)
            myF2 = VerifyVigencia(myF2)


            If Not BarEditItem1.EditValue Is Nothing AndAlso Not BarEditItem2.EditValue Is Nothing Then

                ' The filter compares FechaCreacion against the rearranged text of both bounds,
                ' and both bounds are inclusive.
                dsBookElements = New CLS_BookDataset("EFC840010", String.Format("FechaCreacion >= '{0}' AND FechaCreacion <= '{1}'", myF1, myF2))

                Me.DevXGridControl1.DataSource = dsBookElements.HeaderTable
                DevXGridControl1.RefreshDataSource()

                DevXGridView1.BestFitColumns()
            End If
        Catch ex As Exception
            ' Rethrows with the same message, and the EditValueChanged handler shows it to the
            ' user.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Turns slash-separated text "A/B/C" into "C-B-A" by reversing the three parts; for example
    ''' "1/2/3" becomes "3-2-1". Null or empty input is returned unchanged. Text with fewer than
    ''' three parts throws on the index, and anything past the third part is dropped.
    ''' </summary>
    Private Function VerifyVigencia(ByVal myString As String) As String
        If Not String.IsNullOrEmpty(myString) Then
            Dim myDDMMYY As String = String.Empty
            Dim mYYYY As String = String.Empty
            Dim mDD As String = String.Empty

            Dim mySpliteDate As String() = myString.Split(CChar("/"))

            myDDMMYY = mySpliteDate(2)
            mYYYY = mySpliteDate(1)
            mDD = mySpliteDate(0)

            Return String.Format("{0}-{1}-{2}", myDDMMYY, mYYYY, mDD)
        End If

        Return myString
    End Function

    ''' <summary>
    ''' Handles Acept from CTRL_FacFija by writing the control's new text into the first detail
    ''' "Carta_Porte" of every checked document, one save per document. If BarButtonItem9 is blank,
    ''' nothing is saved; only the popup closes and the panel stays open.
    ''' </summary>
    Private Sub UpdatePazo()
        ' ConfigurationIsValid's result is converted with CBool. A false result skips all saving
        ' and only shows a message.
        If CBool(Me.myCTRL_FacFija.ConfigurationIsValid()) Then
            If Not String.IsNullOrWhiteSpace(CStr(Me.BarButtonItem9.EditValue)) Then

                Dim response As DialogResult = MessageBox.Show("¿Está usted seguro que desea actualizar el encabezado de las relaciones?", "Actualizar", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If response = DialogResult.Yes Then
                    SplashScreenManager1.ShowWaitForm()
                    SplashScreenManager1.SetWaitFormCaption("Mostrando espere por favor.")
                    SplashScreenManager1.SetWaitFormDescription("Actualizando el encabezado de las Relaciones.")
                    Dim Bookbpo As New CLS_Book
                    Dim Boookdoc As New CLS_Book_Document(Bookbpo.GetBook("EFC840010"))
                    ' The new text is put in BarButtonItem9 first, and the loop copies that same
                    ' value into every document.
                    Me.BarButtonItem9.EditValue = Me.myCTRL_FacFija.getNewtext()
                    For i = 0 To myGridMultiSelection.SelectedCount - 1
                        Me.SplashScreenManager1.SetWaitFormCaption(String.Format("Actualizando relación {0} de {1}.", i + 1, myGridMultiSelection.SelectedCount))
                        System.Windows.Forms.Application.DoEvents()
                        ' One document object is repositioned on each checked "Numero" before its
                        ' detail row is changed and saved.
                        Boookdoc.SetNumDocto(CInt(myGridMultiSelection.GetSelectedRow(i)("Numero")))
                        Boookdoc.dtDet.Rows.Item(0)("Carta_Porte") = Me.BarButtonItem9.EditValue
                        Boookdoc.Save()
                    Next
                End If
                ' Runs after the Yes/No question whatever the answer, so answering No also closes
                ' the panel without saving.
                Me.CloseBancoPanel()


            End If
            ' Closes the popup through the editor that owns it; this is needed on the blank-text
            ' path, which skips CloseBancoPanel.
            CType(Me.RepositoryItemPopupContainerEdit2.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        Else
            MessageBox.Show("Error al obtener los datos del la plantilla.")
        End If


    End Sub

    ''' <summary>
    ''' Returns the ribbon to its closed-panel state: BarButtonItem9 is cleared and hidden,
    ''' BarButtonItem1 gets its caption and icon back, and the grid is enabled again. BarButtonItem1
    ''' reads BarButtonItem9's hidden state to allow the panel to open again.
    ''' </summary>
    Private Sub CloseBancoPanel()
        Me.BarButtonItem9.EditValue = String.Empty
        Me.BarButtonItem1.Visibility = BarItemVisibility.Always
        CType(Me.RepositoryItemPopupContainerEdit2.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        Me.BarButtonItem9.Visibility = BarItemVisibility.Never
        DevXGridControl1.Enabled = True
        BarButtonItem1.LargeImageIndex = 13
        BarButtonItem1.Caption = "Actualizar fecha de vencimiento"

        Me.BarButtonItem9.EditValue = Nothing
        _oldTxt = String.Empty
    End Sub

    ''' <summary>
    ''' Handles Acept from CTRL_ReemplazarTexto. The control does the saving itself and reports
    ''' through itSaveInfo; when nothing was saved, a message says so. The panel is reset either
    ''' way.
    ''' </summary>
    Private Sub ReemplazarText()
        If myCTRL_ReemplazarTexto.itSaveInfo = False Then
            MessageBox.Show("No se guardo ningún cambio.", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        CleanControles()
    End Sub

    ''' <summary>
    ''' Closed-panel reset for the text-replacement panel: BarButtonItem19 is hidden,
    ''' BarButtonItem11 is shown with its normal caption and icon, and the grid is re-enabled.
    ''' </summary>
    Private Sub CleanControles()
        myCTRL_ReemplazarTexto.CleanControls()

        Me.BarButtonItem19.Visibility = BarItemVisibility.Never
        Me.BarButtonItem11.Visibility = BarItemVisibility.Always
        DevXGridControl1.Enabled = True

        BarButtonItem11.LargeImageIndex = 16
        BarButtonItem11.Caption = "Actualizar texto"

        Me.BarButtonItem19.EditValue = Nothing
        ' The popup is closed only when an editor owns it, so calling this when the popup was
        ' never shown does not fail.
        If (Not Me.RepositoryItemPopupContainerEdit1.PopupControl.OwnerEdit Is Nothing) Then
            CType(Me.RepositoryItemPopupContainerEdit1.PopupControl.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        End If
    End Sub
#End Region

#Region "Ribbon Button Click"

    ''' <summary>
    ''' Wired to both date editors, so changing either one re-runs the filter. Errors from
    ''' UpdateInformation are shown here rather than raised further.
    ''' </summary>
    Private Sub Ribbon_UpdateInformationButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarEditItem1.EditValueChanged, BarEditItem2.EditValueChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.UpdateInformation()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Actualizar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BarButtonItem18_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        ' Toggles between expanding and collapsing every group and swaps the caption and icon to
        ' offer the opposite action next time.
        If ExpandCollapsOptionBoolean = False Then
            DevXGridView1.ExpandAllGroups()
            ExpandCollapsOptionBoolean = True
            BarButtonItem18.LargeImageIndex = 11
            BarButtonItem18.Caption = "Comprimir grupos"
        Else
            DevXGridView1.CollapseAllGroups()
            ExpandCollapsOptionBoolean = False
            BarButtonItem18.LargeImageIndex = 12
            BarButtonItem18.Caption = "Expandir grupos"

        End If
    End Sub

    ''' <summary>
    ''' Opens the text-replacement popup for the checked rows. It uses the same pattern as
    ''' BarButtonItem1, but BarButtonItem19's visibility serves as the open flag, and the selection
    ''' object is handed to the control so it can work on the checked rows itself.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            Me.Cursor = Cursors.WaitCursor
            If Not DevXGridControl1.DataSource Is Nothing AndAlso _
                myGridMultiSelection.SelectedCount > 0 AndAlso _
                BarButtonItem19.Visibility = BarItemVisibility.Never Then
                BarButtonItem11.Visibility = BarItemVisibility.Never


                Dim CLS_BookBAL As New CLS_Book
                'Obtenemos la información relativa al libro EFC840010 [Facturas Fijas ]
                Dim myCLS_Book_Document As New CLS_Book_Document(CLS_BookBAL.GetBook("EFC840010"))
                BarButtonItem19.Visibility = BarItemVisibility.Always

                DevXGridControl1.Enabled = False
                BarButtonItem11.LargeImageIndex = 15
                BarButtonItem11.Caption = "Cerrar panel de seleccion."

                'Creamos el control contenedor
                Dim myContainer As New DevExpress.XtraEditors.PopupContainerControl
                myCTRL_ReemplazarTexto = New CTRL_ReemplazarTexto
                myCTRL_ReemplazarTexto.Dock = DockStyle.Fill
                myContainer.Size = New Drawing.Size(300, 150)

                myContainer.Controls.Add(myCTRL_ReemplazarTexto)
                ' Hosts the new control in RepositoryItemPopupContainerEdit1; CleanControles later
                ' closes that popup through its owner editor.
                RepositoryItemPopupContainerEdit1.PopupControl = myContainer
                AddHandler myCTRL_ReemplazarTexto.Acept, AddressOf ReemplazarText
                AddHandler myCTRL_ReemplazarTexto.Cancel, AddressOf CleanControles

                ' Gives the control the live selection, so it sees the rows checked at the moment
                ' Acept is pressed.
                myCTRL_ReemplazarTexto.GridChekMarkSelection = myGridMultiSelection

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Actualizar tela de mensaje", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try

    End Sub

#End Region

End Class
End Namespace
