' Shows the issued invoices (or payroll receipts, when IsReciboNet is set) for a chosen year and
' month in a DevExpress grid, and lets the user view, export or open the rows they tick. Form_Load
' runs once: it loads the shared general configuration if needed, sets up the controls, restores
' the saved grid layout and builds the check-mark selection helper. btnCargar_Click picks a data
' source and query, removes rows whose series is restricted, and links each remaining invoice to
' its payment records by UUID in a two-table DataSet. The ribbon handlers pass the check-mark
' selection to mCLS_Invoices. Every handler sets bEnableEvents to False while it runs and resets
' it in Finally, so a second event arriving meanwhile is ignored.
Imports DevExpress.XtraPivotGrid.Data
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.WinForms.Common.GUI
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports DevExpress.XtraVerticalGrid.Rows
Imports LORVAVEX.MINETRA.WinForms.Common.GUI.GUIObjects
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Partial Public Class xFEC540111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents clmIdCFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmVersion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Serie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Folio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FechaExpedicion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit17 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents NombreReceptor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RFCReceptor As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents TipoDeComprobante As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Total As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents barXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EstatusCancelación As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EstatusTimbrado As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Created in Form_Load over grvFacturasEmitidas and passed to every view and export action; it
    ''' is cleared after each reload.
    ''' </summary>
    Private GridCheckMarksSelection1 As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

    ''' <summary>
    ''' Created in Form_Load; it restores the grid layout there, saves it in Form_Closing and
    ''' carries out the XML and PDF actions.
    ''' </summary>
    Private mCLS_Invoices As CLS_Invoices
    ''' <summary>
    ''' When this holds text, btnCargar_Click switches to the "WithOperation" queries, which also
    ''' take this value and, for CFDI 3.3, mComplemento.
    ''' </summary>
    Private mUUID As String
    Private mComplemento As String

    ''' <summary>
    ''' Read in Form_Load and btnCargar_Click to choose between the payroll-receipt and
    ''' issued-invoice window titles, so it must be set before the form loads.
    ''' </summary>
    Public Property IsReciboNet As Boolean

    Public Property ViewSeries As String

    Public Property FieldOperation As String

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' bStart limits the setup to the first Load, and bEnableEvents keeps other handlers from
        ' reacting while controls are being filled.
        If bStart Then

            bStart = False

            If bEnableEvents Then

                bEnableEvents = False

                Me.Cursor = Cursors.WaitCursor

                FormNameBarStaticItem.Caption = Name

                Try

                    ' Opens the grid's search panel by default; BarButtonFind_ItemClick reopens it
                    ' if the user closes it.
                    grvFacturasEmitidas.ShowFindPanel()

                    GridCheckMarksSelection1 = New GridCheckMarksSelection(grvFacturasEmitidas)

                    ' gGeneralConfig is shared, so it is loaded only when no other screen has
                    ' loaded it yet; btnCargar_Click repeats this check.
                    If gGeneralConfig Is Nothing Then
                        gGeneralConfig = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                    End If

                    InitializeControls()

                    InitializePeriods()

                    InitializeTypes()

                    LoadRepositoryEstatusCancelacion()

                    ' Starts the year selector at a fixed year; btnCargar_Click later rejects any
                    ' year of 2008 or earlier.
                    nscGeneralYear.Value = 2019

                    sedFolio.Text = String.Empty

                    ' Makes every column's auto-filter row match on substrings instead of on the
                    ' column's default condition.
                    For index As Integer = 0 To Convert.ToInt32(grvFacturasEmitidas.Columns.Count) - 1

                        grvFacturasEmitidas.Columns(index).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains

                    Next

                    ' Created after the columns are configured, and the saved layout is restored
                    ' right after it, so a stored layout can override those settings.
                    mCLS_Invoices = New CLS_Invoices

                    '' Restauración del layout

                    mCLS_Invoices.RestoreDevexpressLayout(Me, grvFacturasEmitidas)

                    ' IIf returns an Object, which is converted to the title string here.
                    Text = IIf(IsReciboNet = True, "Recibos de nomina emitidos", "Comprobantes emitidos")

                    ' The export-to-prints button is shown only when the configuration stores PDFs
                    ' in the database.
                    barExportarXMLAImpresiones.Visibility = IIf(gGeneralConfig.SavePDFInDB, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)


                Catch ex As Exception

                    MessageBox.Show(String.Format("Error al inicializar la pantalla de facturas emitidas. Error {0}",
                                                  ex.Message))

                Finally

                    ' Finally runs even after the error message, so the status text, the event
                    ' flag and the cursor are always restored.
                    SetProgramMessage(String.Empty)

                    bEnableEvents = True

                    Me.Cursor = Cursors.Default

                End Try

            End If

        End If

    End Sub

    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Stores the current column layout so the RestoreDevexpressLayout call in Form_Load can
        ' reapply it on the next opening.
        mCLS_Invoices.SaveDevexpressLayout(Me, grvFacturasEmitidas)

    End Sub

    ''' <summary>
    ''' Evento que se dispara cuando se pinta en forma especifica las filas del grid
    ''' </summary>
    ''' <param name="sender">los datos que se pintan en el grid</param>
    ''' <param name="e">Filas a las que se le agregan estado cuando son canceladas o no</param>
    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs)

        Dim view As GridView = CType(sender, GridView)

        ' Negative row handles belong to group rows and other non-data rows, which have no cell
        ' values to read.
        If e.RowHandle >= 0 Then

            ' Cancelled rows get a salmon-to-seashell fill, and this test runs first, so a
            ' cancelled row never gets the status colour below.
            If view.GetRowCellValue(e.RowHandle, view.Columns("Cancelada")) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            ElseIf Not IsDBNull(view.GetRowCellValue(e.RowHandle, view.Columns("EstatusCancelacion"))) Then

                ' Only an EstatusCancelacion of 6 gets the orange-to-light-yellow fill; other
                ' non-null values keep the default look.
                If CInt(view.GetRowCellValue(e.RowHandle, view.Columns("EstatusCancelacion"))) = 6 Then
                    e.Appearance.BackColor = Color.FromArgb(255, 200, 100)
                    e.Appearance.BackColor2 = Color.LightYellow
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Evento que muestra el registro si se ha cancelado
    ''' </summary>
    ''' <param name="sender">grid</param>
    ''' <param name="e">Lista de facturas Canceladas</param>
    Private Sub grvComplementosRecibidos_RowStyle(sender As Object, e As RowStyleEventArgs)

        Dim view As GridView = CType(sender, GridView)

        If e.RowHandle >= 0 Then

            ' Same cancellation colouring as GridView1_RowStyle, but without the
            ' EstatusCancelacion check.
            If view.GetRowCellValue(e.RowHandle, view.Columns("Cancelada")) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If

        End If

    End Sub

    ''' <summary>
    ''' Evento del boton XML
    ''' </summary>
    ''' <param name="sender">El datatable seleccionado</param>
    ''' <param name="e">Los datos se muestran en archivo xml</param>
    Private Sub barXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barXML.ItemClick

        ' The same guard pattern appears in every action handler: skip the click while another
        ' handler is running, then restore the flag and the cursor in Finally.
        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Preparando para visualizacion de los XML...")

                ' Passes the selection helper rather than row data, so the XML shown depends on
                ' which rows are checked in the grid.
                mCLS_Invoices.ShowXML(GridCheckMarksSelection1, Me)

            Catch ex As Exception

                MessageBox.Show(String.Format("Error al visualizar los XML: {0}",
                                              ex.Message))

            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Evento del boton PDF
    ''' </summary>
    ''' <param name="sender">El datatable seleccionado</param>
    ''' <param name="e">Los datos se muestran en archivo pdf</param>
    Private Sub barPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barPDF.ItemClick

        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Preparando para visualización de los archivos PDF...")

                ' Same flow as the XML button, but with mCLS_Invoices.ShowPDF.
                mCLS_Invoices.ShowPDF(GridCheckMarksSelection1, Me)

            Catch ex As Exception

                MessageBox.Show(String.Format("Error al visualizar los archivos PDF: {0}",
                                              ex.Message))

            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Evento del Boton de Exportar Excel
    ''' </summary>
    ''' <param name="sender">El datatable seleccionado</param>
    ''' <param name="e">Los datos se muestran en archivo excel</param>
    Private Sub barExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barExportarExcel.ItemClick

        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Preparando para la exportación de la información a Excel...")

                ' Exports from the grid control, so the file follows what the grid currently
                ' shows, including its find-panel and column filters.
                CLS_Excel.ExportAndOpenExcelFile(grdFacturasEmitidas)

            Catch ex As Exception

                MessageBox.Show(String.Format("Error al exportar la información a Excel: {0}",
                                              ex.Message))

            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Funcion del Boton con los filtros que se cargaran al grid
    ''' </summary>
    ''' <param name="sender">Datos que se mostraran en el Grid</param>
    ''' <param name="e">Se buscan los archivos que coinciden con los filtros</param>
    Private Sub btnCargar_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        ' Reloads the grid: it validates year and month, resolves the project database, runs the
        ' matching query, drops restricted series and binds a master table linked to its payment
        ' records.
        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor


            Try

                ' Shows the wait form only if it is not already open, and the Finally block closes
                ' it only if it is visible, so the two calls stay balanced.
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando información...")

                Dim mCLS_Comprobante As New CLS_ComprobanteBAL

                Dim mYear As Integer
                Dim mMonth As String
                Dim dtFacturasEmitidas As DataTable
                Dim dt As DataTable

                mYear = Convert.ToInt32(nscGeneralYear.Value)
                mMonth = FillMonth(sedFolio.Text)

                ' The title is set before validation, so it changes even when the year or month
                ' check then exits.
                Me.Text = String.Format("{0} CMU {1}",
                                        IIf(IsReciboNet = True,
                                            "Recibos de nomina emitidos en: ",
                                            "Comprobantes emitidos en: "),
                                        sedFolio.Text)

                ' For example, 2008 is rejected and 2009 is accepted; Exit Sub inside Try still
                ' runs the Finally block, which closes the wait form and resets the flags.
                If mYear <= 2008 Then
                    MessageBox.Show("Debe proporcionar un valor para el año mayor a 2008", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' mMonth is a string, so CDbl is needed for the comparison; a value of "0" shows
                ' the warning and stops the load.
                If CDbl(mMonth) <= 0 Then
                    MessageBox.Show("Debe proporcionar un valor para el mes", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                End If

                Dim cls As New CHK_NET.EntityObjects.CLS_ProjectInfo
                ' A non-blank result names the project directly, and the license service lookup
                ' below is skipped; cls then keeps the object created on the line above.
                Dim cfspProject As String = FindProjectSinfGuardata("eFacturas")

                ' With no project found, an IdSINFProject of 0 is first replaced by the global
                ' project code, then the project is read from the system, and the license proxy is
                ' asked only if that returns Nothing.
                If String.IsNullOrWhiteSpace(cfspProject) Then
                    If gGeneralConfig.IdSINFProject = 0 Then
                        gGeneralConfig.IdSINFProject = PROCNASA.GLOBAL.CONFIG.ProjectCode
                    End If

                    Dim proxy As New Chk_Net.BusinessLayer.CLS_LicenseServiceProxy

                    proxy.LicenseServiceActive()

                    cls = (New Chk_Net.BusinessLayer.CLS_Project).GetProjectFromSys(gGeneralConfig.IdSINFProject)

                    If cls Is Nothing Then
                        cls = proxy.GetProject(gGeneralConfig.IdSINFProject)
                    End If
                End If

                ' Chooses between the plain month query and the "WithOperation" query that also
                ' takes mUUID.
                If String.IsNullOrEmpty(mUUID.Trim) Then

                    ' For CFDI 3.3 the database is chosen in this order: the resolved project's
                    ' EbookDatabase when cls.Id > 0, then the project text found above, then the
                    ' generic query that takes no database argument.
                    If gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFDI_33 Then
                        If Not cls Is Nothing AndAlso cls.Id > 0 Then
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosTable33(mYear, CInt(mMonth), cls.EbookDatabase)
                        ElseIf Not String.IsNullOrWhiteSpace(cfspProject) Then
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosTable33(mYear, CInt(mMonth), cfspProject)
                        Else
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosTable(mYear, CInt(mMonth))
                        End If
                    Else
                        dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosTable(mYear, CInt(mMonth))
                    End If

                Else

                    ' Same three-way database choice as above, but the 3.3 queries also take mUUID
                    ' and mComplemento, while the generic query takes only mUUID.
                    If gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFDI_33 Then
                        If Not cls Is Nothing AndAlso cls.Id > 0 Then
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosWithOperationTable33(mYear, CInt(mMonth), mUUID, mComplemento, cls.EbookDatabase)
                        ElseIf Not String.IsNullOrWhiteSpace(cfspProject) Then
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosWithOperationTable33(mYear, CInt(mMonth), mUUID, mComplemento, cfspProject)
                        Else
                            dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosWithOperationTable(mYear, CInt(mMonth), mUUID)
                        End If
                    Else
                        dtFacturasEmitidas = mCLS_Comprobante.GetComprobantesEmitidosWithOperationTable(mYear, CInt(mMonth), mUUID)
                    End If

                End If

                SplashScreenManager1.SetWaitFormDescription("Aplicando filtros de seguridad...")

                Dim blnAgrego As Boolean = False

                If dtFacturasEmitidas IsNot Nothing Then

                    Dim mCLS_Series As New CLS_SerieBAL
                    ' Rows whose Serie matches a row of this table are collected for removal from
                    ' the grid.
                    Dim dtSeriesRestriccion As DataTable = mCLS_Series.GetSeriesPAG
                    Dim lstBorrar As New List(Of DataRow)
                    Dim uuids As String = String.Empty


                    ' Matching rows go into lstBorrar and are removed only after the loop, because
                    ' removing rows from a DataTable while a For Each runs over its Rows would
                    ' break the enumeration.
                    For Each rowFACTURAS As DataRow In dtFacturasEmitidas.Rows
                        For Each serieRestriccion As DataRow In dtSeriesRestriccion.Rows
                            If rowFACTURAS("Serie").ToString = serieRestriccion("Serie").ToString Then
                                lstBorrar.Add(rowFACTURAS)
                                blnAgrego = True
                            Else
                                blnAgrego = False
                            End If
                        Next
                        If Not blnAgrego Then


                            ' Builds one query from the kept UUIDs: with UUIDs A and B it gives
                            ' "SELECT 'A' as UUID UNION SELECT 'B'"; a single quote inside a UUID
                            ' is doubled so the literal stays intact.
                            If String.IsNullOrEmpty(uuids) Then
                                uuids = String.Format("SELECT '{0}' as UUID", rowFACTURAS("UUID").ToString.Replace("'", "''"))
                            Else
                                uuids = uuids & String.Format(" UNION SELECT '{0}'", rowFACTURAS("UUID").ToString.Replace("'", "''"))
                            End If


                        End If
                    Next

                    ' Runs the UUID list as a single lookup of the payment records linked to these
                    ' issued invoices, instead of one query per row.
                    dt = New CLS_RecepcionPagosBAL().GetComprobantesByUUIDs(uuids, CLS_ComprobanteInfo.eCFDDirection.Emitidos)

                    For Each item As DataRow In lstBorrar
                        dtFacturasEmitidas.Rows.Remove(item)
                    Next

                    ' An empty result can come back with no columns, so a UUID column is added so
                    ' that the relation below can be built.
                    If dt.Columns.Count = 0 Then
                        dt.Columns.Add("UUID", Type.GetType("System.Int32"))
                    End If

                    ' Adds a text column next to the numeric cancellation status, once only, and
                    ' fills it through CLS_CancelacionCFDI.GetEstatusCancelacion; rows with a null
                    ' status keep a null text.
                    If dtFacturasEmitidas.Columns.Contains("EstatusCancelacion") Then
                        If Not dtFacturasEmitidas.Columns.Contains("EstatusCancelacionString") Then
                            dtFacturasEmitidas.Columns.Add("EstatusCancelacionString", GetType(String))
                        End If

                        For Each item As DataRow In dtFacturasEmitidas.Rows
                            If Not IsDBNull(item("EstatusCancelacion")) Then
                                item("EstatusCancelacionString") = CLS_CancelacionCFDI.GetEstatusCancelacion(CInt(item("EstatusCancelacion")))
                            End If
                        Next
                    End If

                    ' The table names are needed because the grid is bound below by looking the
                    ' master table up by name.
                    dtFacturasEmitidas.TableName = "Complementos"
                    dt.TableName = "CRP"

                    Dim ds As New DataSet("Re_Pagos")

                    ds.Tables.Add(dtFacturasEmitidas)
                    ds.Tables.Add(dt)

                    ' Links each invoice to its payment rows by UUID; False means no key
                    ' constraints are created, so duplicate UUIDs or UUIDs with no match do not
                    ' raise errors.
                    Dim dc As New DataRelation("Existente", dtFacturasEmitidas.Columns("UUID"), dt.Columns("UUID"), False)

                    ds.Relations.Add(dc)

                    ' Binding the master table of a DataSet with a relation lets the grid show
                    ' each invoice's matching CRP rows as its detail rows.
                    grdFacturasEmitidas.DataSource = ds.Tables("Complementos")
                End If

            Catch exc As Exception
            Finally

                ' The grid rows were replaced, so earlier check marks would no longer refer to the
                ' loaded rows.
                GridCheckMarksSelection1.ClearSelection()

                SetProgramMessage(String.Empty)

                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub

    ''' <summary>Buscador</summary>
    ''' <param name="sender">grid de facturas</param>
    ''' <param name="e">Entrada de datos en el buscador</param>
    Private Sub BarButtonFind_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            ' Reopens the search panel that Form_Load showed at startup.
            grvFacturasEmitidas.ShowFindPanel()

        Catch ex As Exception

            MessageBox.Show("Error al buscar del formulario " + ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Evento de la opcion Exportar XML de la pestaña de Exportar
    ''' </summary>
    ''' <param name="sender">Los datos en el XML</param>
    ''' <param name="e">Los datos exportados</param>
    Private Sub Barbtnexportarxml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Preparando para exportar XML...")

                ' Unlike the view handlers, the export call receives only the selection helper and
                ' not the form.
                mCLS_Invoices.ExportXML(GridCheckMarksSelection1)

            Catch ex As Exception

                MessageBox.Show(String.Format("Error al exportar los XML: {0}",
                                              ex.Message))

            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Evento de la opcion Exportar PDF de la pestaña de Exportar
    ''' </summary>
    ''' <param name="sender">Los datos de los PDF's</param>
    ''' <param name="e">Los datos de los PDF's Exportados</param>
    Private Sub ExportarPDFsBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If bEnableEvents Then

            bEnableEvents = False

            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Preparando para exportar PDF's...")

                ' Same guard and cleanup pattern as the XML export, with mCLS_Invoices.ExportPDF.
                mCLS_Invoices.ExportPDF(GridCheckMarksSelection1)

            Catch ex As Exception

                MessageBox.Show(String.Format("Error al exportar los archivos PDF: {0}",
                                              ex.Message))

            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

End Class
