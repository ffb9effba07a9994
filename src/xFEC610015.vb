' Drives a Windows Forms screen that collects CFD XML files into a DataTable shown in a grid,
' validates and imports them through CLS_ImportCFDBAL and a web-service proxy, and then sends
' results and closes the session. InitData builds the business object and binds its
' ImportCFDXMLTable, also kept in dtXMLTable, to the grid, so it must run, as Load does, before
' any toolbar action that uses importCFDBAL. The toolbar handlers share one re-entry guard,
' bEnableEvents, which each clears on entry and restores in Finally. Validate refreshes grid rows
' from per-file service results, and ValidateCFD walks the grid to import and post-process rows.
' CheckCFDStatus works out which buttons are enabled from the table contents, and AutoProcess
' suppresses prompts so the same path can run unattended from Load.
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.CoreCode
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.CoreResourcesCode
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.DataAccess
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.DataAccess.MinetraCodeDataBase
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.EntityObjects
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.BusinessLayer
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.CORE_GeneralCode.BusinessLayer.CoreLibrary
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.WinForms
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.WinForms.ReportForms
Imports LORVAVEX.PROCNASA.CoreFoundation.Logic.WinForms.Common.Controls
Imports DevExpress.XtraGrid.Columns

Partial Public Class xFEC610015

#Region " Variables Privadas "
    ''' <summary>
    ''' Check-mark selection over the validation grid view. It is created in Load after InitData has
    ''' bound the grid, used by btnCleanNotFind to delete the marked rows, and cleared in that
    ''' handler's Finally block whether or not anything was deleted.
    ''' </summary>
    Private gridSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Business object that owns the working table and the progress table. InitData replaces it
    ''' each time it runs, so it is Nothing until the first InitData succeeds.
    ''' </summary>
    Private importCFDBAL As CLS_ImportCFDBAL
    ''' <summary>
    ''' Created once in Load. In this class only btnSendResultsToSupplier uses it, to send results
    ''' for the whole table.
    ''' </summary>
    Private iCFD As CLS_ImportCFD
    ''' <summary>
    ''' After InitData this is the same DataTable instance as importCFDBAL.ImportCFDXMLTable and the
    ''' grid's DataSource, so rows added here appear in the grid at once. Validate relies on that
    ''' identity when it checks row.Table Is dtXMLTable.
    ''' </summary>
    Private dtXMLTable As DataTable
    ''' <summary>
    ''' Set to True once the exit action's SaveAndFinishSesion call succeeds, which stops
    ''' FormClosing from asking again. CheckCFDStatus resets it to False when the grid has no rows,
    ''' so a later load prompts on close again.
    ''' </summary>
    Private SaveAndFinishSesion As Boolean
    ''' <summary>
    ''' When True, Validate copies each validated XML, and its PDF if found, into a per-emitter-RFC
    ''' subfolder of a processing folder next to the source file.
    ''' </summary>
    Public ActivarFTP As Boolean = False
    ''' <summary>
    ''' Switches ValidateCFD into a mode where every row counts toward the total and rows go through
    ''' import even when IsValidForImport rejects them. The two handlers that set it clear it again
    ''' afterwards.
    ''' </summary>
    Private bCompleteOnly As Boolean = False
#End Region

#Region " Propiedades "
    ''' <summary>
    ''' Backs CFDDirection. InitData uses its numeric value as the selected index of the direction
    ''' combo and passes it to CLS_ImportCFDBAL. ValidateCFD uses it to choose the Guardata document
    ''' type, and CheckCFDStatus allows save-and-finish only for Recibidos.
    ''' </summary>
    Private mCFDDirection As CLS_ComprobanteInfo.eCFDDirection
    ''' <summary>
    ''' In this class the value is only stored and returned through CFDImportStatus. The status
    ''' filter actually used comes from ComboBoxEdit2's selected index.
    ''' </summary>
    Private mCFDImportStatus As eImportStatusCFD
    ''' <summary>
    ''' When True, message boxes and yes/no questions are skipped. Where a question would have
    ''' decided whether to send results, the send is skipped unless there is data to send.
    ''' </summary>
    Private mAutoProcess As Boolean = False
    ''' <summary>
    ''' Optional input folder. When it is empty, InitData reads from
    ''' gGeneralConfig.ImportInputDirectory instead.
    ''' </summary>
    Private mPath As String = String.Empty
    ''' <summary>
    ''' Defaults to 1. In this class it is only read and written through the Sucursal property.
    ''' </summary>
    Private mSucursal As Integer = 1
    Public Property CFDDirection() As CLS_ComprobanteInfo.eCFDDirection
        Get
            Return mCFDDirection
        End Get
        Set(ByVal value As CLS_ComprobanteInfo.eCFDDirection)
            mCFDDirection = value
        End Set
    End Property
    Public Property CFDImportStatus() As eImportStatusCFD
        Get
            Return mCFDImportStatus
        End Get
        Set(ByVal value As eImportStatusCFD)
            mCFDImportStatus = value
        End Set
    End Property
    Public Property AutoProcess() As Boolean
        Get
            Return mAutoProcess
        End Get
        Set(ByVal Value As Boolean)
            mAutoProcess = Value
        End Set
    End Property
    Public Property Path() As String
        Get
            Return mPath
        End Get
        Set(ByVal value As String)
            mPath = value
        End Set
    End Property
    Public Property Sucursal() As Integer
        Get
            Return mSucursal
        End Get
        Set(ByVal value As Integer)
            mSucursal = value
        End Set
    End Property

#End Region

