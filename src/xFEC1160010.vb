' Lets a user load invoice spreadsheets, or loads them unattended from a configured input folder,
' and creates or updates suppliers from each row. LoadFile reads every worksheet into one shared
' DataTable (mDataTable) and shows it in the grid. In interactive mode ImportSuppliers runs on a
' BackgroundWorker; in automatic mode RunAutomatic calls it directly on the UI thread for each
' file. Rows are grouped by the configured code field, and each group switches the global project
' connection before its suppliers are saved. Results are written back into each row's "Mensaje"
' column through RowAddMessage, which marshals to the UI thread.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes

Public Class xFEC1160010

#Region " Declarations "


    ''' <summary>
    ''' When True, the form hides itself during Load, processes every file in the input directory,
    ''' suppresses every message box guarded by this flag, and closes itself.
    ''' </summary>
    Public Property IsAutomatic As Boolean

    ''' <summary>
    ''' Invoice import settings: input directory, first data row, the code field used for grouping,
    ''' multi-company group and the column-to-property bindings. Reloaded after the configuration
    ''' dialog closes.
    ''' </summary>
    Dim geneneralNH_HotelFacturasConfigInfo As NH_Hoteles.CLS_NHConfig_Info.GeneralConfig
    ''' <summary>
    ''' Maps an RFC plus a multi-company group to a project id; used by the String overload of
    ''' ChangeConfig99Connection.
    ''' </summary>
    Dim mCmpnyConfig As CLS_MultiCompanyConfigInfo
    ''' <summary>
    ''' Merged contents of the last loaded file plus a "Mensaje" column. LoadFile replaces it, the
    ''' Guardar button hands it to the worker, and ImportSuppliers writes status messages into its
    ''' rows.
    ''' </summary>
    Dim mDataTable As DataTable
    ''' <summary>
    ''' Created in Load after RunAutomatic has returned, so in automatic mode the import never goes
    ''' through this worker.
    ''' </summary>
    Dim WorkerObject As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Path of the last loaded file; used only in ImportSuppliers' error text when the code column
    ''' is missing.
    ''' </summary>
    Dim fileName As String

#End Region

