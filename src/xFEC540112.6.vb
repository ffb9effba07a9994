' Loads a year's issued invoices into the main grid and posts them as accounting policies.
' CargaFacturasPorAnio picks a data source, which is ObtenComprobantesAnio for CFDI 3.3
' configurations or the invoice business layer otherwise. It filters rows by Deducible, takes out
' rows whose series is a payment series, and binds a dataset that links each invoice to its
' payment records by UUID. btnContabilizar_ItemClick reads that bound table back from
' GridControl_M.DataSource, posts each row, exports the resulting header table to Excel and can
' save the policies. Both handlers use the shared bEnableEvents flag to block re-entry, and their
' Finally blocks reset it along with the wait form, cursor and grid selection.
Imports DevExpress.XtraSplashScreen

Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common

Partial Class xFEC540112
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Check-mark selection helper over the grid, cleared at the end of every load and posting.
    ''' </summary>
    Private _SelectionGrid As GridCheckMarksSelection
    ''' <summary>
    ''' Operation code. When empty, the load uses the plain issued-invoice queries; otherwise it
    ''' uses the operation-filtered queries, and it is also the key passed to GetOperaciones.
    ''' </summary>
    Private _strOpCode As String
    ''' <summary>
    ''' Passed only to the CFDI 3.3 operation-filtered query.
    ''' </summary>
    Private _strOpDes As String
    ''' <summary>
    ''' When False, posting first removes every Deducible = 0 row from the bound table.
    ''' </summary>
    Private _blnEditMode As Boolean
    ''' <summary>
    ''' Rebuilt on each posting run, so its HeaderTable holds only that run's entries; the export
    ''' and the save prompt are both gated on it having rows.
    ''' </summary>
    Private _objBookDS As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
    Private _ShowTBLogo As Boolean

    ''' <summary>
    ''' Posts every row of the bound invoice table after the user confirms, collecting the returned
    ''' policies in colPolizas. It writes the book's header table to an Excel file and opens it,
    ''' then offers to save the policies. Any exception ends the run without a message, and the
    ''' Finally block still restores the UI state.
    ''' </summary>
    Private Sub btnContabilizar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Re-entry guard shared with CargaFacturasPorAnio; a click during a load or a posting
            ' does nothing.
            If bEnableEvents Then
                bEnableEvents = False
                ' One-based row counter used only for the "row n of m" progress text.
                Dim intp = 1
                If XtraGrid_M.RowCount > 0 Then
                    Dim MsgBox As DialogResult = MessageBox.Show("¿Desea contabilizar los movimientos?",
                                                            "xFEC540112",
                                                            MessageBoxButtons.OKCancel,
                                                            MessageBoxIcon.Information)
                    If MsgBox = DialogResult.OK Then
                        Dim strEntryOperator As String = "xFEC540112"
                        If Not SplashScreenManager.Default.IsSplashFormVisible Then
                            SplashScreenManager.Default.ShowWaitForm()
                        End If
                        SplashScreenManager.Default.SetWaitFormDescription("Obteniendo Informacion General")
                        SetProgramMessage("Obteniendo Informacion General")
                        Dim ConnStr As String = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString
                        _objBookDS = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("xFEC540112", "xFEC540112", String.Empty, ConnStr)
                        ' This is the same table object the grid is bound to, so rows removed
                        ' below also disappear from the grid.
                        Dim facturas As DataTable = CType(GridControl_M.DataSource, DataTable)
                        SetProgramMessage("Obteniendo Informacion General")
                        If _blnEditMode = False Then
                            ' Select returns a separate array, so rows can be removed while
                            ' walking it; removing inside a For Each over facturas.Rows would
                            ' throw.
                            Dim gasto() As DataRow = facturas.Select("Deducible = 0")
                            For i As Integer = 0 To gasto.Length - 1
                                facturas.Rows.Remove(gasto(i))
                            Next
                        End If
                        Dim config As CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_AccountingSystemBAL = New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_AccountingSystemBAL With {.ConnectionString = ConnStr}
                        config.GetEntityObjects("xFEC540112")
                        Dim BAL As BusinessLayer.Procesos.Aldevia.CLS_ContabilizaBAL = New BusinessLayer.Procesos.Aldevia.CLS_ContabilizaBAL With {.ConnectionString = ConnStr}
                        ' This single variable is passed to every posting call and is the number
                        ' shown in the final confirmation message.
                        Dim intIdPoliza As Integer = 190000000
                        Dim colPolizas As List(Of CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_PolizaInfo) = New List(Of CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_PolizaInfo)
                        For Each row As DataRow In facturas.Rows
                            SplashScreenManager.Default.SetWaitFormDescription(String.Format("Contabilizando el registro {0} de {1}", intp, facturas.Rows.Count))
                            ' Each row can produce several policies, and they are accumulated in
                            ' order for the single Save call below. Now is read again for each
                            ' row.
                            colPolizas.AddRange(BAL.ContabilizaPFCxC_ALDEVIAPOLIZA_AUX(_objBookDS, Now, intIdPoliza, row, strEntryOperator, False, True))
                            intp += 1
                        Next
                        SplashScreenManager.Default.SetWaitFormDescription("Terminando")
                        SetProgramMessage("Terminando")
                        ' Ticks make a new file name on each run, in the application's startup
                        ' folder.
                        Dim strFileName As String = System.IO.Path.Combine(Application.StartupPath, String.Format("Poliza_{0}.xlsx", Now.Ticks))
                        ' Nothing is exported when the posting produced no header rows, and in
                        ' that case the file check below skips opening it.
                        If Not _objBookDS Is Nothing AndAlso Not _objBookDS.HeaderTable Is Nothing AndAlso _objBookDS.HeaderTable.Rows.Count > 0 Then
                            LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(_objBookDS.HeaderTable, strFileName)
                        End If
                        ' The wait form is closed before the spreadsheet is opened and before the
                        ' save prompt is shown.
                        If SplashScreenManager.Default.IsSplashFormVisible Then
                            SplashScreenManager.Default.CloseWaitForm()
                        End If
                        If System.IO.File.Exists(strFileName) Then
                            ' Opens the exported workbook with whatever program is associated with
                            ' .xlsx files.
                            Process.Start(strFileName)
                        End If
                        If Not _objBookDS Is Nothing AndAlso Not _objBookDS.HeaderTable Is Nothing AndAlso _objBookDS.HeaderTable.Rows.Count > 0 Then
                            Dim dlgRes As DialogResult = MessageBox.Show("¿Desea guardar las polizas en el libro 'xFEC540112'?",
                                    "xFEC540112", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                            If dlgRes = DialogResult.OK Then
                                Dim idx As Integer = 0
                                If cmbEmpresa.SelectedIndex > 0 Then
                                    idx = cmbEmpresa.SelectedIndex
                                End If
                                Dim bal2 As CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL = New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL("xFEC540112")
                                ' Saves the policies from every posted row in one call.
                                bal2.Save(colPolizas, Nothing)
                                MessageBox.Show(String.Format("Las polizas se generaron con el siguiente numero de poliza {0}", intIdPoliza), "xFEC540112",
                                                    MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End If
            End If
        Catch
        Finally
            ' Runs on every path, including a cancelled prompt and the guard being closed, so the
            ' selection is cleared and events are re-enabled in all cases.
            Me._SelectionGrid.ClearSelection()
            SetProgramMessage(String.Empty)
            If SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.Default.CloseWaitForm()
            End If
            bEnableEvents = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

#Region "Sección de la carga de los Comprobantes"
    ''' <summary>
    ''' Loads the invoices of year anio into the grid. OptionC decides which Deducible rows survive:
    ''' with OptionC &lt;= 0 the rows with Deducible = 1 are removed, and with OptionC &gt; 0 the
    ''' rows with Deducible = 0 are removed. For example, OptionC = 0 on rows with Deducible values
    ''' 1, 0, 0 keeps the two zero rows.
    ''' </summary>
    Public Sub CargaFacturasPorAnio(ByVal anio As Integer, ByVal OptionC As Integer)
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.Default.ShowWaitForm()
                End If
                If Me.cmbEmpresa.SelectedIndex > 0 Then
                    SplashScreenManager.Default.SetWaitFormDescription("Cargando los comprobantes de la empresa")
                Else
                    SplashScreenManager.Default.SetWaitFormDescription("Cargando los comprobantes de todas las empresas")
                End If
                Dim facBAL As New BusinessLayer.CLS_ComprobanteBAL
                ' Company id derived from the combo text, used only by the non-3.3 queries through
                ' CInt.
                Dim cmd As String = CStr(GetID(Me.cmbEmpresa.Text))
                Me.Text = String.Format("Contabilización ({0}) {1}", IIf(_ShowTBLogo, "(Todos)", "(Deducible=0)"), anio)
                ' Exit Sub here is inside the Try, so the Finally block still restores
                ' bEnableEvents, the wait form and the cursor.
                If anio <= 2008 Then
                    MessageBox.Show("El modo de operación solo se encuentra disponible para el ejercicio 2009 o superior, el motivo es que esta versión del CFD fue la primera versión que incorporaba la numeración (folio) y el sello digital como requerimientos fiscal",
                                    "Función no disponible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' The general configuration is loaded lazily once and kept in a module-level field
                ' shared by other code.
                If MOD_General.gGeneralConfig Is Nothing Then
                    MOD_General.gGeneralConfig = New CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
                End If
                Dim infoProject As New CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo()
                Dim EbookDatabase As String = FindProjectSinfGuardata("xFEC540112")
                Dim licProxy As CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
                ' If no database is found for this book, the project is resolved by IdSINFProject
                ' instead. An id of 0 falls back to the configured project code, and the lookup
                ' tries the local system first and then the license service.
                If String.IsNullOrWhiteSpace(EbookDatabase) Then
                    If MOD_General.gGeneralConfig.IdSINFProject = 0 Then
                        MOD_General.gGeneralConfig.IdSINFProject = CInt(LORVAVEX.PROCNASA.[GLOBAL].CONFIG.ProjectCode)
                    End If
                    licProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                    licProxy.LicenseServiceActive()
                    infoProject = New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(MOD_General.gGeneralConfig.IdSINFProject)
                    If infoProject Is Nothing Then
                        infoProject = licProxy.GetProject(MOD_General.gGeneralConfig.IdSINFProject)
                    End If
                End If
                Dim tblComprobantes As DataTable
                ' An empty operation code selects the "Emitidos" queries and any other code
                ' selects "Operacion". For CFDI 3.3 the database name comes from the resolved
                ' project first, then from the name found above, and otherwise is empty, which
                ' makes ObtenComprobantesAnio use the non-3.3 queries.
                If String.IsNullOrEmpty(_strOpCode.Trim()) Then
                    If MOD_General.gGeneralConfig.CFDVersion = CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFDI33 Then
                        If infoProject IsNot Nothing AndAlso infoProject.Id > 0 Then
                            tblComprobantes = ObtenComprobantesAnio(anio, infoProject.EbookDatabase, "Emitidos")
                        ElseIf Not String.IsNullOrWhiteSpace(EbookDatabase) Then
                            tblComprobantes = ObtenComprobantesAnio(anio, EbookDatabase, "Emitidos")
                        Else
                            tblComprobantes = ObtenComprobantesAnio(anio, String.Empty, "Emitidos")
                        End If
                    Else
                        tblComprobantes = facBAL.GetComprobantesEmitidosTable(anio, CInt(cmd))
                    End If
                ElseIf MOD_General.gGeneralConfig.CFDVersion = CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFDI33 Then
                    If infoProject IsNot Nothing AndAlso infoProject.Id > 0 Then
                        tblComprobantes = ObtenComprobantesAnio(anio, infoProject.EbookDatabase, "Operacion")
                    ElseIf Not String.IsNullOrWhiteSpace(EbookDatabase) Then
                        tblComprobantes = ObtenComprobantesAnio(anio, EbookDatabase, "Operacion")
                    Else
                        tblComprobantes = ObtenComprobantesAnio(anio, String.Empty, "Operacion")
                    End If
                Else
                    tblComprobantes = facBAL.GetComprobantesEmitidosWithOperationTable(anio, CInt(cmd), _strOpCode)
                End If
                ' tblFiltrada refers to the same table as tblComprobantes, not a copy, so the
                ' removals below act on the loaded table itself.
                Dim tblFiltrada As DataTable = tblComprobantes
                Dim filasExcluidas() As DataRow = tblFiltrada.Select(If(OptionC <= 0, "Deducible = 1", "Deducible = 0"))
                For i As Integer = 0 To filasExcluidas.Length - 1
                    tblFiltrada.Rows.Remove(filasExcluidas(i))
                Next
                tblComprobantes = tblFiltrada
                SplashScreenManager.Default.SetWaitFormDescription("Procesando los comprobantes")
                Dim esPago As Boolean = False
                If tblComprobantes IsNot Nothing Then
                    Dim tblSeriesPago As DataTable = New BusinessLayer.CLS_SerieBAL().GetSeriesPAG()
                    Dim pagos As New List(Of DataRow)
                    Dim uuids As String = String.Empty
                    ' esPago is reset for each series and set True with Exit For on the first
                    ' match, so after the inner loop it tells whether the row's series is a
                    ' payment series. Non-payment UUIDs are collected into a quoted list; for
                    ' example, UUIDs A and B give 'A','B'.
                    For Each row As DataRow In tblComprobantes.Rows
                        For Each serie As DataRow In tblSeriesPago.Rows
                            If row("Serie").ToString() = serie("Serie").ToString() Then
                                pagos.Add(row)
                                esPago = True
                                Exit For
                            Else
                                esPago = False
                            End If
                        Next
                        If Not esPago Then
                            If String.IsNullOrEmpty(uuids) Then
                                uuids = String.Format("'{0}'", row("UUID").ToString())
                            Else
                                uuids = uuids & String.Format(",'{0}'", row("UUID").ToString())
                            End If
                        End If
                    Next
                    ' When every row was a payment row, uuids is still the empty string when it is
                    ' passed here.
                    Dim tblPagos As DataTable = New BusinessLayer.Complementos.CLS_RecepcionPagosBAL().GetComprobantesByUUIDs(uuids, CLS_ComprobanteInfo.eCFDDirection.Emitidos)
                    ' Payment rows are removed only after the enumeration of tblComprobantes has
                    ' finished, because removing them during it would throw.
                    For Each pago As DataRow In pagos
                        tblComprobantes.Rows.Remove(pago)
                    Next
                    ' Guarantees a UUID column so the relation below can be built even when the
                    ' payment query returns a table with no columns.
                    If tblPagos.Columns.Count = 0 Then
                        tblPagos.Columns.Add("UUID", Type.GetType("System.String"))
                    End If
                    ' The description column is added only once. Rows with a null status keep an
                    ' empty description.
                    If tblComprobantes.Columns.Contains("EstatusCancelacion") Then
                        If Not tblComprobantes.Columns.Contains("EstatusCancelacionDesc") Then
                            tblComprobantes.Columns.Add("EstatusCancelacionDesc", GetType(String))
                        End If
                        For Each row As DataRow In tblComprobantes.Rows
                            If Not IsDBNull(row("EstatusCancelacion")) Then
                                row("EstatusCancelacionDesc") = BusinessLayer.CLS_CancelacionCFDI.GetEstatusCancelacion(CType(row("EstatusCancelacion"), CLS_ComprobanteInfo.eEstatusCancelacion))
                            End If
                        Next
                    End If
                    tblComprobantes.TableName = "Comprobantes"
                    tblPagos.TableName = "Pagos"
                    SplashScreenManager.Default.SetWaitFormDescription("Cargando las operaciones")
                    ' Declared as Object, so GetOperaciones is called late-bound and its result is
                    ' cast to DataTable.
                    Dim operBAL As Object = New CLS_OperacionBAL()
                    Dim tblOperaciones As DataTable = CType(operBAL.GetOperaciones(_strOpCode), DataTable)
                    For Each row As DataRow In tblComprobantes.Rows
                        ' Folio and Serie are inserted into the filter text inside quotes. Only
                        ' the first matching operation is copied onto the row.
                        Dim coincidencias() As DataRow = tblOperaciones.Select(String.Format("Folio = '{0}' AND Serie = '{1}'", row("Folio"), row("Serie")))
                        If coincidencias IsNot Nothing AndAlso coincidencias.Length > 0 Then
                            row("Operacion") = coincidencias(0)("Operacion")
                            row("DescOperacion") = coincidencias(0)("DescOperacion")
                        End If
                    Next
                    Dim ds As New DataSet("dsComprobantes")
                    ds.Tables.Add(tblComprobantes)
                    ds.Tables.Add(tblPagos)
                    ' With createConstraints set to False, no unique or foreign-key constraints
                    ' are added, so duplicate invoice UUIDs and payments without a matching
                    ' invoice do not make the relation fail.
                    Dim relacion As DataRelation = New DataRelation("ComprobantesPagos", tblComprobantes.Columns("UUID"), tblPagos.Columns("UUID"), False)
                    ds.Relations.Add(relacion)
                    ' Binding the related table lets the grid show each invoice's payments as
                    ' detail rows; the posting handler later reads this same table back.
                    GridControl_M.DataSource = ds.Tables("Comprobantes")
                End If
            Catch
            Finally
                Me._SelectionGrid.ClearSelection()
                SetProgramMessage(String.Empty)

                If SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.Default.CloseWaitForm()

                bEnableEvents = True

                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
#End Region


#Region "Funciones Para obtener los comprobantes"
    ''' <summary>
    ''' Builds one table of invoices for year anio. If a company is selected, its SelectedIndex is
    ''' used as the company id. Otherwise ids 1 to 6 are queried: each result replaces the table
    ''' while the table is still empty, and later results are merged into it. For example, results
    ''' of 0, 10 and 5 rows for ids 1 to 3 give 15 rows. Tipo "Emitidos" picks the plain query and
    ''' anything else picks the operation query; a non-blank Ebookdatabase picks the 3.3 variants.
    ''' </summary>
    Public Function ObtenComprobantesAnio(ByVal anio As Integer, ByVal Ebookdatabase As String, ByVal Tipo As String) As DataTable
        Dim table As New DataTable
        Try
            Dim facBAL As New BusinessLayer.CLS_ComprobanteBAL
            If Me.cmbEmpresa.SelectedIndex > 0 Then
                Dim idEmpresa As Integer = Me.cmbEmpresa.SelectedIndex
                If table IsNot Nothing AndAlso table.Rows.Count = 0 Then
                    table = If(Tipo = "Emitidos", If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosTable33(anio, idEmpresa, Ebookdatabase), facBAL.GetComprobantesEmitidosTable(anio, idEmpresa)), If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable33(anio, idEmpresa, _strOpCode, _strOpDes, Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable(anio, idEmpresa, _strOpCode)))
                Else
                    Dim nextTable As DataTable = If(Tipo = "Emitidos", If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosTable33(anio, idEmpresa, Ebookdatabase), facBAL.GetComprobantesEmitidosTable(anio, idEmpresa)), If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable33(anio, idEmpresa, _strOpCode, _strOpDes, Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable(anio, idEmpresa, _strOpCode)))
                    If nextTable IsNot Nothing AndAlso nextTable.Rows.Count > 0 Then
                        table.Merge(nextTable)
                    End If
                End If
            Else
                ' Company ids 1 through 6 are fixed in the loop bounds.
                For i As Integer = 1 To 6
                    If table IsNot Nothing AndAlso table.Rows.Count = 0 Then
                        table = If(Tipo = "Emitidos", If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosTable33(anio, i, Ebookdatabase), facBAL.GetComprobantesEmitidosTable(anio, i)), If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable33(anio, i, _strOpCode, _strOpDes, Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable(anio, i, _strOpCode)))
                    Else
                        Dim nextTable As DataTable = If(Tipo = "Emitidos", If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosTable33(anio, i, Ebookdatabase), facBAL.GetComprobantesEmitidosTable(anio, i)), If(Not String.IsNullOrWhiteSpace(Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable33(anio, i, _strOpCode, _strOpDes, Ebookdatabase), facBAL.GetComprobantesEmitidosWithOperationTable(anio, i, _strOpCode)))
                        ' Empty or missing results are skipped, so they never replace rows already
                        ' gathered.
                        If nextTable IsNot Nothing AndAlso nextTable.Rows.Count > 0 Then
                            table.Merge(nextTable)
                        End If
                    End If
                Next
            End If
            Return table
        Catch
            Return table
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the configured license serial exactly equals one of two fixed values.
    ''' If reading the configuration throws, it shows the message and falls off the end of the
    ''' function, which returns the Boolean default of False.
    ''' </summary>
    Private Function EsSerialAutorizado() As Boolean
        Try
            Dim cliente As String = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseCode
            Dim serial As String = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseSerial
            If ((serial = "O-E13.1-P7UNASA-01-B9K100") Or (serial = "O-E13.1EE-P7UNASA-01A-B9K100")) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Ha ocurrido un error en la sección de TEMP: " + ex.Message)
        End Try

    End Function
#End Region

End Class