#Region " Constructor / Destructor "
    ''' <summary>
    ''' Designer-driven construction only. All data loading waits for the Load event, because it
    ''' depends on global configuration.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region " Eventos de Controles "

    ''' <summary>
    ''' Guards against closing with unsaved grid changes. The check runs only if the exit action has
    ''' not already finished the session and the grid shows at least one row.
    ''' </summary>
    Private Sub xFEC610015_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not SaveAndFinishSesion AndAlso ValidatedFilesGridControl.ValidateFilesGridView.RowCount > 0 Then
            ' GetChanges returns Nothing when the table has no added, modified or deleted rows
            ' since its last AcceptChanges. Newly loaded files count as added rows here.
            Dim changes As DataTable = CType(ValidatedFilesGridControl.ValidatedFilesGridControl.DataSource, DataTable).GetChanges
            If changes IsNot Nothing AndAlso changes.Rows.Count > 0 Then
                ' In auto mode the question is skipped and control falls to the Else branch, so
                ' the exit action runs without asking. Interactively, answering No cancels the
                ' close, and Yes runs the exit action before the form closes.
                If Not AutoProcess AndAlso MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_EnableImportCloseButNoSave, ExitBarButtonItem.Caption), My.Resources.eBook_Question, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    e.Cancel = True
                Else
                    ' PerformClick raises ExitBarButtonItem.ItemClick, which
                    ' btnSendAcuseAProveedores handles. That handler does nothing while
                    ' bEnableEvents is False.
                    ExitBarButtonItem.PerformClick()
                End If
            Else
                ' No pending changes but the session is not finished yet, so the exit action still
                ' runs before the form closes.
                ExitBarButtonItem.PerformClick()
            End If
        End If

    End Sub

    ''' <summary>
    ''' One-time setup: the global bStart flag stops it from running twice, and bEnableEvents keeps
    ''' toolbar handlers from firing while the form is being prepared.
    ''' </summary>
    Private Sub xFEC610015_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                FormNameBarStaticItem.Caption = Me.Name
                Try

                    ' Created before any send step so btnSendResultsToSupplier has an instance to
                    ' call.
                    iCFD = New CLS_ImportCFD()

                    ' Loads the interface configuration that the auto-start, close-when-finished
                    ' and admin e-mail logic read later. In auto mode a Nothing result closes the
                    ' form below.
                    gInterfaseBetaConfig = New CLS_InterfaseBetaConfigBAL().LoadConfiguration()

                    ' Fills the status filter with the enum names in declaration order and selects
                    ' the first. Its index is the Id that InitData hands to CLS_ImportCFDBAL, so
                    ' the combo order must match the enum order.
                    Dim EnumImportStatusCFD = [Enum].GetNames(GetType(eImportStatusCFD))
                    For Each CFDImportStatus As [String] In EnumImportStatusCFD
                        ComboBoxEdit2.Properties.Items.Add(CFDImportStatus)
                    Next
                    ComboBoxEdit2.SelectedIndex = 0

                    ' Builds the business object, binds the grid and preloads files from the input
                    ' folder. The grid must have its data source before the selection helper is
                    ' attached on the next line.
                    InitData(ComboBoxEdit2.SelectedIndex)

                    gridSelection = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(ValidatedFilesGridControl.ValidateFilesGridView)

                    'Proceso Automatico
                    If AutoProcess Then
                        ' InitData's Finally block has already set bEnableEvents back to True, so
                        ' the PerformClick below does reach its handler even though this method
                        ' cleared the flag at entry.
                        If gInterfaseBetaConfig IsNot Nothing Then
                            If gInterfaseBetaConfig.AutoStart Then
                                ' Starts the unattended path: validate, import, send results and
                                ' finish the session, then optionally close the form.
                                ImportFileToTableBarButtonItem.PerformClick()
                            End If
                        Else
                            ' Without interface configuration, auto mode cannot decide whether to
                            ' start or where to send results, so it warns and closes the form.
                            MessageBox.Show(My.Resources.eBookMsg_CFDXML_NoConfig, My.Resources.eBook_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.Close()
                        End If
                    End If

                Catch ex As Exception
                    ' Setup errors are reported and the form stays open with whatever InitData
                    ' managed to bind.
                    MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ErrShowForm, ex.Message))
                Finally
                    ' The Finally block restores the status bar, the re-entry guard and the cursor
                    ' even after a failure. The same three steps close every toolbar handler
                    ' below.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Lets the user pick files and appends one row per existing file, holding the full path, the
    ''' short name when that column exists, and the file text. Unlike LoadFilesFromDirectory it does
    ''' not look for a row with the same full path, so picking a file twice adds two rows.
    ''' </summary>
    Private Sub btnImportFilesToTables_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewReportBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage(My.Resources.eBookMsg_CFDXML_ImportFileToTable)

                Dim files As String() = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_FileAccess.PerformOpenFileDialog(My.Resources.eBookMsg_CFDXML_SelectFiles2Import, My.Resources.eBookMsg_CFDXML_SelectFiles2ImportFilter, My.Resources.eBookMsg_CFDXML_ImportFileToTableInit, True)
                For Each FileName In files
                    ' Blank names and files deleted since selection are skipped without a message.
                    If Not String.IsNullOrEmpty(FileName) Then
                        Dim fileInfo As New IO.FileInfo(FileName)
                        If fileInfo.Exists Then
                            Dim row As DataRow = dtXMLTable.NewRow
                            row(LoteClass.ColumnsName.colFullFileName) = FileName
                            ' The short-name column is optional in the table schema, so it is
                            ' filled only when present.
                            If dtXMLTable.Columns.Contains(CLS_ImportCFDBAL.ColumnName.colFileName) Then
                                row(CLS_ImportCFDBAL.ColumnName.colFileName) = fileInfo.Name
                            End If
                            ' The XML text is stored in the row so later validation can work from
                            ' the table rather than rereading the file.
                            row(CLS_ImportCFDBAL.ColumnName.colXMLFile) = CLS_ImportCFDBAL.ReadTextFile(FileName, Nothing)
                            dtXMLTable.Rows.Add(row)
                        End If
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ImportFileToTableError, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Asks for a folder and merges its XML files into the grid through LoadFilesFromDirectory. A
    ''' cancelled dialog yields an empty path and nothing is loaded. Errors thrown by the loader
    ''' arrive already wrapped and are shown here.
    ''' </summary>
    Private Sub btnImportFromServer_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewReport2.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim Directory As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath()
                SetProgramMessage(My.Resources.eBookMsg_CFDXML_ImportCFDFromDir)
                If Not String.IsNullOrEmpty(Directory) Then
                    LoadFilesFromDirectory(Directory)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ImportCFDFromDirError, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Batch path used by auto-start: when the business table has rows it validates, imports
    ''' through ImportCFDs, sends results to suppliers and to the admin without summaries, and then
    ''' runs the exit action. With no rows it skips straight to the optional close.
    ''' </summary>
    Private Sub btnImportFilesFromDirectory_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportFileToTableBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not importCFDBAL Is Nothing AndAlso Not importCFDBAL.ImportCFDXMLTable Is Nothing AndAlso importCFDBAL.ImportCFDXMLTable.Rows.Count > 0 Then

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ValidatingFiles)
                    'Procesar las facturas
                    Validate()

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ImportingFiles)

                    importCFDBAL.ImportCFDs()

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendAcuse)
                    ' False suppresses the result-count message. Prompts inside the send step
                    ' still appear when not in auto mode.
                    btnSendResultsToSupplier(False)
                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendSatRep)
                    btnSendResultsToAdmin(False)

                    ' The guard is lifted only around this click so the exit handler actually
                    ' runs. It is then cleared again so this method's Finally block is what
                    ' finally restores it.
                    bEnableEvents = True
                    ExitBarButtonItem.PerformClick()
                    bEnableEvents = False
                End If

                ' Runs even when there was nothing to import, so an auto-started form with an
                ' empty folder still closes if configured to.
                If Not gInterfaseBetaConfig Is Nothing AndAlso gInterfaseBetaConfig.CloseWhenFinish Then
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ImportFromDirFatalErr, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Interactive validate-and-import: Validate refreshes row data, then ValidateCFD imports only
    ''' rows not yet imported and not validated, because bCompleteOnly stays False here. It then
    ''' sends results and recomputes which buttons are enabled. Unlike the batch path it does not
    ''' run the exit action.
    ''' </summary>
    Private Sub btnValidateCFDs_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportFromServerBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not dtXMLTable Is Nothing AndAlso dtXMLTable.Rows.Count > 0 Then
                    ' Centers the progress control before showing it, because the form may have
                    ' been resized since the last run.
                    RelocateProgressControl()
                    XtraProgressControl1.Visible = True
                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ValidatingFiles)

                    'Procesar las facturas
                    Validate()

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ImportingFiles)

                    ValidateCFD()

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendAcuse)
                    btnSendResultsToSupplier(False)
                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendSatRep)
                    btnSendResultsToAdmin(False)
                    ' Sending results can change ReturnStatus and CollectionStatus values, which
                    ' CheckCFDStatus reads to enable buttons.
                    CheckCFDStatus()
                ElseIf Not AutoProcess Then
                    MessageBox.Show(My.Resources.eBookMsg_CFDXML_EmptyGridForValidation)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ValidationError, ex.Message, My.Resources.eBook_SystemError, ex.StackTrace))
            Finally
                XtraProgressControl1.Visible = False
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the previous handler, except that bCompleteOnly forces every row through
    ''' ValidateCFD's import. The exit action then runs in place of sending results.
    ''' </summary>
    Private Sub btnValidateAndImportCFDs_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportFromDirectoryBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not dtXMLTable Is Nothing AndAlso dtXMLTable.Rows.Count > 0 Then
                    RelocateProgressControl()
                    XtraProgressControl1.Visible = True
                    ' Must be set before ValidateCFD, which reads it both to count rows and to
                    ' decide whether a rejected row is imported anyway.
                    bCompleteOnly = True
                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ValidatingFiles)

                    'Procesar las facturas
                    Validate()

                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ImportingFiles)

                    ValidateCFD()

                    ' Temporarily lifts the guard so the exit handler runs. It is cleared again
                    ' afterwards so the Finally block restores it once.
                    bEnableEvents = True

                    ExitBarButtonItem.PerformClick()

                    bEnableEvents = False
                    bCompleteOnly = False
                ElseIf Not AutoProcess Then
                    MessageBox.Show(My.Resources.eBookMsg_CFDXML_EmptyGridForValidation)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ValidationError, ex.Message, My.Resources.eBook_SystemError, ex.StackTrace))
            Finally
                XtraProgressControl1.Visible = False
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs ValidateCFD alone, without the prior Validate step, and refreshes the grid so rows show
    ''' their new status.
    ''' </summary>
    Private Sub btnViewResultsReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ValidateBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not dtXMLTable Is Nothing AndAlso dtXMLTable.Rows.Count > 0 Then
                    RelocateProgressControl()
                    XtraProgressControl1.Visible = True
                    SetProgramMessage(My.Resources.eBookMsg_CFDXML_ViewResults)
                    ValidateCFD()
                    ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                    If Not AutoProcess Then
                        MessageBox.Show(My.Resources.eBookMsg_CFDXML_ViewResultsEnd, My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                ElseIf Not AutoProcess Then
                    MessageBox.Show(My.Resources.eBookMsg_CFDXML_ViewResultsNoData)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ViewResultsErr, ex.Message))
            Finally
                ' ValidateCFD normally closes its wait form, but if an exception escapes first the
                ' form could stay up, so it is closed here when still visible.
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Forces import of all rows, but only when at least one row is not yet marked as imported.
    ''' </summary>
    Private Sub btnViewResultsCompleteReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RepairYearSaleBookBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If Not dtXMLTable Is Nothing AndAlso dtXMLTable.Rows.Count > 0 Then
                    ' The grid's data source is read as a DataView. Select on its underlying table
                    ' finds rows whose imported-flag column equals 0. An empty result means there
                    ' is nothing left to complete.
                    If CType(ValidatedFilesGridControl.ValidateFilesGridView.DataSource, DataView).Table.Select(LoteClass.ColumnsName.colSeImportoComprobante & "=0").Length > 0 Then
                        RelocateProgressControl()
                        XtraProgressControl1.Visible = True
                        SetProgramMessage(My.Resources.eBookMsg_CFDXML_ViewResultsComplete)
                        ' Reset in Finally below, so a failure cannot leave the complete-all mode
                        ' on for later runs.
                        bCompleteOnly = True
                        ValidateCFD()
                        ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                        If Not AutoProcess Then
                            MessageBox.Show(My.Resources.eBookMsg_CFDXML_ViewResultsEnd, My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show(My.Resources.eBookMsg_CFDXML_ViewResultsCompleteNoData)
                    End If
                ElseIf Not AutoProcess Then
                    MessageBox.Show(My.Resources.eBookMsg_CFDXML_ViewResultsNoData)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ViewResultsErr, ex.Message))
            Finally
                bCompleteOnly = False
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads supplier data into the business object and persists its table with Update. It then
    ''' sends results to suppliers with a result summary and to the admin without one.
    ''' </summary>
    Private Sub btnSaveAndFinishSesion(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveAndFinishSesionBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                importCFDBAL.LoadSupplierInfo()
                importCFDBAL.Update()

                btnSendResultsToSupplier(True)
                btnSendResultsToAdmin(False)


            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_SaveAndFinishSesionError, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Exit action that many paths reach through ExitBarButtonItem.PerformClick: it finishes the
    ''' session in the business layer and marks the form so FormClosing will not prompt again.
    ''' </summary>
    Private Sub btnSendAcuseAProveedores(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendAcuse)
                importCFDBAL.SaveAndFinishSesion()
                ' Set only after SaveAndFinishSesion returns normally. If it throws, the flag
                ' stays False and closing still asks.
                SaveAndFinishSesion = True
                If Not AutoProcess Then
                    MessageBox.Show(My.Resources.eBookMsg_CFDXML_DraftRes, My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                ' Lets the grid repaint before control returns to a caller that may close the form
                ' immediately.
                Application.DoEvents()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_SaveAndFinishSesionError, ex.Message, My.Resources.eBook_SystemError, ex.StackTrace))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the check-marked rows, but only while the status filter shows the not-found status.
    ''' Under any other filter it just refreshes the grid.
    ''' </summary>
    Private Sub btnCleanNotFind(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SendAcuseBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage(My.Resources.eBookMsg_CFDXML_CleanNotFind)
                Dim importSupplierCd As New CLS_ImportCFD()
                If Not dtXMLTable Is Nothing AndAlso dtXMLTable.Rows.Count > 0 Then
                    ' EditValue holds the enum name text because the combo was filled with enum
                    ' names, so it is compared against the name of No_encontrado.
                    If ComboBoxEdit2.EditValue = eImportStatusCFD.No_encontrado.ToString Then
                        ' DeleteInvalidSelection returns a count, and any positive count shows the
                        ' success message. Zero shows the nothing-deleted message.
                        If importSupplierCd.DeleteInvalidSelection(gridSelection, XtraProgressControl1) > 0 Then
                            If Not AutoProcess Then
                                MessageBox.Show(My.Resources.eBookMsg_CFDXML_DeleteInvalidSelectionEnd,
                                            My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            If Not AutoProcess Then
                                MessageBox.Show(My.Resources.eBookMsg_CFDXML_DeleteInvalidSelectionNoDelete,
                                                    My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End If
                ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                Application.DoEvents()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_DeleteInvalidSelectionError, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
                gridSelection.ClearSelection()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the grid's print preview. Nothing is recalculated before printing.
    ''' </summary>
    Private Sub btnPrintPreview(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ValidatedFilesGridControl.ValidatedFilesGridControl.ShowPrintPreview()

            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ValidationError, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Puts the chosen folder into ButtonEdit1, whose text Validate passes to the service proxy.
    ''' InitData overwrites it with the configured imported directory each time the filter is
    ''' reapplied.
    ''' </summary>
    Private Sub btnFolder_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ButtonEdit1.Text = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ValidationDirErr, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fires when InitData assigns a new table, so button states follow each reload.
    ''' </summary>
    Private Sub ValidatedFilesGridControl2_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValidatedFilesGridControl.DataSourceChanged
        CheckCFDStatus()
    End Sub

    ''' <summary>
    ''' Centers the progress control on the form. For an 800 by 600 form it is placed at (370, 270).
    ''' The 60-pixel guard keeps the location from going negative: a width of 50 would give 25 - 30
    ''' = -5.
    ''' </summary>
    Public Sub RelocateProgressControl()
        If Width > 60 AndAlso Height > 60 Then
            Dim NewLocation As New Point(Width / 2 - 30, Height / 2 - 30)
            XtraProgressControl1.Location = NewLocation
        End If
    End Sub

    Private Sub xFEC610015_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        RelocateProgressControl()
    End Sub

    ''' <summary>
    ''' Reloads the grid for the selected status. The button whose click deletes not-found rows is
    ''' disabled for index 0, the first enum name, and enabled for any other index.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        InitData(ComboBoxEdit2.SelectedIndex)
        If ComboBoxEdit2.SelectedIndex = 0 Then
            SendAcuseBarButtonItem.Enabled = False
        Else
            SendAcuseBarButtonItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Prints the validation details of the focused row. No wait cursor is set, but the cursor is
    ''' still reset in Finally.
    ''' </summary>
    Private Sub btnPrintValidationSelectedRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintValidateCFDSelectedRowBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ValidatedFilesGridControl.PrintRowValidation()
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

#Region " Métodos y Funciones Privadas "
    ''' <summary>
    ''' Recomputes toolbar availability. Six buttons are first enabled when the grid has data rows.
    ''' Two of them are then narrowed: ValidateBarButtonItem needs a row whose ReturnStatus equals
    ''' CancelAccepted, and SaveAndFinishSesionBarButtonItem needs the Recibidos direction plus a
    ''' row whose CollectionStatus differs from RecibosClass.ValidStatusText.
    ''' </summary>
    Private Sub CheckCFDStatus()

        ImportFromServerBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        ValidateBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        SaveAndFinishSesionBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        ImportBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        ExitBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        ImportFromDirectoryBarButtonItem.Enabled = ValidatedFilesGridControl.ValidateFilesGridView.DataRowCount > 0
        If Not importCFDBAL Is Nothing AndAlso Not importCFDBAL.ImportCFDXMLTable Is Nothing Then
            ' CurrentRows leaves out deleted rows, so rows removed by the clean-up action do not
            ' keep these buttons enabled.
            Dim filerows() As DataRow = importCFDBAL.ImportCFDXMLTable.Select("ReturnStatus='" & CancelAccepted & "'", String.Empty, DataViewRowState.CurrentRows)
            ValidateBarButtonItem.Enabled = filerows IsNot Nothing AndAlso filerows.Length > 0
            Dim filerows1() As DataRow = importCFDBAL.ImportCFDXMLTable.Select("CollectionStatus<>'" & RecibosClass.ValidStatusText & "'", String.Empty, DataViewRowState.CurrentRows)
            SaveAndFinishSesionBarButtonItem.Enabled = CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibidos AndAlso filerows1 IsNot Nothing AndAlso filerows1.Length > 0
        End If

        ' An empty grid means there is no session to protect, so the next set of rows should
        ' prompt again on close.
        If ValidatedFilesGridControl.ValidateFilesGridView.RowCount = 0 Then
            SaveAndFinishSesion = False
        End If

    End Sub

    ''' <summary>
    ''' Sends results to suppliers when some row has ReturnStatus equal to InvalidStatus.
    ''' Interactively, with no such rows, the user is asked whether to send anyway; in auto mode
    ''' nothing is sent. The send covers the whole table, and the returned count is reported only
    ''' when ShowResults is True.
    ''' </summary>
    Private Sub btnSendResultsToSupplier(ByVal ShowResults As Boolean)
        Try

            SetProgramMessage(My.Resources.eBookMsg_CFDXML_ViewResults4SAT)
            Dim filerows() As DataRow = importCFDBAL.ImportCFDXMLTable.Select("ReturnStatus='" & InvalidStatus & "'", String.Empty, DataViewRowState.CurrentRows)
            Dim receive As Boolean = False
            If filerows IsNot Nothing AndAlso filerows.Length > 0 Then
                receive = True
            ElseIf Not mAutoProcess Then
                If MessageBox.Show(My.Resources.eBookMsg_CFDXML_NoDataToSend4SAT, My.Resources.eBook_Question, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    receive = True
                End If
            End If
            ' True exactly when receive is True, since receive was set from the same row check or
            ' from the user's Yes.
            If (filerows IsNot Nothing AndAlso filerows.Length > 0) OrElse receive Then
                Dim result As Integer = iCFD.SendResultsToSuppliers(importCFDBAL.ImportCFDXMLTable)
                ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                If ShowResults Then
                    If result > 0 Then
                        If Not mAutoProcess Then
                            MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ResultsSend, result), My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not mAutoProcess Then
                            MessageBox.Show(My.Resources.eBookMsg_CFDXML_ResultsSendNoSend)
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            ' Errors are reported interactively and otherwise dropped, so a failed send never
            ' stops the calling import flow.
            If Not mAutoProcess Then
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ResultsSendErr, ex.Message))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same gating as the supplier send, but it mails results to
    ''' gInterfaseBetaConfig.eMailForResults through the business object. That configuration comes
    ''' from Load, so this depends on Load having run.
    ''' </summary>
    Private Sub btnSendResultsToAdmin(ByVal ShowResults As Boolean)
        Try
            SetProgramMessage(My.Resources.eBookMsg_CFDXML_ViewResults4Admin)

            'Buscar Comprobantes Invalidos
            Dim filerows() As DataRow = importCFDBAL.ImportCFDXMLTable.Select("ReturnStatus='" & InvalidStatus & "'", String.Empty, DataViewRowState.CurrentRows)
            Dim receive As Boolean = False

            If filerows IsNot Nothing AndAlso filerows.Length > 0 Then
                receive = True
            ElseIf Not mAutoProcess Then
                If MessageBox.Show(My.Resources.eBookMsg_CFDXML_NoDataToSend4SAT, My.Resources.eBook_Question, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    receive = True
                End If
            End If


            'Enviar la información al administrador
            If (filerows IsNot Nothing AndAlso filerows.Length > 0) OrElse receive Then
                ' The False argument is passed as given. The result is a count used only for the
                ' optional summary.
                Dim result As Integer = importCFDBAL.SendResultsToAdmin(gInterfaseBetaConfig.eMailForResults, False)

                ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                If ShowResults Then
                    If result > 0 Then
                        If Not mAutoProcess Then
                            MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ResultsSend, result), My.Resources.eBook_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not mAutoProcess Then
                            MessageBox.Show(My.Resources.eBookMsg_CFDXML_ResultsSendNoSend)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            If Not mAutoProcess Then
                MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_ResultsSendErr, ex.Message))
            Else
                ' Unattended runs cannot show a dialog, so the error goes to the Windows event log
                ' under the eFacturas source as an Information entry.
                LORVAVEX.PROCNASA.BusinessLayer.CLS_EventLog.WriteToEventLog(String.Format("Error al enviar resultados al Administrador: {0}", ex.Message), "Send administrator Results", EventLogEntryType.Information, "eFacturas")
            End If
        End Try
    End Sub

#End Region

#Region " Métodos y funciones Públicas "

    ''' <summary>
    ''' Rebuilds the working set for status index Id. It refreshes the direction combo, loads
    ''' general configuration if needed, creates a new CLS_ImportCFDBAL for the direction, imported
    ''' directory and status, and binds its table to the grid. It then preloads files from the input
    ''' folder and rebinds the progress control to the new progress table.
    ''' </summary>
    Public Sub InitData(ByVal Id As Integer)
        Try
            ' Runs before the new table exists, so the button states here reflect the previous
            ' table. The DataSourceChanged handler recomputes them once the new table is bound.
            CheckCFDStatus()
            Dim aValids As String() = [Enum].GetNames(GetType(CLS_ComprobanteInfo.eCFDDirection))
            ImportDirectionComboBoxEdit.Properties.Items.Clear()
            For Each name As [String] In aValids
                ImportDirectionComboBoxEdit.Properties.Items.Add(name)
            Next
            ' Assigning the enum value as an index assumes the enum values are 0, 1, 2... in the
            ' same order as the names just added.
            ImportDirectionComboBoxEdit.SelectedIndex = CFDDirection

            SetProgramMessage(My.Resources.eBookMsg_CFDXML_LoadConfig)
            ' General configuration is loaded lazily and then shared through the global, so
            ' Validate and ValidateCFD reuse this instance.
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            End If
            ButtonEdit1.Text = gGeneralConfig.ImportedDirectory

            SetProgramMessage(My.Resources.eBookMsg_CFDXML_RefreshLocal)
            ' The folder text is read back from ButtonEdit1, so the configured imported directory,
            ' not a folder picked earlier, is what the business object receives.
            importCFDBAL = New CLS_ImportCFDBAL(CFDDirection, ButtonEdit1.Text, Id)
            dtXMLTable = importCFDBAL.ImportCFDXMLTable
            ValidatedFilesGridControl.ValidatedFilesGridControl.DataSource = dtXMLTable
            ' A non-empty Path overrides the configured input folder. For example, an empty Path
            ' falls back to ImportInputDirectory. A missing folder just leaves the table as
            ' loaded.
            If System.IO.Directory.Exists(IIf(Path <> String.Empty, Path, gGeneralConfig.ImportInputDirectory)) Then
                importCFDBAL.LoadFilesFromDirectory(IIf(Path <> String.Empty, Path, gGeneralConfig.ImportInputDirectory))
            End If
            ' InitData runs again on every filter, and binding the same control property twice
            ' throws, so old bindings are removed first.
            XtraProgressControl1.DataBindings.Clear()
            XtraProgressControl1.DataBindings.Add("MaxValue", importCFDBAL.ProgressTable, "MaxProgress")
            XtraProgressControl1.DataBindings.Add("Value", importCFDBAL.ProgressTable, "Progress")
            XtraProgressControl1.DataBindings.Add("ShowPorcentage", importCFDBAL.ProgressTable, "ShowPorcentage")
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.eBookMsg_CFDXML_RefreshLocal_Error, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
            XtraProgressControl1.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Shadows Form.Validate. When general configuration does not ask for web-service validation,
    ''' it hands the whole table to the business layer and returns. Otherwise it walks the grid's
    ''' visible rows, sends each file as a one-row table to the service proxy, and merges the result
    ''' back by full path. It then applies the PDF requirement and the optional processing-folder
    ''' copy, and finally may run a company-ownership check.
    ''' </summary>
    Public Shadows Sub Validate()

        If gGeneralConfig Is Nothing Then
            gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
        End If
        If Not gGeneralConfig.ValidateXMLforWebService Then

            ' The SAT-only flag is copied onto the business object before validating, since that
            ' path does not receive the configuration directly.
            importCFDBAL.ValidarSoloEnSAT = gGeneralConfig.ValidarSoloEnSAT
            importCFDBAL.ValidateSATRequirements()
            Exit Sub
        End If

        ' With no visible rows, no wait form is shown and nothing is sent.
        If ValidatedFilesGridControl.ValidateFilesGridView.RowCount > 0 Then
            Dim proxy As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_FacturakServiceProxy()
            proxy.ActiveService = proxy.FacturakServiceActive()
            ' Iteration follows grid focus, so rows are processed in the grid's current visible
            ' order and filtered-out rows are skipped.
            ValidatedFilesGridControl.ValidateFilesGridView.MoveFirst()
            SplashScreenManager1.ShowWaitForm()
            Dim lastRow As Boolean = False
            Dim gcounter As Integer = 1
            Do While Not lastRow
                Dim row As DataRow = ValidatedFilesGridControl.ValidateFilesGridView.GetFocusedDataRow()
                ' GetFocusedDataRow returns Nothing for group rows, and rows from another table
                ' are ignored, so only real rows of the working table are validated.
                If row IsNot Nothing AndAlso row.Table IsNot Nothing AndAlso row.Table Is dtXMLTable Then
                    ' The caption counter also advances for skipped rows; with 10 visible rows the
                    ' fourth focus shows 4 of 10 whether or not the earlier rows were validated.
                    SplashScreenManager1.SetWaitFormCaption(String.Format(My.Resources.eBookMsg_CFDXML_Validation, gcounter, ValidatedFilesGridControl.ValidateFilesGridView.RowCount))
                    SplashScreenManager1.SetWaitFormDescription(My.Resources.eBookMsg_CFDXML_Validation4SAT)
                    ' Clone copies only the schema, so dtresult holds just this one row, built
                    ' from the listed columns, for the service call.
                    Dim dtresult As DataTable = dtXMLTable.Clone
                    Dim newrow As DataRow = dtresult.NewRow()

                    newrow(LoteClass.ColumnsName.colIDCFD) = row(LoteClass.ColumnsName.colIDCFD)
                    newrow(LoteClass.ColumnsName.colEstatus) = row(LoteClass.ColumnsName.colEstatus)
                    newrow(LoteClass.ColumnsName.colFullFileName) = row(LoteClass.ColumnsName.colFullFileName)
                    newrow(LoteClass.ColumnsName.colFileName) = row(LoteClass.ColumnsName.colFileName)
                    newrow(LoteClass.ColumnsName.colSerie) = row(LoteClass.ColumnsName.colSerie)
                    newrow(LoteClass.ColumnsName.colFolio) = row(LoteClass.ColumnsName.colFolio)
                    newrow(LoteClass.ColumnsName.colFecha) = row(LoteClass.ColumnsName.colFecha)
                    newrow(LoteClass.ColumnsName.colImpTot) = row(LoteClass.ColumnsName.colImpTot)
                    newrow(LoteClass.ColumnsName.colCveMoneda) = row(LoteClass.ColumnsName.colCveMoneda)
                    newrow(LoteClass.ColumnsName.colSeImportoComprobante) = row(LoteClass.ColumnsName.colSeImportoComprobante)
                    newrow(LoteClass.ColumnsName.colValidado) = row(LoteClass.ColumnsName.colValidado)
                    newrow(LoteClass.ColumnsName.colRetStatus) = row(LoteClass.ColumnsName.colRetStatus)
                    newrow(LoteClass.ColumnsName.colVersion) = row(LoteClass.ColumnsName.colVersion)
                    newrow(LoteClass.ColumnsName.colComprobanteImportado) = row(LoteClass.ColumnsName.colComprobanteImportado)
                    newrow(LoteClass.ColumnsName.colFechaTimbrado) = row(LoteClass.ColumnsName.colFechaTimbrado)
                    newrow(LoteClass.ColumnsName.colEmiRFC) = row(LoteClass.ColumnsName.colEmiRFC)
                    newrow(LoteClass.ColumnsName.colEmiNombre) = row(LoteClass.ColumnsName.colEmiNombre)
                    newrow(LoteClass.ColumnsName.colTipoDocumento) = row(LoteClass.ColumnsName.colTipoDocumento)
                    newrow(LoteClass.ColumnsName.colRecepRFC) = row(LoteClass.ColumnsName.colRecepRFC)
                    newrow(LoteClass.ColumnsName.colRecepNombre) = row(LoteClass.ColumnsName.colRecepNombre)
                    newrow(LoteClass.ColumnsName.colSubtotal) = row(LoteClass.ColumnsName.colSubtotal)
                    newrow(LoteClass.ColumnsName.colDescuento) = row(LoteClass.ColumnsName.colDescuento)
                    newrow(LoteClass.ColumnsName.colUUID) = row(LoteClass.ColumnsName.colUUID)
                    newrow(LoteClass.ColumnsName.colNumCertificado) = row(LoteClass.ColumnsName.colNumCertificado)
                    newrow(LoteClass.ColumnsName.colNumCertSAT) = row(LoteClass.ColumnsName.colNumCertSAT)
                    newrow(LoteClass.ColumnsName.colCancelada) = row(LoteClass.ColumnsName.colCancelada)
                    newrow(LoteClass.ColumnsName.colFormaPago) = row(LoteClass.ColumnsName.colFormaPago)
                    newrow(LoteClass.ColumnsName.colCondPago) = row(LoteClass.ColumnsName.colCondPago)
                    newrow(LoteClass.ColumnsName.colXMLFile) = row(LoteClass.ColumnsName.colXMLFile)
                    dtresult.Rows.Add(newrow)

                    Try
                        Dim dtValidation As DataTable
                        If gGeneralConfig.ValidarSoloEnSAT Then
                            ' Both proxy calls take the direction index, the folder text from
                            ' ButtonEdit1, the status index and the one-row table.
                            dtValidation = proxy.ValidateSATRequirementsWebService(Me.ImportDirectionComboBoxEdit.SelectedIndex, Me.ButtonEdit1.Text, ComboBoxEdit2.SelectedIndex, dtresult)
                        Else
                            dtValidation = proxy.ValidateSATRequirementsDetallado(Me.ImportDirectionComboBoxEdit.SelectedIndex, Me.ButtonEdit1.Text, ComboBoxEdit2.SelectedIndex, dtresult)
                        End If
                        ' UpdateCFD reads Rows(0) of the result, so a result with no rows throws
                        ' here. The Catch below then marks the grid row invalid.
                        UpdateCFD(dtValidation, newrow(LoteClass.ColumnsName.colFullFileName))

                        Dim SearchedPDFFile As String = String.Empty
                        If gGeneralConfig.IsPDFRequired Then
                            ' Expects a PDF beside the XML with the same base name, for example
                            ' C:\in\A1.xml leads to C:\in\A1.pdf. It runs after UpdateCFD, so a
                            ' missing PDF overrides a valid service result.
                            SearchedPDFFile = String.Format("{0}.pdf", System.IO.Path.Combine(System.IO.Path.GetDirectoryName(newrow(LoteClass.ColumnsName.colFullFileName)), System.IO.Path.GetFileNameWithoutExtension(newrow(LoteClass.ColumnsName.colFullFileName))))
                            If Not System.IO.File.Exists(SearchedPDFFile) Then
                                row(LoteClass.ColumnsName.colValidado) = False
                                row(LoteClass.ColumnsName.colRetStatus) = My.Resources.eBookMsg_CFDXML_ValidationErrorNoPDFFound
                            End If
                        End If

                        ' Every row that got through validation is marked as not yet imported, so
                        ' ValidateCFD's default count includes it.
                        row(LoteClass.ColumnsName.colComprobanteImportado) = 0
                        newrow(LoteClass.ColumnsName.colCancelada) = DBNull.Value

                        ' The copy is limited to rows still valid after the PDF check, and to runs
                        ' where ActivarFTP is on.
                        If row(LoteClass.ColumnsName.colValidado) AndAlso ActivarFTP Then
                            ' Movemos el xml y el pdf a la carpeta correspondiente para procesar
                            Dim origen As String = row(LoteClass.ColumnsName.colFullFileName)
                            ' The destination is <source folder>\<processing folder name>\<emitter
                            ' RFC>, for example C:\in\<name>\AAA010101AAA.
                            Dim carpetaProceso As String = IO.Path.Combine(IO.Path.GetDirectoryName(row(LoteClass.ColumnsName.colFullFileName)), My.Resources.eBookMsg_CFDXML_Processing)
                            Dim destino As String = IO.Path.Combine(carpetaProceso, row(LoteClass.ColumnsName.colEmiRFC))
                            ' The emitter RFC is used as a path segment, so this check keeps a
                            ' value containing segments such as .. from placing copies outside the
                            ' processing folder.
                            If IsInsideDirectory(carpetaProceso, destino) Then
                                CopyFileToDirectory(origen, destino)
                                ' The PDF is copied only when the PDF check above built a path and
                                ' that file exists.
                                If System.IO.File.Exists(SearchedPDFFile) Then
                                    ' Upper-casing and then swapping .XML for .PDF turns
                                    ' C:\in\a1.xml into C:\IN\A1.PDF. On Windows, where paths are
                                    ' case-insensitive, that names the same file as the PDF found
                                    ' above.
                                    origen = origen.ToUpper.Replace(".XML", ".PDF")
                                    CopyFileToDirectory(origen, destino)
                                End If
                            End If
                        End If


                        ' Keeps the UI responsive and shows each row's result as soon as it is
                        ' known.
                        System.Windows.Forms.Application.DoEvents()
                        ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
                    Catch ex As Exception
                        row(LoteClass.ColumnsName.colValidado) = False
                        row(LoteClass.ColumnsName.colRetStatus) = ex.Message
                        row(LoteClass.ColumnsName.colComprobanteImportado) = 0
                        newrow(LoteClass.ColumnsName.colCancelada) = DBNull.Value
                    End Try
                End If
                ' IsLastVisibleRow is read before MoveNext, because on the last row MoveNext does
                ' not move and the loop would never end.
                lastRow = ValidatedFilesGridControl.ValidateFilesGridView.IsLastVisibleRow
                ValidatedFilesGridControl.ValidateFilesGridView.MoveNext()
                gcounter += 1
            Loop
            ' The ownership check runs only when the configured LicenseSerial equals the literal
            ' compared here.
            If LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial = "LICENSE_SERIAL_PLACEHOLDER" Then
                Dim gCompania As CLS_CompaniaInfo = New CLS_CompaniaBAL().GetCompaniaInfo()

                For Each row As DataRow In dtXMLTable.Rows
                    ' Flags rows whose receiver RFC is the company's but whose receiver name
                    ' differs once commas and periods are stripped from both. For example "ABC,
                    ' S.A. de C.V." and "ABC SA de CV" both become "ABC SA de CV" and are treated
                    ' as the same name.
                    If row(LoteClass.ColumnsName.colRecepRFC) = gCompania.Rfc AndAlso Not row(LoteClass.ColumnsName.colRecepNombre).ToString().Replace(",", String.Empty).Replace(".", String.Empty) = gCompania.RazonSocial.Replace(",", String.Empty).Replace(".", String.Empty) Then
                        ' The imported-flag column may be absent from the table, so it is cleared
                        ' only when present.
                        If row.Table.Columns.Contains(LoteClass.ColumnsName.colSeImportoComprobante) Then row(LoteClass.ColumnsName.colSeImportoComprobante) = False
                        row(LoteClass.ColumnsName.colValidado) = False
                        row(LoteClass.ColumnsName.colRetStatus) = "Comprobante no Pertenece a la Compañia al que Pretende Importar, RFC Recepción=" + row(LoteClass.ColumnsName.colRecepNombre) + " Razón Social=" + gCompania.RazonSocial
                        row(LoteClass.ColumnsName.colComprobanteImportado) = 0
                    End If
                Next
                ValidatedFilesGridControl.ValidatedFilesGridControl.RefreshDataSource()
            End If
            ' Closed here, inside the row-count branch, because the wait form is shown only when
            ' there were rows to walk.
            SplashScreenManager1.CloseWaitForm()
        End If
    End Sub

    ''' <summary>
    ''' Walks the grid from the first row and, for each row accepted by IsValidForImport (or every
    ''' row under bCompleteOnly), imports the CFD and records a verification status. It may also
    ''' push the document to Guardata and handle SAT cancellations. It then runs the configured
    ''' internal-validation procedure, RFC list matching, SAT validation and initial status setup.
    ''' Each follow-up step has its own empty Catch, so one failing step does not stop the rest or
    ''' the loop.
    ''' </summary>
    Private Sub ValidateCFD()
        Try
            ValidatedFilesGridControl.ValidateFilesGridView.MoveFirst()
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            End If

            ' The Guardata project is looked up only when a project id is configured. The
            ' connection string stays empty otherwise, and the Guardata calls below are themselves
            ' gated on that id being positive.
            Dim gLicenseService As New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
            gLicenseService.LicenseServiceActive()
            Dim gProject As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo = Nothing
            If gGeneralConfig.IdGuardataProject > 0 Then
                gProject = gLicenseService.GetProject(gGeneralConfig.IdGuardataProject)

            End If
            Dim dtInter2Guardata As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
            Dim CON_STRING As String = String.Empty
            With gProject
                If gProject IsNot Nothing Then
                    CON_STRING = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(.EbookServer, .EbookUser, .EbookPassword, .EbookDatabase)
                End If
            End With
            Dim LastRowValidation As Boolean = False
            Dim rCurrent As Integer = 1
            Dim CFDView As DataView = CType(ValidatedFilesGridControl.ValidateFilesGridView.DataSource, DataView)
            Dim totalCFDToValidate As Integer = 0
            ' The caption total is every row under bCompleteOnly, otherwise only rows with both
            ' the imported flag and the validated flag equal to 0. For example, with 10 rows of
            ' which 4 are neither imported nor validated, the caption starts at 1 of 4.
            If bCompleteOnly Then
                totalCFDToValidate = CFDView.Table.Rows.Count
            Else
                totalCFDToValidate = CFDView.Table.Select(LoteClass.ColumnsName.colSeImportoComprobante & "=0 And " & LoteClass.ColumnsName.colValidado & "=0").Length
            End If

            SplashScreenManager1.ShowWaitForm()
            ' Supplier data is loaded once before the loop, since IsValidForImport and ImportCFD
            ' run per row against the same business object.
            importCFDBAL.LoadSupplierInfo()
            Do While Not LastRowValidation
                Dim row As DataRow = ValidatedFilesGridControl.ValidateFilesGridView.GetFocusedDataRow()
                SplashScreenManager1.SetWaitFormCaption(String.Format(My.Resources.eBookMsg_CFDXML_ImportFiles, rCurrent, totalCFDToValidate))
                SplashScreenManager1.SetWaitFormDescription(My.Resources.eBookMsg_CFDXML_Validation4SAT)
                ' The trimmed full path is both the file to import and the key UpdateCFD uses to
                ' find the grid row.
                Dim result As String = row(LoteClass.ColumnsName.colFullFileName).ToString().Trim()
                Dim version As String = row(LoteClass.ColumnsName.colVersion).ToString().Trim()

                Dim p_IDEstruct As Integer = 0
                Try
                    ' LoadComprobante parses the file at that path for the given version, and
                    ' IsValidForImport judges it against the grid row. A throw from either lands
                    ' in the Catch that sets a failed verification status.
                    Dim Accept As Boolean = importCFDBAL.IsValidForImport(importCFDBAL.LoadComprobante(result, version), row, p_IDEstruct, bCompleteOnly, False, Nothing)
                    ' Under bCompleteOnly a rejected row is imported anyway, and rCurrent advances
                    ' only for rows that enter this branch.
                    If Accept Or bCompleteOnly Then
                        Try
                            If Not IO.File.Exists(result) Then
                                LORVAVEX.PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile(result, New Text.UTF8Encoding().GetBytes(result))
                            End If

                            ' The import is recorded with the "Comprobación" label. Only a True
                            ' result leads to the success status and the Guardata steps.
                            If importCFDBAL.ImportCFD(result, version, row, "Comprobación", False, Nothing) Then

                                importCFDBAL.SetVerificationStatus(row, 7, True, My.Resources.eBookMsg_CFDXML_CFDInGuardataAdded)

                                If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.IdGuardataProject > 0 AndAlso gGeneralConfig.IsAutomaticSending2Guardata Then

                                    Dim sourceValue As String = row(LoteClass.ColumnsName.colUUID)
                                    Dim sourceFechaTimbrado As Date = row(LoteClass.ColumnsName.colFechaTimbrado)

                                    ' The Guardata document type follows the direction: Emitidos
                                    ' uses "Comprobación", Recibidos "Comprobación_de_recibo" and
                                    ' Recepciones "Comprobación_de_recibo_global". Any other
                                    ' direction sends nothing.
                                    Select Case CFDDirection
                                        Case CLS_ComprobanteInfo.eCFDDirection.Emitidos
                                            dtInter2Guardata.StartImportation(sourceValue, CON_STRING, "Comprobación")
                                        Case CLS_ComprobanteInfo.eCFDDirection.Recibidos
                                            dtInter2Guardata.StartImportation(sourceValue, CON_STRING, "Comprobación_de_recibo")
                                        Case CLS_ComprobanteInfo.eCFDDirection.Recepciones
                                            dtInter2Guardata.StartImportation(sourceValue, CON_STRING, "Comprobación_de_recibo_global")
                                    End Select

                                    ' A return status that mentions CANCELADO in any letter case
                                    ' triggers cancellation of the imported invoice. Only if that
                                    ' cancellation succeeds are Guardata, the master record and
                                    ' the log updated.
                                    If row(LoteClass.ColumnsName.colRetStatus).ToString.Trim.ToUpper.Contains("CANCELADO") Then

                                        Dim invoice As New CLS_Invoices
                                        invoice.CancelarFacturaImportada(sourceValue, sourceFechaTimbrado)
                                        If invoice.GetSeCancelo Then
                                            Dim invoiceDll As LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore = New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                                            Dim dtInterfaceCancel As New CLS_Interface2Guardata
                                            Select Case CFDDirection
                                                Case CLS_ComprobanteInfo.eCFDDirection.Emitidos
                                                    dtInterfaceCancel.StartCancelacion(sourceValue, CON_STRING, SplashScreenManager1, "Comprobación", 1)
                                                Case CLS_ComprobanteInfo.eCFDDirection.Recibidos
                                                    dtInterfaceCancel.StartCancelacion(sourceValue, CON_STRING, SplashScreenManager1, "Comprobación_de_recibo", 1)
                                                Case CLS_ComprobanteInfo.eCFDDirection.Recepciones
                                                    dtInterfaceCancel.StartCancelacion(sourceValue, CON_STRING, SplashScreenManager1, "Comprobación_de_recibo_global", 1)
                                            End Select

                                            ' The master record is found by UUID in the Guardata
                                            ' database, flagged as cancelled with the SAT
                                            ' cancellation text, saved, and a user notice with its
                                            ' series and folio is pushed to the log.
                                            Dim controlDoc As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_gMaestraBAL
                                            Dim InvoicesServicesInfo As New LORVAVEX.MINETRA.Satelites.Facturak.Entity.CLS_gMaestraInfo
                                            InvoicesServicesInfo = controlDoc.GetEntityObjectsByUUID(row(LoteClass.ColumnsName.colUUID), CON_STRING)
                                            If InvoicesServicesInfo IsNot Nothing AndAlso InvoicesServicesInfo.ID > 0 Then
                                                InvoicesServicesInfo.Cancelado = True
                                                InvoicesServicesInfo.Informacion = My.Resources.eBookMsg_CFDXML_SATCancelSign
                                                controlDoc.Save(InvoicesServicesInfo, Nothing, Nothing, CON_STRING)
                                                LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_BitacoraBAL.PushBitacora(My.Resources.eBookMsg_CFDXML_UserNotice, String.Format(My.Resources.eBookMsg_CFDXML_SATCancelSignDescrip, InvoicesServicesInfo.Serie, InvoicesServicesInfo.Folio), String.Empty, 0, My.Resources.eBook_SystemUser, InvoicesServicesInfo.Origen, String.Empty)
                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        Catch ex As Exception

                        End Try

                        Try
                            ' ValInterna is read as a 1-based position in the list of type-2
                            ' procedures. For example "3" selects lPDocsProcedures(2), and the
                            ' stored procedure run is "ADT_" plus that entry's name. The listed
                            ' placeholder texts and the empty value skip the step, and a
                            ' non-numeric value throws into the empty Catch.
                            If gGeneralConfig.ValInterna IsNot Nothing AndAlso gGeneralConfig.ValInterna <> "Sin Validaciones" AndAlso gGeneralConfig.ValInterna <> "Seleccionar Validación" AndAlso gGeneralConfig.ValInterna <> String.Empty Then

                                Dim lPDocsProcedures As New List(Of CLS_ProceduresDbInfo)
                                lPDocsProcedures = New CLS_ProceduresDbBAL().GetEntityLists(CLS_ProceduresDbInfo.ColumnNames.TypeID & "='2'")

                                Dim lparams As New Hashtable
                                Dim lvars As New Hashtable

                                ' The comprobante id is passed as the procedure's input parameter,
                                ' and the output variable starts at 0 so a result can be read back
                                ' from lvars.
                                lparams.Add(CLS_ProceduresParamsInfo.ColumnNames.ProcedureNameVar, row(LoteClass.ColumnsName.colIDComprobante))
                                lvars.Add(CLS_ProceduresVarsInfo.ColumnNames.VariablesName, 0)

                                ' Call the data access class to execute the command.
                                LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteStoredProcedure(String.Concat("ADT_", lPDocsProcedures(Convert.ToInt32(gGeneralConfig.ValInterna) - 1).Name), lparams, lvars, LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString, 0)

                                ' A DBNull output is stored as "Sin Validaciones", otherwise the
                                ' procedure's output is stored for this comprobante.
                                importCFDBAL.ValInterna(If(IsDBNull(lvars(CLS_ProceduresVarsInfo.ColumnNames.VariablesName)), "Sin Validaciones", lvars(CLS_ProceduresVarsInfo.ColumnNames.VariablesName)), row(LoteClass.ColumnsName.colIDComprobante))
                            End If
                        Catch
                            'NO encontró la función
                        End Try

                        Try
                            ' Looks up which lists contain the emitter RFC and stores their ids as
                            ' a comma-separated string; ids 3, 7 and 12 become "3,7,12". No lists
                            ' means nothing is written.
                            Dim ListasRFCResult = importCFDBAL.ListasRFC(row(LoteClass.ColumnsName.colEmiRFC))
                            If ListasRFCResult IsNot Nothing AndAlso ListasRFCResult.Count > 0 Then
                                Dim idLista As String = String.Empty
                                For Each Lista As Integer In ListasRFCResult
                                    idLista += IIf(idLista.Length = 0, String.Empty, ",") + Lista.ToString
                                Next
                                Try
                                    importCFDBAL.UpdInLista(idLista, row(LoteClass.ColumnsName.colIDComprobante))
                                Catch

                                End Try

                            End If
                        Catch

                        End Try

                        Try
                            Dim importSupplierCd As New CLS_Invoices
                            ' Runs the SAT check for the imported comprobante without showing
                            ' messages, so it can run inside this loop.
                            importSupplierCd.ValidarContraElSATSinMsj(row(LoteClass.ColumnsName.colIDComprobante))
                        Catch

                        End Try

                        Try

                            Dim lComprobanteBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL
                            ' Sets the comprobante's initial status by its numeric id as the last
                            ' follow-up step for an imported row.
                            lComprobanteBAL.SetEstatusIni(Convert.ToInt32(row(LoteClass.ColumnsName.colIDComprobante)))
                        Catch

                        End Try

                        rCurrent += 1
                    End If

                Catch ex As Exception
                    ' Loading or acceptance failures are written to the row as a failed
                    ' verification status carrying the exception text, so the grid shows why the
                    ' row was not imported.
                    importCFDBAL.SetVerificationStatus(row, 7, False, String.Format(My.Resources.eBookMsg_CFDXML_ValidationError, ex.Message))
                Finally
                    ' Advancing happens in Finally so a failing row still moves focus, with
                    ' IsLastVisibleRow read before MoveNext for the same reason as in Validate.
                    LastRowValidation = ValidatedFilesGridControl.ValidateFilesGridView.IsLastVisibleRow
                    ValidatedFilesGridControl.ValidateFilesGridView.MoveNext()
                    System.Windows.Forms.Application.DoEvents()
                    UpdateCFD(Nothing, result)

                End Try
            Loop
        Catch ex As Exception
        End Try


        Try
            ' Wrapped on its own because an exception before ShowWaitForm leaves no wait form to
            ' close.
            SplashScreenManager1.CloseWaitForm()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Copies the first row of a service result onto every grid row with the same full path.
    ''' Identity and source columns such as the id, full path, file name and XML text are left as
    ''' they are. A Nothing source makes no change.
    ''' </summary>
    Private Sub UpdateCFD(ByVal Source As DataTable, ByVal result As String)
        If Source IsNot Nothing Then
            ' Single quotes are doubled for the Select expression, so C:\O'Neil\a.xml is matched
            ' as 'C:\O''Neil\a.xml'. Duplicate rows for one file all receive the same values.
            Dim rows2Find As DataRow() = dtXMLTable.Select(String.Format(LoteClass.ColumnsName.colFullFileName & "='{0}'", Replace(result, "'", "''")))
            For Each row2Find As DataRow In rows2Find
                row2Find(LoteClass.ColumnsName.colSerie) = Source.Rows(0)(LoteClass.ColumnsName.colSerie)
                row2Find(LoteClass.ColumnsName.colFolio) = Source.Rows(0)(LoteClass.ColumnsName.colFolio)
                row2Find(LoteClass.ColumnsName.colFecha) = Source.Rows(0)(LoteClass.ColumnsName.colFecha)
                row2Find(LoteClass.ColumnsName.colImpTot) = Source.Rows(0)(LoteClass.ColumnsName.colImpTot)
                row2Find(LoteClass.ColumnsName.colCveMoneda) = Source.Rows(0)(LoteClass.ColumnsName.colCveMoneda)
                row2Find(LoteClass.ColumnsName.colSeImportoComprobante) = Source.Rows(0)(LoteClass.ColumnsName.colSeImportoComprobante)
                row2Find(LoteClass.ColumnsName.colValidado) = Source.Rows(0)(LoteClass.ColumnsName.colValidado)
                row2Find(LoteClass.ColumnsName.colRetStatus) = Source.Rows(0)(LoteClass.ColumnsName.colRetStatus)
                row2Find(LoteClass.ColumnsName.colVersion) = Source.Rows(0)(LoteClass.ColumnsName.colVersion)
                row2Find(LoteClass.ColumnsName.colComprobanteImportado) = Source.Rows(0)(LoteClass.ColumnsName.colComprobanteImportado)
                row2Find(LoteClass.ColumnsName.colFechaTimbrado) = Source.Rows(0)(LoteClass.ColumnsName.colFechaTimbrado)
                row2Find(LoteClass.ColumnsName.colEmiRFC) = Source.Rows(0)(LoteClass.ColumnsName.colEmiRFC)
                row2Find(LoteClass.ColumnsName.colEmiNombre) = Source.Rows(0)(LoteClass.ColumnsName.colEmiNombre)
                row2Find(LoteClass.ColumnsName.colTipoDocumento) = Source.Rows(0)(LoteClass.ColumnsName.colTipoDocumento)
                row2Find(LoteClass.ColumnsName.colRecepRFC) = Source.Rows(0)(LoteClass.ColumnsName.colRecepRFC)
                row2Find(LoteClass.ColumnsName.colRecepNombre) = Source.Rows(0)(LoteClass.ColumnsName.colRecepNombre)
                row2Find(LoteClass.ColumnsName.colSubtotal) = Source.Rows(0)(LoteClass.ColumnsName.colSubtotal)
                row2Find(LoteClass.ColumnsName.colDescuento) = Source.Rows(0)(LoteClass.ColumnsName.colDescuento)
                row2Find(LoteClass.ColumnsName.colUUID) = Source.Rows(0)(LoteClass.ColumnsName.colUUID)
                row2Find(LoteClass.ColumnsName.colNumCertificado) = Source.Rows(0)(LoteClass.ColumnsName.colNumCertificado)
                row2Find(LoteClass.ColumnsName.colNumCertSAT) = Source.Rows(0)(LoteClass.ColumnsName.colNumCertSAT)
                row2Find(LoteClass.ColumnsName.colCancelada) = Source.Rows(0)(LoteClass.ColumnsName.colCancelada)
                row2Find(LoteClass.ColumnsName.colFormaPago) = Source.Rows(0)(LoteClass.ColumnsName.colFormaPago)
                row2Find(LoteClass.ColumnsName.colCondPago) = Source.Rows(0)(LoteClass.ColumnsName.colCondPago)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Adds one row per XML file in the folder whose full path is not already in the table, storing
    ''' the path, short name and file text. It throws when the folder is missing or empty, and every
    ''' error is rethrown with the pre-validation message prefix. The wait form is closed in
    ''' Finally.
    ''' </summary>
    Public Function LoadFilesFromDirectory(ByVal InputDirectory As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(InputDirectory) AndAlso System.IO.Directory.Exists(InputDirectory) Then
                ' Any file matching *.xml is picked up; subfolders are not searched.
                Dim FilesToLoad As String() = System.IO.Directory.GetFiles(InputDirectory, "*.xml")
                If FilesToLoad IsNot Nothing AndAlso FilesToLoad.Length > 0 Then
                    SplashScreenManager1.ShowWaitForm()
                    Dim FilesProcessed As Integer = 1
                    For Each FileName As String In FilesToLoad
                        SplashScreenManager1.SetWaitFormCaption(String.Format(My.Resources.eBookMsg_CFDXML_ValidatingFilesCurrent, FilesProcessed, FilesToLoad.Length))
                        SplashScreenManager1.SetWaitFormDescription(FileName + "...")
                        ' Quotes are doubled so paths containing an apostrophe still form a valid
                        ' Select filter.
                        Dim Filter As String = String.Format("{0}='{1}'", CLS_ImportCFDBAL.ColumnName.colFullFileName, FileName.Replace("'", "''"))
                        Dim file2Add As DataRow() = dtXMLTable.Select(Filter)
                        ' A path already in the table is skipped, so loading the same folder twice
                        ' adds no duplicate rows.
                        If file2Add IsNot Nothing AndAlso file2Add.Length = 0 Then
                            Dim fileInfo As New IO.FileInfo(FileName)
                            If fileInfo.Exists Then
                                Dim row As DataRow = dtXMLTable.NewRow
                                row(CLS_ImportCFDBAL.ColumnName.colFullFileName) = FileName
                                If dtXMLTable.Columns.Contains(CLS_ImportCFDBAL.ColumnName.colFileName) Then
                                    row(CLS_ImportCFDBAL.ColumnName.colFileName) = fileInfo.Name
                                End If
                                row(CLS_ImportCFDBAL.ColumnName.colXMLFile) = CLS_ImportCFDBAL.ReadTextFile(fileInfo.FullName, Nothing)
                                dtXMLTable.Rows.Add(row)
                            End If
                        End If
                        ' Advances for skipped files too, so the caption counts files seen, for
                        ' example 5 of 12.
                        FilesProcessed += 1
                    Next
                End If

            Else
                ' Thrown inside the Try, so the Catch below wraps it again with the pre-validation
                ' message before it reaches the caller.
                Throw New Exception(My.Resources.eBookMsg_CFDXML_SourceDirErr)
            End If

        Catch ex As Exception
            Dim errstr As String = String.Format(My.Resources.eBookMsg_CFDXML_PreValidationError, ex.Message)
            Console.WriteLine(errstr)
            Throw New Exception(errstr)
        Finally
            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
        End Try
    End Function

    ''' <summary>
    ''' Copies a file into a folder, creating the folder when needed and replacing an existing file
    ''' of the same name. A missing source or a blank target does nothing, and failures are rethrown
    ''' with the copy-error message.
    ''' </summary>
    Public Sub CopyFileToDirectory(ByVal FileName As String, ByVal TargetDirectory As String)
        Try
            If Not String.IsNullOrEmpty(TargetDirectory) And IO.File.Exists(FileName) Then
                Dim fileInfo As New IO.FileInfo(FileName)
                If Not IO.Directory.Exists(TargetDirectory) Then
                    IO.Directory.CreateDirectory(TargetDirectory)
                End If
                Dim TargetFile As String = IO.Path.Combine(TargetDirectory, fileInfo.Name)
                ' When the source is already the target, compared without case, the step is
                ' skipped. Otherwise deleting the target first would remove the source itself.
                If String.Compare(FileName, TargetFile, True) <> 0 Then
                    If IO.File.Exists(TargetFile) Then
                        IO.File.Delete(TargetFile)
                    End If
                    IO.File.Copy(FileName, TargetFile)
                End If
            End If
        Catch ex As Exception
            Dim errstr As String = String.Format(My.Resources.eBookMsg_CFDXML_CopyingServerErr, ex.Message)
            Console.WriteLine(errstr)
            Throw New Exception(errstr)

        End Try
    End Sub

    ''' <summary>
    ''' Tells whether TargetDirectory is BaseDirectory or lies below it. Both are made absolute,
    ''' stripped of trailing separators and given exactly one, then compared by prefix without case.
    ''' For example, base C:\in\proc with target C:\in\proc\ABC gives True. A target of C:\in\proc2
    ''' becomes C:\in\proc2\, which does not start with C:\in\proc\, so the added separator prevents
    ''' that false match.
    ''' </summary>
    Private Shared Function IsInsideDirectory(ByVal BaseDirectory As String, ByVal TargetDirectory As String) As Boolean
        Dim basePath As String = IO.Path.GetFullPath(BaseDirectory).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Dim targetPath As String = IO.Path.GetFullPath(TargetDirectory).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Return targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Sends acknowledgements through EnviaAcuseAProveedores under the same gating as the other
    ''' send steps: rows with ReturnStatus equal to InvalidStatus, or a Yes answer when not in auto
    ''' mode. Errors are ignored.
    ''' </summary>
    Private Sub SendAcuseToSuppliers()
        Try
            SetProgramMessage(My.Resources.eBookMsg_CFDXML_SendAcuse2all)
            Dim filerows() As DataRow = importCFDBAL.ImportCFDXMLTable.Select("ReturnStatus='" & InvalidStatus & "'", String.Empty, DataViewRowState.CurrentRows)
            Dim receive As Boolean = False
            If filerows IsNot Nothing AndAlso filerows.Length > 0 Then
                receive = True
            ElseIf Not mAutoProcess Then
                If MessageBox.Show(My.Resources.eBookMsg_CFDXML_NoDataToSend4SAT, My.Resources.eBook_Question, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    receive = True
                End If
            End If
            If (filerows IsNot Nothing AndAlso filerows.Length > 0) OrElse receive Then
                importCFDBAL.EnviaAcuseAProveedores()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