#Region " Constructors "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Methods "

    Private Sub xFEC1160010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            ' The configuration must be loaded before ValidateGrid and RunAutomatic, because both
            ' read it without reloading.
            geneneralNH_HotelFacturasConfigInfo = NH_Hoteles.CLS_NHConfig_Info.LoadConfig
            mCmpnyConfig = CLS_MultiCompanyConfigInfo.LoadConfig()
            ValidateGrid()

            ' RunAutomatic processes every pending file and ends by calling Me.Close, so the
            ' worker set up below is only used interactively.
            If IsAutomatic = True Then
                RunAutomatic()
            End If

            WorkerObject = New System.ComponentModel.BackgroundWorker
            With WorkerObject
                ' Cancellation support lets the Guardar button, whose caption reads "Cancelar"
                ' while an import runs, stop the loop through CancelAsync.
                .WorkerSupportsCancellation = True
                .WorkerReportsProgress = True
                AddHandler .DoWork, AddressOf DoWork
                AddHandler .ProgressChanged, AddressOf ProgressChanged
                AddHandler .RunWorkerCompleted, AddressOf RunWorkerCompleted
            End With

        Catch ex As Exception
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Error general: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads a spreadsheet chosen by the user. It refuses while an import is running, because
    ''' LoadFile disposes and replaces mDataTable while the worker is still reading it.
    ''' </summary>
    Private Sub BarBtnBtnEditar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnBtnEditar.ItemClick
        If WorkerObject.IsBusy = True Then
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Existe un proceso en PI."), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        End If

        ' bEnableEvents works as a reentrancy flag: it is cleared on entry and restored in
        ' Finally, so a second click during the load is ignored.
        If bEnableEvents = False Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Dim swf As New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(LORVAVEX.MINETRA.WinForms.WaitForm1), False, True)
        Try
            Dim openFiledialog As New OpenFileDialog
            ' The dialog starts in the configured input directory only if that directory is set
            ' and exists; otherwise the dialog keeps its default location.
            If geneneralNH_HotelFacturasConfigInfo IsNot Nothing AndAlso (Not String.IsNullOrWhiteSpace(geneneralNH_HotelFacturasConfigInfo.InputDirectory) AndAlso IO.Directory.Exists(geneneralNH_HotelFacturasConfigInfo.InputDirectory)) Then
                openFiledialog.InitialDirectory = geneneralNH_HotelFacturasConfigInfo.InputDirectory
            End If

            ' Cancelling the dialog leaves through Exit Sub, but the Finally block still disposes
            ' the splash manager and restores the cursor and the flag.
            If openFiledialog.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            swf.ShowWaitForm()
            swf.SetWaitFormCaption($"Cargando Facturas")
            swf.SetWaitFormDescription($"Por Favor espere un momento...")

            LoadFile(openFiledialog.FileName)

        Catch ex As Exception
            ' The wait form is closed before the message box so that it does not cover the error;
            ' Finally checks visibility again, so closing it twice cannot happen.
            If swf.IsSplashFormVisible = True Then swf.CloseWaitForm()
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Carga de facturas: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Finally
            If swf.IsSplashFormVisible = True Then swf.CloseWaitForm()
            swf.Dispose()
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Acts as a toggle. While the worker is busy the button offers to cancel; otherwise it
    ''' confirms and starts the import on the worker.
    ''' </summary>
    Private Sub BarBtnBtnGuardar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnBtnGuardar.ItemClick
        If WorkerObject.IsBusy = True AndAlso IsAutomatic = False Then
            If MessageBox.Show(String.Format("Existe un proceso en ejecución. ¿Desea Cancelar el proceso?"), "Cancelar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                WorkerObject.CancelAsync()
            End If
            Exit Sub
        ElseIf bEnableEvents = False Then
            Exit Sub
        End If

        Try
            bEnableEvents = False
            ' An empty table can occur after LoadFile returns early because the file had no
            ' worksheets. In that case nothing is sent to the worker.
            If mDataTable Is Nothing OrElse mDataTable.Rows.Count <= 0 Then
                If IsAutomatic = False Then
                    MessageBox.Show(String.Format("Aun no se han cargado facturas. Cargue las facturas, antes de ejecutar esta función."), "Confirmar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Exit Sub
            End If

            Dim Message As String
            ' ValidateGrid also repaints the columns, so the warning matches what the grid is
            ' showing: unmapped columns are not imported, but the user may still continue.
            If ValidateGrid() = True Then
                Message = "Importar las facturas?"
            Else
                Message = String.Format("Las columnas en {0} no fueron mapeadas correctamente en los archivos de configuración y no se importaran al sistema, desea continuar con el proceso?", "rojo")
            End If

            If IsAutomatic = True OrElse MessageBox.Show(Message, "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The table itself is passed as the worker argument; DoWork casts it back and
                ' hands it to ImportSuppliers. RunWorkerCompleted restores the caption and image.
                WorkerObject.RunWorkerAsync(mDataTable)
                BarBtnBtnGuardar.LargeImageIndex = 0
                BarBtnBtnGuardar.Caption = "Cancelar"
            End If

        Catch ex As Exception
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Ha ocurrido un error al verificar las facturas que se desean importar. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Finally
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Opens the binding configuration dialog with the current grid column names. After it closes,
    ''' both configurations are reloaded from their files and the column colouring is recomputed.
    ''' </summary>
    Private Sub BarBtnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnHelp.ItemClick
        If WorkerObject.IsBusy = True Then
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Existe un proceso en PI."), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        ElseIf bEnableEvents = False Then
            Exit Sub
        End If
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim Fields As New List(Of String)
            ' Only the field names of the loaded columns are offered, so the dialog lists just the
            ' headers found in the current file.
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In NH_FacturasGridView.Columns
                Fields.Add(col.FieldName)
            Next

            Dim config As New xFEC1170010 With {
                .BindingFieldsList = Fields,
                .ShowInTaskbar = False
            }
            config.ShowDialog()
            config.Dispose()
            geneneralNH_HotelFacturasConfigInfo = NH_Hoteles.CLS_NHConfig_Info.LoadConfig
            mCmpnyConfig = CLS_MultiCompanyConfigInfo.LoadConfig()
            ValidateGrid()

        Catch ex As Exception
            If IsAutomatic = False Then MessageBox.Show(String.Format("Ha ocurrido un error al momento de verificar la configuración de las facturas a importar. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Paints a row red when its status message contains "Error". ImportSuppliers prefixes its
    ''' failures with "(Error)" and its successes with "(Correcto)".
    ''' </summary>
    Private Sub NH_FacturasGridView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles NH_FacturasGridView.RowStyle
        Try
            Dim Estado As String = NH_FacturasGridView.GetRowCellValue(e.RowHandle, "Mensaje")
            ' Any exception here, for example from a row whose message has not been set yet, is
            ' swallowed and the row keeps its default look.
            If Estado.Contains("Error") = True Then
                e.Appearance.BackColor = Color.FromArgb(255, 64, 57)
                e.Appearance.BackColor2 = Color.Bisque
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Its return value becomes e.Result. An exception thrown by
    ''' ImportSuppliers reaches RunWorkerCompleted as e.Error, and setting Cancel there makes
    ''' e.Cancelled True.
    ''' </summary>
    Public Sub DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        e.Result = ImportSuppliers(CType(e.Argument, DataTable), CType(sender, System.ComponentModel.BackgroundWorker), e)
    End Sub

    Public Sub ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        Try
            ' ProgressChanged is raised on the thread that started the worker, so the control can
            ' be set directly here.
            ProgressBarControl.EditValue = e.ProgressPercentage
        Catch ex As Exception
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Ha ocurrido un error al actualizar el avance de la carga de facturas. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
    End Sub

    Public Sub RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If IsAutomatic = False Then
                ' Error is checked before Cancelled because a failed run must not be reported as a
                ' cancellation or as success.
                If IsNothing(e.Error) = False Then
                    MessageBox.Show(e.Error.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf e.Cancelled = True Then
                    MessageBox.Show("Se han cancelado los procesos programados.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Todos los procesos han finalizado correctamente.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Ha ocurrido un error al finalizar los procesos programados. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Finally
            ' Restores the Guardar button from its "Cancelar" state whatever the outcome,
            ' including when showing the message fails.
            BarBtnBtnGuardar.LargeImageIndex = 1
            BarBtnBtnGuardar.Caption = "Cargar"
        End Try
    End Sub

    Private Sub BarBtnBtnAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnBtnAdd.ItemClick
        If WorkerObject.IsBusy = True Then
            If IsAutomatic = False Then
                MessageBox.Show(String.Format("Existe un proceso en PI."), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        ElseIf bEnableEvents = False Then
            Exit Sub
        End If
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Exports what the grid shows, including status messages written by the import, to an
            ' Excel file and opens it.
            LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(NH_FacturasGridControl)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido un error el abrir el archivo de Excel. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub NH_Facturas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        NotifyIcon.Dispose()
    End Sub

    Public Delegate Sub DelSetMessage(ByVal CurrentRow As DataRow, ByVal Msg As String)

    ''' <summary>
    ''' Writes a status message into a row. When called from the worker thread it re-enters itself
    ''' on the UI thread through Invoke, because the table may be bound to the grid. A Nothing row
    ''' is ignored.
    ''' </summary>
    Public Sub RowAddMessage(ByVal CurrentRow As DataRow, ByVal Msg As String)
        If InvokeRequired Then
            Invoke(New DelSetMessage(AddressOf RowAddMessage), CurrentRow, Msg)
        Else
            If CurrentRow IsNot Nothing Then
                CurrentRow("Mensaje") = Msg
            End If
        End If
    End Sub

    Public Delegate Sub DelFocusRowHandle(ByVal index As Integer)
    ''' <summary>
    ''' Moves the grid focus to the given row handle, marshalling to the UI thread when the caller
    ''' is on another thread.
    ''' </summary>
    Public Sub GridFocusRowHandle(ByVal index As Integer)
        If InvokeRequired Then
            Invoke(New DelFocusRowHandle(AddressOf GridFocusRowHandle), index)
        Else
            NH_FacturasGridView.FocusedRowHandle = index
        End If
    End Sub

    Public Delegate Sub DelGridRefresh()
    ''' <summary>
    ''' Refreshes the grid control, marshalling to the UI thread the same way.
    ''' </summary>
    Public Sub GridRefresh()
        If InvokeRequired Then
            Invoke(New DelGridRefresh(AddressOf GridRefresh))
        Else
            NH_FacturasGridControl.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Valida las columnas del grid contra lo configurado para solamente resaltar con color las que estan mal y no van a ser agregados al sistema. Es solo para ir marcando que columnas se necesitan y se han configurado
    ''' </summary>
    Private Function ValidateGrid() As Boolean
        Try
            Dim mResult As Boolean = True
            ' Every column except "Mensaje" must have a binding whose BindingFieldName equals the
            ' column's field name. "Mensaje" is added by LoadFile and never appears in the
            ' configuration.
            For Each gridColumn As DevExpress.XtraGrid.Columns.GridColumn In NH_FacturasGridView.Columns
                If gridColumn.FieldName <> "Mensaje" Then
                    Dim configline = geneneralNH_HotelFacturasConfigInfo.BindingFieldsList.Find(Function(ML) ML.BindingFieldName = gridColumn.FieldName)
                    If configline Is Nothing Then
                        ' Alpha &H7F (127) makes both colours half-transparent. Unmapped columns
                        ' turn grey and mapped ones white, and one unmapped column is enough to
                        ' make the result False.
                        gridColumn.AppearanceCell.BackColor = Color.FromArgb(&H7F, 190, 190, 190)
                        mResult = False
                    Else
                        gridColumn.AppearanceCell.BackColor = Color.FromArgb(&H7F, Color.White)
                    End If
                End If

            Next
            ' If any exception occurs, for example because the configuration or its binding list
            ' is Nothing, the Catch falls through and the function returns Boolean's default,
            ' False.
            Return mResult
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' En caso de que sea necesario Inicia el formulario para sacar la información pendiente contenida en el directorio de entrada
    ''' </summary>
    Private Sub RunAutomatic()
        Try
            ' The form is hidden and minimized before any work, so an unattended run only shows
            ' itself through the tray balloon tips.
            Me.Visible = False
            Me.Hide()
            Me.ShowInTaskbar = False
            Me.WindowState = FormWindowState.Minimized

            'Mandar mensaje de que se inicio la carga automatica
            NotifyIcon.Visible = True
            NotifyIcon.BalloonTipTitle = "eFacturasWinForms"
            NotifyIcon.BalloonTipText = "Iniciando Carga Automatica"
            NotifyIcon.ShowBalloonTip(3000)

            Try
                PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile($"{Me.Name} - {Me.Text}: Iniciando Carga Automática")
            Catch : End Try

            ' A missing input directory is raised to the outer Catch, which logs it and shows the
            ' error balloon. The Finally block still closes the form.
            If geneneralNH_HotelFacturasConfigInfo Is Nothing OrElse String.IsNullOrWhiteSpace(geneneralNH_HotelFacturasConfigInfo.InputDirectory) Then
                Throw New Exception("No hay configurado un directorio de entrada de facturas.")
            End If

            Dim fileNames As New List(Of String)
            ' The .xls search pattern also matches .xlsx files, because a three-character
            ' extension pattern matches longer extensions that start with it. The Where filter
            ' therefore drops paths already collected, so each file is processed once.
            fileNames.AddRange(IO.Directory.GetFiles(geneneralNH_HotelFacturasConfigInfo.InputDirectory, "*.xlsx", IO.SearchOption.TopDirectoryOnly))
            fileNames.AddRange(IO.Directory.GetFiles(geneneralNH_HotelFacturasConfigInfo.InputDirectory, "*.xls", IO.SearchOption.TopDirectoryOnly).Where(Function(f) Not fileNames.Contains(f)))

            ' Processed files go to PROCESADOS and failed ones to CON_ERRORES, both inside the
            ' input directory. Files that have been moved out are not picked up on the next run.
            Dim workingFolder As String = IO.Path.Combine(geneneralNH_HotelFacturasConfigInfo.InputDirectory, "PROCESADOS")
            Dim errorFolder As String = IO.Path.Combine(geneneralNH_HotelFacturasConfigInfo.InputDirectory, "CON_ERRORES")
            Dim sourceFileName As String
            If fileNames IsNot Nothing AndAlso fileNames.Count > 0 Then
                ' Each file has its own Try. A failure moves only that file to the error folder
                ' and processing continues with the next file.
                For Each fileName As String In fileNames

                    Try
                        'Se obtiene el Datatable
                        Me.LoadFile(fileName)

                        'Se validan los datos y se Importa al vuelo 
                        If mDataTable Is Nothing Then Throw New Exception($"No se pudo obtener dato al leer el archivo, {fileName}.")
                        ' Called without a worker or event args, so the cancellation checks and
                        ' progress reports inside are skipped. RowAddMessage runs directly because
                        ' this is already the UI thread.
                        Me.ImportSuppliers(mDataTable, Nothing, Nothing)

                        'Write Log
                        Try
                            PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile($"{Me.Name} - {Me.Text}: {String.Format("Proceso Correcto: {0}", fileName)}")
                        Catch : End Try

                        'Move File
                        Try
                            If Not IO.Directory.Exists(workingFolder) Then
                                IO.Directory.CreateDirectory(workingFolder)
                            End If

                            ' An existing file with the same name in the target folder is deleted
                            ' first, so File.Move is not blocked by it.
                            sourceFileName = IO.Path.Combine(workingFolder, IO.Path.GetFileName(fileName))
                            If IO.File.Exists(sourceFileName) Then
                                IO.File.Delete(sourceFileName)
                            End If

                            IO.File.Move(fileName, sourceFileName)
                            ' Writes a second workbook beside the moved file: the processed table,
                            ' including each row's Mensaje, named "<original
                            ' name>_<yyyyMMddHHmmss>.xlsx". For example, facturas.xls produces
                            ' facturas.xls_<timestamp>.xlsx.
                            sourceFileName = IO.Path.Combine(workingFolder, String.Format("{0}_{1}.xlsx", IO.Path.GetFileName(fileName), Now.ToString("yyyyMMddHHmmss")))
                            ' Failures to move or save the file are swallowed. They do not send
                            ' the file to the error branch, because the import itself has already
                            ' run.
                            LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(mDataTable, sourceFileName)
                        Catch : End Try

                    Catch ex As Exception
                        'Write Log
                        Try
                            PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile($"{Me.Name} - {Me.Text}: {ex.Message}")
                        Catch : End Try

                        'Move File
                        Try
                            If Not IO.Directory.Exists(errorFolder) Then
                                IO.Directory.CreateDirectory(errorFolder)
                            End If

                            sourceFileName = IO.Path.Combine(errorFolder, IO.Path.GetFileName(fileName))
                            If IO.File.Exists(sourceFileName) Then
                                IO.File.Delete(sourceFileName)
                            End If
                            IO.File.Move(fileName, sourceFileName)
                        Catch : End Try
                    End Try

                Next
            End If

            NotifyIcon.BalloonTipTitle = "eFacturasWinForms"
            NotifyIcon.BalloonTipText = "Todos los procesos han finalizado correctamente."
            NotifyIcon.ShowBalloonTip(3000)

        Catch ex As Exception
            Try
                PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile($"{Me.Name} - {Me.Text}: {ex.Message}")
            Catch : End Try

            NotifyIcon.BalloonTipTitle = "eFacturasWinForms"
            NotifyIcon.BalloonTipText = "La Carga Automatica Termino con Error. Revisar Log."
            NotifyIcon.ShowBalloonTip(3000)

        Finally
            Try
                PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile($"{Me.Name} - {Me.Text}: Todos los procesos han finalizado correctamente.")
            Catch : End Try

            ' Sleeps for three seconds so the final balloon tip can be seen before the tray icon
            ' is hidden and the form closes.
            Threading.Thread.Sleep(3000)

            NotifyIcon.Visible = False

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Replaces mDataTable with the merged rows of every worksheet in the file, binds it to the
    ''' grid in interactive mode, and recolours the columns. Any failure is rethrown with a
    ''' "Mini-Log" prefix for the caller to report.
    ''' </summary>
    Private Sub LoadFile(ByVal newFileName As String)
        Try
            fileName = newFileName
            ProgressBarControl.EditValue = 0
            ' The previous table is disposed before a new empty one is created. If the workbook
            ' yields no tables, the method leaves with that empty table, which the Guardar button
            ' treats as "nothing loaded".
            If mDataTable IsNot Nothing Then mDataTable.Dispose()
            mDataTable = Nothing

            'Se carga los datos del archivo seleccionado
            mDataTable = New DataTable

            'Carga del archivo Excel en DataTable
            Dim mdataset As DataSet = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.GetExcelDataSet(newFileName)

            If mdataset Is Nothing OrElse mdataset.Tables.Count <= 0 Then
                Exit Sub
            End If

            ' Grid columns are cleared so that columns from the previous file do not stay once the
            ' new table is bound.
            NH_FacturasGridView.Columns.Clear()
            Try
                For Each workshet As DataTable In mdataset.Tables
                    ' Each worksheet has its own Try, so a sheet that fails to parse is skipped
                    ' without discarding the sheets already merged.
                    Try
                        'Eliminar filas vacías
                        Try
                            Dim mMacthString As String = String.Empty
                            For Each txtColumn As DataColumn In workshet.Columns
                                If Not String.IsNullOrWhiteSpace(mMacthString) Then
                                    mMacthString &= " AND "
                                End If
                                ' Builds a filter such as "(A IS NULL) AND (B IS NULL)" for
                                ' columns A and B, so only rows with every cell empty are selected
                                ' and deleted.
                                mMacthString &= String.Format("({0} IS NULL)", txtColumn.ColumnName)
                            Next

                            Dim matchRows As DataRow() = workshet.Select(mMacthString)
                            If matchRows IsNot Nothing AndAlso matchRows.Count > 0 Then
                                For Each row As DataRow In matchRows
                                    row.Delete()
                                Next
                            End If
                        Catch : End Try

                        Dim rowIndex As Integer = 1
                        ' When FirstRow is above 1, the row at index FirstRow - 2 supplies the
                        ' column names, and the rows up to and including it are deleted. For
                        ' example, FirstRow = 3 gives rowIndex = 1: headers come from Rows(1), and
                        ' Rows(0) is deleted twice.
                        If geneneralNH_HotelFacturasConfigInfo IsNot Nothing AndAlso geneneralNH_HotelFacturasConfigInfo.FirstRow > 1 Then
                            rowIndex = geneneralNH_HotelFacturasConfigInfo.FirstRow - 2

                            Dim count As Integer = 0
                            If workshet.Columns.Count <= 0 OrElse workshet.Rows.Count <= 0 Then
                                Continue For
                            End If

                            Dim headerTitleCurrencyRow As DataRow = workshet.Rows(rowIndex)
                            For Each itemcol As DataColumn In workshet.Columns
                                ' A blank header cell keeps the column's existing name, so that
                                ' column will not match any binding unless the configuration uses
                                ' the original name.
                                If Not String.IsNullOrWhiteSpace(headerTitleCurrencyRow(count).ToString()) Then
                                    itemcol.ColumnName = headerTitleCurrencyRow.Item(count)
                                End If
                                count += 1
                            Next

                            For i As Integer = 0 To rowIndex
                                workshet.Rows(0).Delete()
                            Next
                        End If

                        ' Each sheet gets its own Mensaje column before merging. Merge adds any
                        ' column that the accumulated table does not have yet, so sheets with
                        ' different headers combine into one wider table.
                        workshet.Columns.Add("Mensaje", GetType(String))
                        mDataTable.Merge(workshet)

                    Catch : End Try
                Next
            Catch ex As Exception
                If IsAutomatic = True Then
                    PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile(String.Format("Error al procesar las hojas del archivo: {0}", ex.Message))
                Else
                    MessageBox.Show(String.Format("Ha ocurrido un error al procesar las hojas del archivo. Mini-Log: {0}", ex.Message), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' After a failure across the sheets the table is set to Nothing. The grid is then
                ' bound to Nothing, and in automatic mode the caller raises "No se pudo obtener
                ' dato".
                If mDataTable IsNot Nothing Then
                    mDataTable.Dispose()
                    mDataTable = Nothing
                End If
            End Try

            'Mostrar Información cargada
            If IsAutomatic = False Then NH_FacturasGridControl.DataSource = mDataTable
            Dim clumnAgregar As DevExpress.XtraGrid.Columns.GridColumn = NH_FacturasGridView.Columns.ColumnByFieldName("Mensaje")
            If clumnAgregar IsNot Nothing Then
                ' The Mensaje column is hidden in the grid, but its value still drives the red row
                ' style.
                clumnAgregar.Visible = False
            End If

            If IsAutomatic = False Then NH_FacturasGridView.BestFitColumns()
            ValidateGrid()

        Catch ex As Exception
            Throw New Exception($"Error al cargar los datos del archivo. Mini-Log: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Modifica la base de datos para dar de alta los proveedores de las facturas.
    ''' </summary>
    Private Function ImportSuppliers(ByRef dt As DataTable, ByVal BackGroundWorkerObject As System.ComponentModel.BackgroundWorker, ByVal BackGroundWorkerArgs As System.ComponentModel.DoWorkEventArgs) As Boolean
        ' Groups the rows by the configured code field, switches the project connection for each
        ' group, then creates or updates one supplier per row. Every row is marked "(Correcto)" or
        ' "(Error)" in Mensaje. It returns False only when no key column is configured, and
        ' rethrows every other failure with a prefix.
        Try
            'Nos aseguramos que ya se cargo la información
            If dt Is Nothing Then
                Throw New Exception("No se ha cargado la información a importar.")
            End If

            'Nos aseguramos que ya se cargo la Configuracion
            If geneneralNH_HotelFacturasConfigInfo Is Nothing Then
                Throw New Exception("No se ha cargado la configuración desde el archivo XML.")
            End If

            'Nos aseguramos que ya se cargo la configuracion con el campo que tiene el codigo unico para hacer el Group By.
            If String.IsNullOrWhiteSpace(geneneralNH_HotelFacturasConfigInfo.CodeField) Then
                Throw New Exception("No se ha especificado cual es el Campo que se utiliza para hacer el GroupBy.")
            End If

            'Nos aseguramos que la columna existe.
            If Not dt.Columns.Contains(geneneralNH_HotelFacturasConfigInfo.CodeField) Then
                Throw New Exception(String.Format("El campo con el tag '{0}', no esta disponible en la tabla del archivo '{1}'", geneneralNH_HotelFacturasConfigInfo.CodeField, fileName))
            End If

            'Tag Clave
            Dim tagKeyConfig = geneneralNH_HotelFacturasConfigInfo.BindingFieldsList.Find(Function(field) field.FieldName = "VatId")
            Dim importByColumn As String = Nothing
            If tagKeyConfig IsNot Nothing Then
                importByColumn = If(dt.Columns.Contains(tagKeyConfig.BindingFieldName), tagKeyConfig.BindingFieldName, Nothing)
            End If

            If importByColumn Is Nothing Then
                If IsAutomatic = False Then MessageBox.Show(String.Format("Solo se puede cargar los datos una vez que estén especificados el Tag del criterio de búsqueda."), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            'Group By por el tag es clave
            Dim CodeFieldList As New List(Of String)
            Dim totalRowValid As Integer = 0
            Dim CodeFieldValue As String
            ' Collects the distinct non-blank code values in first-seen order. Rows with a blank
            ' code are marked as errors here and never imported.
            For Each row As DataRow In dt.Rows
                CodeFieldValue = row(geneneralNH_HotelFacturasConfigInfo.CodeField).ToString()

                If Not String.IsNullOrWhiteSpace(CodeFieldValue) Then
                    If CodeFieldList.Contains(CodeFieldValue) = False Then
                        CodeFieldList.Add(CodeFieldValue)
                    End If
                    totalRowValid += 1
                Else
                    RowAddMessage(row, "(Error) No hay información que agrupar en la columan de código")
                End If
            Next

            ' Rows with a blank code count as already handled for progress. For example, 10 rows
            ' with 2 blank codes start the count at 2 with a step of 10, so the first processed
            ' row reports 30 and the last reports 100.
            Dim totalRowColumn As Integer = dt.Rows.Count - totalRowValid
            Dim percentage As Double = If(dt.Rows.Count > 0, 100.0 / dt.Rows.Count, 0.0)

            For Each CodeFieldValue In CodeFieldList

                Try

                    ' Cancellation is checked before each group and again before each row. The
                    ' inner Exit For leaves only the row loop, and this check then ends the group
                    ' loop.
                    If BackGroundWorkerObject IsNot Nothing AndAlso BackGroundWorkerObject.CancellationPending = True AndAlso BackGroundWorkerArgs IsNot Nothing Then
                        BackGroundWorkerArgs.Cancel = True
                        Exit For
                    End If

                    'Pregunta si este RFC está configurado para alimentarlo
                    If Not ChangeConfig99Connection(CodeFieldValue) Then Continue For

                    ' Single quotes are doubled so that values such as O'Neil stay inside the
                    ' filter literal. The code field name is inserted into the filter without
                    ' brackets.
                    Dim LoadPayments As DataRow() = dt.Select(String.Format("{0} = '{1}'", geneneralNH_HotelFacturasConfigInfo.CodeField, CodeFieldValue.Replace("'", "''")))
                    Dim ssupplier As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_SupplierBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_SupplierBAL()
                    Dim supplier As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_SupplierInfo

                    For Each LoadPayment As DataRow In LoadPayments

                        If BackGroundWorkerObject IsNot Nothing AndAlso BackGroundWorkerObject.CancellationPending = True AndAlso BackGroundWorkerArgs IsNot Nothing Then
                            BackGroundWorkerArgs.Cancel = True
                            Exit For
                        End If

                        Try

                            If String.IsNullOrWhiteSpace(LoadPayment(importByColumn).ToString()) Then
                                Throw New Exception("El valor en la columna Clave está vacio.")
                            End If

                            ' Looks up an existing supplier by the key column's value. If none is
                            ' found, a new instance is filled and saved; otherwise the existing
                            ' supplier is overwritten and its message says it was updated.
                            supplier = ssupplier.GetEntityObjectByRfc(LoadPayment(importByColumn).ToString())
                            Dim mMessage As String = String.Empty

                            If supplier Is Nothing Then
                                supplier = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_SupplierInfo()
                            Else
                                mMessage = "Se actualizaron los datos para el proveedor "
                            End If

                            ' Set before the mapping loop, so a binding that targets ValInterna
                            ' would replace this value.
                            supplier.ValInterna = "001"

                            'Se itera sobre las propiedades de la instancia de Supplier ... aquellas que endentremos en el mapeo entre configuracion del archivo y proyecto se cargan
                            For Each pinfo In GetType(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_SupplierInfo).GetProperties
                                If (geneneralNH_HotelFacturasConfigInfo.BindingFieldsList IsNot Nothing) AndAlso (pinfo.Name <> "Login") Then
                                    Dim binding = geneneralNH_HotelFacturasConfigInfo.BindingFieldsList.Find(Function(field) field.FieldName = pinfo.Name)
                                    If (binding IsNot Nothing) AndAlso (Not String.IsNullOrWhiteSpace(binding.BindingFieldName)) AndAlso (LoadPayment.Table.Columns.Contains(binding.BindingFieldName)) Then
                                        Dim value = LoadPayment(binding.BindingFieldName)
                                        If (value IsNot Nothing) AndAlso (Not value.Equals(DBNull.Value)) Then pinfo.SetValue(supplier, value)
                                    End If
                                End If
                            Next
                            ssupplier.Save(supplier)

                            'Write Log
                            RowAddMessage(LoadPayment, "(Correcto) " & mMessage)

                        Catch ex As Exception
                            RowAddMessage(LoadPayment, String.Format("(Error) Nuevo mensaje encontrado: {0}", ex.Message))
                        End Try

                        ' Each row advances the counter whether it succeeded or failed, so
                        ' progress reaches 100 only after every grouped row has been visited.
                        totalRowColumn += 1
                        If BackGroundWorkerObject IsNot Nothing Then
                            BackGroundWorkerObject.ReportProgress(CInt(totalRowColumn * percentage))
                        End If

                    Next

                Catch ex As Exception
                    ' Reached when the project switch throws for a group. Every row of that code
                    ' gets the error text and still advances the progress.
                    For Each dtRow As DataRow In dt.Select(String.Format("{0} = '{1}'", geneneralNH_HotelFacturasConfigInfo.CodeField, CodeFieldValue.Replace("'", "''")))
                        RowAddMessage(dtRow, String.Format("(Error) Nuevo mensaje encontrado: {0}", ex.Message))
                        totalRowColumn += 1
                        If BackGroundWorkerObject IsNot Nothing Then
                            BackGroundWorkerObject.ReportProgress(CInt(totalRowColumn * percentage))
                        End If
                    Next
                End Try
            Next

            ' A final 100 is reported because truncation by CInt, or groups that were skipped, can
            ' leave the last reported value below 100.
            If BackGroundWorkerObject IsNot Nothing Then
                BackGroundWorkerObject.ReportProgress(100)
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(String.Format("Ha ocurrido un error al intentar importar la plantilla de Facturación. Mini-Log: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Switches the process-wide PROCNASA GLOBAL CONFIG to the project's Ebook, Estuder and
    ''' password databases. It returns False when the id is zero or negative, when the project is
    ''' found in neither the local store nor the license service, or when any exception occurs.
    ''' </summary>
    Public Function ChangeConfig99Connection(ByVal ProjectId As Int32) As Boolean
        Try
            If ProjectId > 0 Then
                Dim sWCFLicence As New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                sWCFLicence.LicenseServiceActive()
                ' The local system lookup is tried first; the license service's GetProject is used
                ' only when that returns Nothing.
                Dim project As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo = New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(ProjectId)
                If project Is Nothing Then
                    project = sWCFLicence.GetProject(ProjectId)
                End If

                If project IsNot Nothing AndAlso project.Id > 0 Then
                    With PROCNASA.[GLOBAL].CONFIG
                        .ProjectName = project.ConfigurationName
                        .LicenseSerial = project.LicenseSerial
                        .LicenseObjectId = project.LicenseObjectId
                        .ProjectCode = project.Id
                        .SystemConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(project.EbookServer, project.EbookUser, project.EbookPassword, project.EbookDatabase)
                        .EstuderConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(project.EstuderServer, project.EstuderUser, project.EstuderPassword, project.EstuderDatabase)
                        .PassConnectionString = PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(project.PasswordServer, project.PasswordUser, project.PasswordPassword, project.PasswordDatabase)
                        ' The CONN_STRING_* fields are copies of the three connection strings
                        ' built just above, so both naming schemes point to the same project.
                        ' Because ImportSuppliers calls this once per group, the settings stay on
                        ' the last project it switched to.
                        .CONN_STRING_SIST = .EstuderConnectionString
                        .CONN_STRING_PASS = .PassConnectionString
                        .CONN_STRING_BOOK = .SystemConnectionString
                    End With

                    Return True
                End If
            End If
        Catch : End Try
        Return False
    End Function

    ''' <summary>
    ''' Abre la configuracion del Proyecto especificado y le cambia su configuracion en el 99
    ''' </summary>
    Private Function ChangeConfig99Connection(ByVal RfcData As String) As Boolean
        ' Resolves the RFC within the configured multi-company group. A project id of zero or less
        ' throws, and ImportSuppliers catches this and marks every row of that code as an error.
        Dim projectConfig As CLS_MultiCompanyConfigInfo.ProjectConfigInfo = mCmpnyConfig.FindProyectConfig(RfcData, geneneralNH_HotelFacturasConfigInfo.MultiCompanyGroup)
        If projectConfig.ProjectId <= 0 Then
            Throw New Exception(String.Format("No se ha configurado un proyecto que responda a la información del archivo. (ProjectId:{0})", projectConfig.ProjectId))
        End If

        'Cambia los datos del 99 para que de de alta en ese proyecto
        Return Me.ChangeConfig99Connection(projectConfig.ProjectId)
    End Function

#End Region

End Class
