' Drives a ribbon form that loads CFD XML files into a DataTable, validates them, imports them and
' reports the results. InitData builds a CLS_ImportCFDBAL for the chosen direction and status and
' binds its ImportCFDXMLTable to the grid. ImportTable is that same table object, so rows added by
' the open-file and open-folder handlers land directly in the business object. Validation runs
' either inside ImportBAL or row by row through a web-service proxy, and ValidateImportation then
' walks the grid importing each row that passes. Most click handlers run behind the shared
' bEnableEvents flag, clearing it on entry and restoring it in Finally, and the usual order is
' load, validate, validate importation or import, send results, save.
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

Public Class xCUS010010
    Inherits WinForms.eBookGeneralRibbonForm
#Region "Protected Declarations"

    ''' <summary>
    ''' Row check-box helper for the grid. It is created by SimpleButton2_Click only when a non-zero
    ''' status is selected, and it is read by DeleteInvalidBarButtonItem_ItemClick to know which
    ''' rows to delete.
    ''' </summary>
    Private CheckMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Business object rebuilt by every InitData call from the current direction, imported
    ''' directory and status. Import, save, send and validation all work through whichever instance
    ''' was built last.
    ''' </summary>
    Private ImportBAL As CLS_ImportCFDBAL
    Private ImportCFD As CLS_ImportCFD
    ''' <summary>
    ''' After InitData this is the same DataTable instance as ImportBAL.ImportCFDXMLTable and the
    ''' grid's data source. Rows added here are therefore visible to ImportBAL without any copy
    ''' step.
    ''' </summary>
    Private ImportTable As DataTable
    ''' <summary>
    ''' Set only after SaveAndFinishSesion succeeds. FormClosing reads it to decide whether to
    ''' prompt or save, and ResetControls sets it back to False when the grid becomes empty.
    ''' </summary>
    Private IsSaved As Boolean
#End Region

    ''' <summary>
    ''' Gates the extra file copy in Validate. Only rows still marked processable are copied to the
    ''' output folder when this is True.
    ''' </summary>
    Public ActivarFTP As Boolean = False
#Region "Public Declarations"
    ''' <summary>
    ''' Selects the combo index in InitData, is passed to the CLS_ImportCFDBAL constructor, and
    ''' picks the direction resource in ValidateImportation. SendResults stays disabled unless it is
    ''' Recibidos.
    ''' </summary>
    Private _CFDDirection As CLS_ComprobanteInfo.eCFDDirection
    ' status of the CFD's BEFORE import process (currentlly unused for future enhacners)
    Private _CFDImportStatus As eImportStatusCFD
    ''' <summary>
    ''' When True, information and confirmation dialogs are skipped. Confirmation prompts then take
    ''' the non-cancelling path, and Load may start the import on its own.
    ''' </summary>
    Private _AutoProcess As Boolean = False

#End Region

#Region "Properties"
    ''' <summary>
    ''' InitData reads this during Load, so a caller must set it before the form loads for the grid
    ''' and ImportBAL to use the intended direction.
    ''' </summary>
    Public Property CFDDirection As CLS_ComprobanteInfo.eCFDDirection
        Get
            Return _CFDDirection
        End Get
        Set(ByVal value As CLS_ComprobanteInfo.eCFDDirection)
            _CFDDirection = value
        End Set
    End Property

    Public Property CFDImportStatus As eImportStatusCFD
        Get
            Return _CFDImportStatus
        End Get
        Set(ByVal value As eImportStatusCFD)
            _CFDImportStatus = value
        End Set
    End Property


    ''' <summary>
    ''' Must be set before Load runs to take effect. Load only auto-clicks Import when this is True
    ''' and the loaded configuration has AutoStart set.
    ''' </summary>
    Public Property AutoProcess As Boolean
        Get
            Return _AutoProcess
        End Get
        Set(ByVal value As Boolean)
            _AutoProcess = value
        End Set
    End Property
#End Region

#Region "Constructor"
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "Form Events"
    ''' <summary>
    ''' Runs only when the session is unsaved and the grid has rows. Answering No cancels the close.
    ''' Answering Yes, running in AutoProcess mode, or having no pending changes all trigger a save
    ''' instead of closing silently.
    ''' </summary>
    Private Sub xCUS010010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsSaved AndAlso XtraImportCFDGrid1.ValidateFilesGridView.RowCount > 0 Then

            ' GetChanges returns Nothing when no row was added, edited or deleted since the last
            ' AcceptChanges, so the Nothing check covers the unchanged case.
            Dim changedTable As DataTable = CType(XtraImportCFDGrid1.ValidatedFilesGridControl.DataSource, DataTable).GetChanges()
            If changedTable IsNot Nothing AndAlso changedTable.Rows.Count > 0 Then
                ' AndAlso short-circuits, so in AutoProcess mode the dialog is never shown and the
                ' Else branch saves.
                If Not _AutoProcess AndAlso MessageBox.Show(String.Format(My.Resources.Msg001, SaveBarButtonItem.Caption), My.Resources.msgCaptionWarning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                Else
                    SaveBarButtonItem.PerformClick()
                End If
            Else
                ' Even with no pending row changes, the session is still saved so
                ' SaveAndFinishSesion runs before the form goes away.
                SaveBarButtonItem.PerformClick()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Initializes the form once. It builds the configuration objects, fills the status combo,
    ''' loads data for the first status and optionally starts an unattended import.
    ''' </summary>
    Private Sub xCUS010010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' bStart makes the body run only on the first Load. bEnableEvents blocks the ribbon
        ' handlers while setup is in progress.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                FormNameBarStaticItem.Caption = Me.Name
                Try
                    ImportCFD = New CLS_ImportCFD
                    gInterfaseBetaConfig = New CLS_InterfaseBetaConfigBAL().LoadConfiguration
                    ' Enum.GetNames lists the names in order of their underlying values. InitData
                    ' later casts the selected index straight back to eImportStatusCFD, so the
                    ' combo position stands in for the enum value.
                    Dim estatuses As String() = [Enum].GetNames(GetType(eImportStatusCFD))
                    For Each estatus As String In estatuses
                        ImportStatusComboBoxEdit.Properties.Items.Add(estatus)
                    Next
                    ImportStatusComboBoxEdit.SelectedIndex = 0
                    ' Index 0 is the first status name. InitData resets bEnableEvents to True in
                    ' its own Finally, so events are already re-enabled when this call returns.
                    InitData(ImportStatusComboBoxEdit.SelectedIndex)

                    ' Unattended path. It needs gInterfaseBetaConfig, and with AutoStart it clicks
                    ' Import, which itself may close the form when CloseWhenFinish is set.
                    If _AutoProcess Then
                        If gInterfaseBetaConfig IsNot Nothing Then
                            If gInterfaseBetaConfig.AutoStart Then
                                ImportBarButtonItem.PerformClick()
                            End If
                        Else
                            ' Without the interface configuration there is nothing to drive the
                            ' automatic run, so the form warns and closes.
                            MessageBox.Show(My.Resources.Msg300, My.Resources.msgCaptionError, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Me.Close()
                        End If

                    End If

                Catch ex As Exception
                    MessageBox.Show(String.Format(My.Resources.Msg333, ex.Message))
                Finally
                    ' The Finally always restores the status message, the event flag and the
                    ' cursor, even when setup throws.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try

            End If

        End If
    End Sub
#End Region

#Region "Common Control Events"
    ''' <summary>
    ''' Adds one row per selected existing file, storing its path, its name when that column exists,
    ''' and its text contents. Unlike LoadFilesFromDirectory, no check is made for a path already in
    ''' the table.
    ''' </summary>
    Private Sub OpenFilesBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenFilesBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage(My.Resources.Msg334)
                ' The last argument True allows multiple selection. Blank entries and missing
                ' files are skipped below rather than raising.
                Dim strOpenFileNames As String() = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_FileAccess.PerformOpenFileDialog(My.Resources.InputMessageSelectCFDFile, My.Resources.InputMessageSelectCFDFilter, String.Empty, True)
                For Each strOpenFileName As String In strOpenFileNames
                    If Not String.IsNullOrEmpty(strOpenFileName) Then

                        Dim fl As New System.IO.FileInfo(strOpenFileName)

                        If fl.Exists Then
                            Dim r As DataRow

                            r = ImportTable.NewRow
                            r.Item(CFDConstants.ConstantFilePath) = strOpenFileName

                            ' The file-name column is optional in the table schema, so it is
                            ' written only when present.
                            If ImportTable.Columns.Contains(CFDConstants.ConstantFileName) Then
                                r.Item(CFDConstants.ConstantFileName) = fl.Name
                            End If

                            ' The contents are read now so later validation works from the stored
                            ' text.
                            r.Item(CFDConstants.ConstantFileContents) = CLS_ImportCFDBAL.ReadTextFile(strOpenFileName, Nothing)
                            ImportTable.Rows.Add(r)
                        End If

                    End If

                Next
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg314, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and hands it to LoadFilesFromDirectory. An empty selection does
    ''' nothing, and errors from loading are shown with Msg315.
    ''' </summary>
    Private Sub OpenFolderBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenFolderBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim selectedfolder As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath()
                SetProgramMessage(My.Resources.Msg335)
                If Not String.IsNullOrEmpty(selectedfolder) Then

                    ' LoadFilesFromDirectory rethrows its own failures, and the Catch below turns
                    ' them into a message box.
                    LoadFilesFromDirectory(selectedfolder)

                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg315, ex.Message))
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs the full pipeline on the loaded rows: validate, import, send results to suppliers and
    ''' admin, then save. With CloseWhenFinish it closes the form afterwards.
    ''' </summary>
    Private Sub ImportBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                ' The pipeline runs only when ImportBAL exists and its table has rows. The close
                ' check below still runs when nothing was imported.
                If ImportBAL IsNot Nothing AndAlso ImportBAL.ImportCFDXMLTable IsNot Nothing AndAlso ImportBAL.ImportCFDXMLTable.Rows.Count > 0 Then
                    SetProgramMessage(My.Resources.Msg003)

                    'let force validation
                    Validate()
                    SetProgramMessage(My.Resources.Msg004)
                    ' This is the multi-RFC import in ImportBAL. The grid-walking
                    ' ValidateImportation is a separate button path and is not used here.
                    ImportBAL.ImportCFDs_MultiRFC()
                    SetProgramMessage(My.Resources.Msg336)
                    ' Passing False suppresses the count messages. SendResultsToSuppliers can
                    ' still ask a question when no row is valid and AutoProcess is off.
                    SendResultsToSuppliers(False)

                    SetProgramMessage(My.Resources.Msg337)
                    SendResultsToAdmin(False)

                    ' The Save handler does nothing while bEnableEvents is False. The flag is
                    ' opened just long enough for PerformClick to run the save, then closed again
                    ' so this handler's Finally stays in charge.
                    bEnableEvents = True
                    SaveBarButtonItem.PerformClick()
                    bEnableEvents = False

                End If

                ' This check is outside the row-count check, so an empty table still closes the
                ' form when CloseWhenFinish is set.
                If gInterfaseBetaConfig IsNot Nothing AndAlso gInterfaseBetaConfig.CloseWhenFinish Then
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg005, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Validates every loaded row against the SAT requirements through Validate, then re-evaluates
    ''' which buttons apply. Nothing happens without rows except an optional notice.
    ''' </summary>
    Private Sub ValidateSATBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ValidateSATBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If ImportTable IsNot Nothing AndAlso ImportTable.Rows.Count > 0 Then
                    ' Recentres the progress control before showing it, because the form may have
                    ' been resized since it was last positioned.
                    RelocateProgressControl()
                    Me.XtraProgressControl1.Visible = True
                    SetProgramMessage(My.Resources.Msg338)

                    Validate()
                    ' Validate changes the valid and processable flags, so ResetControls is run to
                    ' enable ValidateImportation only when some row is now valid.
                    ResetControls()
                    If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg306, My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg339)
                End If
            Catch ex As Exception
                ' Shows the message together with the stack trace to aid diagnosis of validation
                ' failures.
                MessageBox.Show(String.Format(My.Resources.Msg340, ex.Message, My.Resources.msgCaptionStackTrace, ex.StackTrace))
            Finally
                Me.XtraProgressControl1.Visible = False
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs ValidateImportation over the grid rows and refreshes the grid so updated results
    ''' appear.
    ''' </summary>
    Private Sub ValidateImportationBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ValidateImportationBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If ImportTable IsNot Nothing AndAlso ImportTable.Rows.Count > 0 Then
                    RelocateProgressControl()
                    Me.XtraProgressControl1.Visible = True
                    SetProgramMessage(My.Resources.Msg341)

                    ValidateImportation()
                    XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()
                    If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg310, My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg342)
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg343, ex.Message))
            Finally
                ' ValidateImportation opens a wait form and closes it only after its loop ends. If
                ' an exception escapes the loop, this Finally closes the form instead.
                If Me.SplashScreenManager1.IsSplashFormVisible Then
                    Me.SplashScreenManager1.CloseWaitForm()
                End If

                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Manual resend. The supplier step reports how many results were sent, while the admin step
    ''' runs without a count message.
    ''' </summary>
    Private Sub SendResultsBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SendResultsBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SendResultsToSuppliers(True)
                SendResultsToAdmin(False)
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg344, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Persists the session through ImportBAL.SaveAndFinishSesion. IsSaved is set only when the
    ''' save does not throw.
    ''' </summary>
    Private Sub SaveBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                SetProgramMessage(My.Resources.Msg345)

                ' The form holds no save logic of its own, so everything written depends on the
                ' current ImportBAL instance.
                ImportBAL.SaveAndFinishSesion()
                IsSaved = True
                If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg309, My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'After have saved its safe to allow the user to do the real process 
                XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()
                ' DoEvents lets the grid repaint after the refresh before the handler returns.
                Application.DoEvents()

            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg346, ex.Message, My.Resources.msgCaptionStackTrace, ex.StackTrace))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Deletes the checked rows, but only while the status combo shows the error status. It then
    ''' reloads the table and clears the check marks.
    ''' </summary>
    Private Sub DeleteInvalidBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteInvalidBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                SetProgramMessage(My.Resources.Msg347)


                If ImportTable IsNot Nothing AndAlso ImportTable.Rows.Count > 0 Then
                    ' EditValue holds the selected item's text, which is an enum name added in
                    ' Load, so it is compared with the name string of ConErrores.
                    If ImportStatusComboBoxEdit.EditValue = eImportStatusCFD.ConErrores.ToString Then
                        'Simply we will delete the verified not correct
                        If ImportCFD.DeleteInvalidSelection(CheckMarksSelection, Me.XtraProgressControl1) > 0 Then
                            If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg348, My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg349, My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
                ' The table is rebuilt for the current status whether or not anything was deleted,
                ' so the grid always reflects stored data afterwards.
                InitData(ImportStatusComboBoxEdit.SelectedIndex)
                Application.DoEvents()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg350, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
                ' Runs in Finally so stale check marks are cleared on both the success and failure
                ' paths.
                CheckMarksSelection.ClearSelection()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the DevExpress print preview of the validated-files grid under the usual event guard.
    ''' </summary>
    Private Sub PrintPreviewBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                XtraImportCFDGrid1.ValidatedFilesGridControl.ShowPrintPreview()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg351, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only the editor text changes here. The new directory reaches ImportBAL the next time
    ''' InitData reads ImportedDirectoryButtonEdit.Text.
    ''' </summary>
    Private Sub ImportedDirectoryButtonEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ImportedDirectoryButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ImportedDirectoryButtonEdit.Text = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath()


            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Msg317, ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each new data source can change the row count, so button states are recomputed.
    ''' </summary>
    Private Sub XtraImportCFDGrid1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraImportCFDGrid1.DataSourceChanged
        ResetControls()
    End Sub

    ''' <summary>
    ''' The progress control is recentred after each completed resize so it stays roughly in the
    ''' middle of the form.
    ''' </summary>
    Private Sub xCUS010010_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        RelocateProgressControl()
    End Sub


#End Region

#Region "Controls Events"
    ''' <summary>
    ''' Reloads data for the selected status. Status index 0 hides row check boxes and disables
    ''' deletion, while any other status enables deletion and adds the check-box column if it is
    ''' missing.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        InitData(ImportStatusComboBoxEdit.SelectedIndex)
        If ImportStatusComboBoxEdit.SelectedIndex = 0 Then
            DeleteInvalidBarButtonItem.Enabled = False

            Dim dcChkMarks As New GridColumn
            ' ColumnByFieldName returns Nothing when the column is absent. Contains is then False
            ' and nothing is removed.
            dcChkMarks = XtraImportCFDGrid1.ValidateFilesGridView.Columns.ColumnByFieldName(CFDConstants.ConstantChkMarksSelection)
            If XtraImportCFDGrid1.ValidateFilesGridView.Columns.Contains(dcChkMarks) Then
                XtraImportCFDGrid1.ValidateFilesGridView.Columns.Remove(dcChkMarks)
            End If
            'remove the check boxes at the first column

        Else
            DeleteInvalidBarButtonItem.Enabled = True

            Dim dcChkMarksSectionColumn As New GridColumn
            dcChkMarksSectionColumn = XtraImportCFDGrid1.ValidateFilesGridView.Columns.ColumnByFieldName(CFDConstants.ConstantChkMarksSelection)
            If Not XtraImportCFDGrid1.ValidateFilesGridView.Columns.Contains(dcChkMarksSectionColumn) Then
                ' Building a GridCheckMarksSelection on the view adds the check-box column that
                ' DeleteInvalid reads through CheckMarksSelection.
                CheckMarksSelection = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(XtraImportCFDGrid1.ValidateFilesGridView)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Prints per-row validation through the grid control. The guard is the same as in the other
    ''' handlers, but the cursor is only reset, never set to wait.
    ''' </summary>
    Private Sub PrintValidationBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintValidationBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                XtraImportCFDGrid1.PrintRowValidation()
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

#Region "Tools Buttons"
    ''' <summary>
    ''' Sets button availability from the current grid and table state. It is called after loads,
    ''' data-source changes and SAT validation.
    ''' </summary>
    Private Sub ResetControls()
        ' These five buttons start enabled whenever the grid view has at least one data row. Two
        ' of them are narrowed further below when ImportBAL has a table.
        ValidateSATBarButtonItem.Enabled = (XtraImportCFDGrid1.ValidateFilesGridView.DataRowCount > 0)
        ValidateImportationBarButtonItem.Enabled = (XtraImportCFDGrid1.ValidateFilesGridView.DataRowCount > 0)
        SendResultsBarButtonItem.Enabled = (XtraImportCFDGrid1.ValidateFilesGridView.DataRowCount > 0)
        PrintPreviewBarButtonItem.Enabled = (XtraImportCFDGrid1.ValidateFilesGridView.DataRowCount > 0)
        SaveBarButtonItem.Enabled = (XtraImportCFDGrid1.ValidateFilesGridView.DataRowCount > 0)

        If ImportBAL IsNot Nothing Then
            If ImportBAL.ImportCFDXMLTable IsNot Nothing Then
                ' ValidateImportation is allowed only when at least one row matches the ImpFltr001
                ' filter built from the IsValid column and True. For example, five loaded rows
                ' with none valid leave SAT validation enabled and ValidateImportation disabled.
                Dim arrProcessableCFDs As DataRow() = ImportBAL.ImportCFDXMLTable.Select(String.Format(My.Resources.ImpFltr001, CFDConstants.ConstantIsValid, True), String.Empty, DataViewRowState.CurrentRows)
                ValidateImportationBarButtonItem.Enabled = arrProcessableCFDs IsNot Nothing AndAlso arrProcessableCFDs.Length > 0

                Dim arrProcessedCFDs As DataRow() = ImportBAL.ImportCFDXMLTable.Select(String.Format(My.Resources.ImpFltr001, CFDConstants.ConstantProcessed, True), String.Empty, DataViewRowState.CurrentRows)
                ' Sending results needs both the Recibidos direction and at least one row matching
                ' the same filter on the Processed column.
                SendResultsBarButtonItem.Enabled = Me.CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibidos AndAlso arrProcessedCFDs IsNot Nothing AndAlso arrProcessedCFDs.Length > 0

            End If
        End If
        ' An empty grid means there is nothing left to save, so the next load starts as unsaved.
        If XtraImportCFDGrid1.ValidateFilesGridView.RowCount = 0 Then
            IsSaved = False
        End If

    End Sub


    ''' <summary>
    ''' Sends per-CFD results to suppliers through ImportCFD, passing the whole ImportBAL table.
    ''' ShowMsg controls only the final count message.
    ''' </summary>
    Private Sub SendResultsToSuppliers(ByVal ShowMsg As Boolean)
        Try
            SetProgramMessage(My.Resources.Msg352)
            Dim arrCFDsToSend As DataRow() = ImportBAL.ImportCFDXMLTable.Select(String.Format(My.Resources.ImpFltr001, CFDConstants.ConstantIsValid, True), String.Empty, DataViewRowState.CurrentRows)
            Dim send As Boolean = False
            If arrCFDsToSend IsNot Nothing AndAlso arrCFDsToSend.Length > 0 Then
                send = True
            Else
                ' With no valid rows, the user may still choose to send. In AutoProcess mode the
                ' short-circuit skips the question and send stays False, so nothing is sent.
                If Not _AutoProcess AndAlso MessageBox.Show(My.Resources.Msg323, My.Resources.msgCaptionWarning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    send = True
                End If
            End If

            ' True when valid rows exist or the user agreed to send without them.
            If (arrCFDsToSend IsNot Nothing AndAlso arrCFDsToSend.Length > 0) OrElse send Then
                ' The return value is the number of results sent. A count above zero picks the
                ' Msg307 message, and zero picks Msg308.
                Dim intSent As Integer = ImportCFD.SendResultsToSuppliers(ImportBAL.ImportCFDXMLTable)
                XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()
                If ShowMsg Then
                    If intSent > 0 Then
                        If Not _AutoProcess Then MessageBox.Show(String.Format(My.Resources.Msg307, intSent), My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg308)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Failures are swallowed so the calling pipeline in Import continues to the admin step
            ' and the save. In AutoProcess mode they pass silently.
            If Not _AutoProcess Then MessageBox.Show(String.Format(My.Resources.Msg353, ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Same selection and confirmation flow as SendResultsToSuppliers, but the results go through
    ''' ImportBAL to the address in gInterfaseBetaConfig.EmailForResults.
    ''' </summary>
    Private Sub SendResultsToAdmin(ByVal ShowMsg As Boolean)
        Try
            SetProgramMessage(My.Resources.Msg354)
            Dim arrCFDsToSend As DataRow() = ImportBAL.ImportCFDXMLTable.Select(String.Format(My.Resources.ImpFltr001, CFDConstants.ConstantIsValid, True), String.Empty, DataViewRowState.CurrentRows)
            Dim send As Boolean = False
            If arrCFDsToSend IsNot Nothing AndAlso arrCFDsToSend.Length > 0 Then
                send = True
            Else
                If Not _AutoProcess AndAlso MessageBox.Show(My.Resources.Msg323, My.Resources.msgCaptionWarning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    send = True
                End If
            End If

            If (arrCFDsToSend IsNot Nothing AndAlso arrCFDsToSend.Length > 0) OrElse send Then
                ' Reads gInterfaseBetaConfig without a null check. A failure there lands in the
                ' Catch below like any other send error.
                Dim intSent As Integer = ImportBAL.SendResultsToAdmin(gInterfaseBetaConfig.EmailForResults, False)
                XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()
                If ShowMsg Then
                    If intSent > 0 Then
                        If Not _AutoProcess Then MessageBox.Show(String.Format(My.Resources.Msg307, intSent), My.Resources.msgCaptionAttention, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        If Not _AutoProcess Then MessageBox.Show(My.Resources.Msg308)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Interactive runs get a message box. Unattended runs write an Information entry to
            ' the event log so the failure is still recorded.
            If Not _AutoProcess Then
                MessageBox.Show(String.Format(My.Resources.Msg355, ex.Message))
            Else
                CLS_EventLog.WriteToEventLog(String.Format(My.Resources.Msg361, ex.Message), My.Resources.msgCaption_Info, EventLogEntryType.Information, My.Resources.msgCaptionEBookSignature)
            End If
        End Try

    End Sub


#End Region

#Region "Functions for FileLoad "
    ''' <summary>
    ''' Places the progress control about 30 pixels up and left of the form's centre. The size guard
    ''' keeps the location from going negative.
    ''' </summary>
    Public Sub RelocateProgressControl()
        If Me.Width > 60 AndAlso Me.Height > 60 Then
            ' CInt rounds half to even. A 800 by 600 form gives (370, 270), and a width of 801
            ' gives 400.5 minus 30, which is 370.5, rounding to 370.
            Dim pLocation As New Point(CInt(Me.Width / 2 - 30), CInt(Me.Height / 2 - 30))
            Me.XtraProgressControl1.Location = pLocation
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ImportBAL for the given status index and binds its table to the grid, pulling in
    ''' files already waiting in the configured input directory.
    ''' </summary>
    Public Sub InitData(ByVal Id As Integer)
        Try
            ' Runs first against the previous ImportBAL, if any. The DataSource assignment below
            ' raises DataSourceChanged, which runs ResetControls again on the new table.
            ResetControls()
            'Inicializa la estructura de los controles.
            Dim strDirections As String() = [Enum].GetNames(GetType(CLS_ComprobanteInfo.eCFDDirection))
            ImportDirectionComboBoxEdit.Properties.Items.Clear()
            For Each strDirection As String In strDirections
                ImportDirectionComboBoxEdit.Properties.Items.Add(strDirection)
            Next
            ' The direction enum's value is used as the combo index, so its names and values must
            ' stay in the same 0-based order.
            ImportDirectionComboBoxEdit.SelectedIndex = CInt(CFDDirection)

            SetProgramMessage(My.Resources.Msg356)
            ' The general configuration is loaded once and cached in gGeneralConfig for Validate
            ' and ValidateImportation.
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion
            End If

            ImportedDirectoryButtonEdit.Text = gGeneralConfig.ImportedDirectory

            SetProgramMessage(My.Resources.Msg357)

            ' Id is a combo position cast to eImportStatusCFD. The imported directory comes from
            ' the editor text just set from configuration.
            ImportBAL = New CLS_ImportCFDBAL(CFDDirection, ImportedDirectoryButtonEdit.Text, CType(Id, eImportStatusCFD))

            ' Keeping this reference means ImportTable, the grid and ImportBAL all share one table
            ' instance.
            ImportTable = ImportBAL.ImportCFDXMLTable

            XtraImportCFDGrid1.ValidatedFilesGridControl.DataSource = ImportTable

            ' A missing input directory is not an error here, and the table simply starts with
            ' whatever ImportBAL loaded.
            If System.IO.Directory.Exists(gGeneralConfig.ImportInputDirectory) Then
                ImportBAL.LoadFilesFromDirectory(gGeneralConfig.ImportInputDirectory)
            End If

            ' Binds the control's value, message and maximum to ImportBAL.ProgressTable so
            ' progress written by ImportBAL shows up without extra code.
            XtraProgressControl1.DataBindings.Add(My.Resources.AtrValue, ImportBAL.ProgressTable, My.Resources.FldValue)
            XtraProgressControl1.DataBindings.Add(My.Resources.AtrMessage, ImportBAL.ProgressTable, My.Resources.FldMessage)
            XtraProgressControl1.DataBindings.Add(My.Resources.AtrMax, ImportBAL.ProgressTable, My.Resources.AtrMax)

        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Msg318, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            ' Re-enables events unconditionally, so callers that cleared bEnableEvents get it back
            ' as True as soon as this returns.
            bEnableEvents = True
            Me.Cursor = Cursors.Default
            Me.XtraProgressControl1.Dispose()
        End Try
    End Sub
#End Region

#Region "Function for validate SAT information"

    ''' <summary>
    ''' Validates loaded rows against the SAT requirements. Without ValidateXMLforWebService the
    ''' work is delegated to ImportBAL. With it, each grid row is sent on its own to the web-service
    ''' proxy and the returned fields are copied back.
    ''' </summary>
    Public Sub Validate()

        If gGeneralConfig Is Nothing Then
            gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion
        End If

        ' The local path copies ValidarSoloEnSAT onto ImportBAL before validating, so ImportBAL
        ' uses the current configuration value.
        If Not gGeneralConfig.ValidateXMLforWebService Then
            ImportBAL.ValidarSoloEnSAT = gGeneralConfig.ValidarSoloEnSAT
            ImportBAL.ValidateSATRequirements()
        Else
            ' The web-service path only runs when the grid shows rows, and it walks them in grid
            ' order through the focused row.
            If XtraImportCFDGrid1.ValidateFilesGridView.RowCount > 0 Then

                Dim satWS As New CLS_FacturakServiceProxy
                satWS.ActiveService = satWS.FacturakServiceActive

                ' Focus starts on the first row. The loop moves focus forward and stops after the
                ' last visible row.
                XtraImportCFDGrid1.ValidateFilesGridView.MoveFirst()


                SplashScreenManager1.ShowWaitForm()


                ' The counter is 1-based so the caption reads as row i of the grid's RowCount. It
                ' advances on every pass, including skipped rows.
                Dim intIteration As Integer = 1 'iniciando en uno

                Dim bIsDone As Boolean = False
                While Not bIsDone


                    ' GetFocusedDataRow gives Nothing for group rows. The Table Is ImportTable
                    ' check also skips rows bound to any other table, so only loaded rows are
                    ' sent.
                    Dim drSource As DataRow = XtraImportCFDGrid1.ValidateFilesGridView.GetFocusedDataRow()

                    If drSource IsNot Nothing AndAlso drSource.Table IsNot Nothing AndAlso drSource.Table Is ImportTable Then


                        SplashScreenManager1.SetWaitFormCaption(String.Format(My.Resources.Msg319, intIteration, XtraImportCFDGrid1.ValidateFilesGridView.RowCount))
                        SplashScreenManager1.SetWaitFormDescription(My.Resources.Msg320)

                        ' Clone copies the schema only. Source ends up as a one-row table holding
                        ' a copy of the focused row, which is what the proxy accepts.
                        Dim Source As DataTable = ImportTable.Clone
                        Dim r As DataRow = Source.NewRow
                        r.Item(CFDConstants.ConstantIndex) = drSource.Item(CFDConstants.ConstantIndex)
                        r.Item(CFDConstants.ConstantID) = drSource.Item(CFDConstants.ConstantID)
                        r.Item(CFDConstants.ConstantFilePath) = drSource.Item(CFDConstants.ConstantFilePath)
                        r.Item(CFDConstants.ConstantFileName) = drSource.Item(CFDConstants.ConstantFileName)
                        r.Item(CFDConstants.ConstantVersion) = drSource.Item(CFDConstants.ConstantVersion)
                        r.Item(CFDConstants.ConstantFolio) = drSource.Item(CFDConstants.ConstantFolio)
                        r.Item(CFDConstants.ConstantFileDateImported) = drSource.Item(CFDConstants.ConstantFileDateImported)
                        r.Item(CFDConstants.ConstantDocumentDate) = drSource.Item(CFDConstants.ConstantDocumentDate)
                        r.Item(CFDConstants.ConstantExpedicionPlace) = drSource.Item(CFDConstants.ConstantExpedicionPlace)
                        r.Item(CFDConstants.ConstantChkMarks) = drSource.Item(CFDConstants.ConstantChkMarks)
                        r.Item(CFDConstants.ConstantCanBeProcessed) = drSource.Item(CFDConstants.ConstantCanBeProcessed)
                        r.Item(CFDConstants.ConstantResult) = drSource.Item(CFDConstants.ConstantResult)
                        r.Item(CFDConstants.ConstantSerie) = drSource.Item(CFDConstants.ConstantSerie)
                        r.Item(CFDConstants.ConstantFacturasObtenidasVuelta) = drSource.Item(CFDConstants.ConstantFacturasObtenidasVuelta)
                        r.Item(CFDConstants.ConstantUploadTime) = drSource.Item(CFDConstants.ConstantUploadTime)
                        r.Item(CFDConstants.ConstantFileNew) = drSource.Item(CFDConstants.ConstantFileNew)
                        r.Item(CFDConstants.ConstantFormatoCBB) = drSource.Item(CFDConstants.ConstantFormatoCBB)
                        r.Item(CFDConstants.ConstantListFilesAttach) = drSource.Item(CFDConstants.ConstantListFilesAttach)
                        r.Item(CFDConstants.ConstantRFCReceptor) = drSource.Item(CFDConstants.ConstantRFCReceptor)
                        r.Item(CFDConstants.ConstantNombreReceptor) = drSource.Item(CFDConstants.ConstantNombreReceptor)
                        r.Item(CFDConstants.ConstantIDProveedorReceptor) = drSource.Item(CFDConstants.ConstantIDProveedorReceptor)
                        r.Item(CFDConstants.ConstantRFCEmisor) = drSource.Item(CFDConstants.ConstantRFCEmisor)
                        r.Item(CFDConstants.ConstantUUID) = drSource.Item(CFDConstants.ConstantUUID)
                        r.Item(CFDConstants.ConstantNombreEmisor) = drSource.Item(CFDConstants.ConstantNombreEmisor)
                        r.Item(CFDConstants.ConstantSubTotal) = drSource.Item(CFDConstants.ConstantSubTotal)
                        r.Item(CFDConstants.ConstantFechaMerge) = drSource.Item(CFDConstants.ConstantFechaMerge)
                        r.Item(CFDConstants.ConstantSoloConcentradoNomina) = drSource.Item(CFDConstants.ConstantSoloConcentradoNomina)
                        r.Item(CFDConstants.ConstantGrpFlsTck) = drSource.Item(CFDConstants.ConstantGrpFlsTck)
                        r.Item(CFDConstants.ConstantFileContents) = drSource.Item(CFDConstants.ConstantFileContents)
                        Source.Rows.Add(r)

                        Try
                            Dim Result As DataTable
                            ' ValidarSoloEnSAT picks the plain SAT check, otherwise the detailed
                            ' check is used. Both receive the direction, imported directory and
                            ' status as combo indexes.
                            If gGeneralConfig.ValidarSoloEnSAT Then
                                Result = satWS.ValidateSATRequirementsWebService(ImportDirectionComboBoxEdit.SelectedIndex, ImportedDirectoryButtonEdit.Text, ImportStatusComboBoxEdit.SelectedIndex, Source)
                            Else
                                Result = satWS.ValidateSATRequirementsDetallado(ImportDirectionComboBoxEdit.SelectedIndex, ImportedDirectoryButtonEdit.Text, ImportStatusComboBoxEdit.SelectedIndex, Source)
                            End If
                            ' Copies fields from the first returned row onto ImportTable rows
                            ' matched by the ImpFltr002 filter built from the file name. An empty
                            ' result table makes Rows(0) throw, and the row Catch below then marks
                            ' the row as failed.
                            PutPDFFiles(Result, CStr(r.Item(CFDConstants.ConstantFileName)))

                            ' validar solo podran avanzar los que tengan el PDF si realmente se pide el PDF

                            Dim AbsolutePathPDF As String = String.Empty
                            ' When a PDF is required, its path is built from the XML's directory
                            ' and its name without extension through TmplFileName2. A missing PDF
                            ' blocks the row with Msg011 even if the SAT check passed.
                            If gGeneralConfig.IsPDFRequired Then
                                AbsolutePathPDF = String.Format(My.Resources.TmplFileName2, IO.Path.Combine(IO.Path.GetDirectoryName(CStr(r.Item(CFDConstants.ConstantFilePath))), IO.Path.GetFileNameWithoutExtension(CStr(r.Item(CFDConstants.ConstantFilePath)))))
                                If Not IO.File.Exists(AbsolutePathPDF) Then
                                    drSource.Item(CFDConstants.ConstantCanBeProcessed) = False
                                    drSource.Item(CFDConstants.ConstantResult) = My.Resources.Msg011
                                End If
                            End If

                            ' Each validated row has its FacturasObtenidasVuelta counter set back
                            ' to zero.
                            drSource.Item(CFDConstants.ConstantFacturasObtenidasVuelta) = 0

                            r.Item(CFDConstants.ConstantFechaMerge) = System.DBNull.Value


                            If drSource.Item(CFDConstants.ConstantCanBeProcessed) AndAlso ActivarFTP Then
                                ' AbsolutePathPDF stays empty unless the PDF requirement built it,
                                ' so the PDF copy below happens only when a required PDF exists.
                                ' Both files go to a folder under the XML's directory made from
                                ' FilesOut and the row's FileNew value.
                                Dim fuente As String = CStr(drSource.Item(CFDConstants.ConstantFilePath))

                                'definiendo el directorio y fuente necesarios

                                Dim hacia As String = IO.Path.Combine(IO.Path.GetDirectoryName(CStr(drSource.Item(CFDConstants.ConstantFilePath))), My.Resources.FilesOut, CStr(drSource.Item(CFDConstants.ConstantFileNew)))
                                CopyFileToDirectory(fuente, hacia)
                                If IO.File.Exists(AbsolutePathPDF) Then
                                    ' The PDF source path comes from the upper-cased XML path by
                                    ' replacing the TmplFileXML text with TmplFilePDF.
                                    fuente = fuente.ToUpper.Replace(My.Resources.TmplFileXML, My.Resources.TmplFilePDF)

                                    CopyFileToDirectory(fuente, hacia)
                                End If


                            End If
                            ' DoEvents and the refresh let the grid and wait form repaint between
                            ' rows of what can be a long loop.
                            Application.DoEvents()

                            XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()
                        Catch exSAT As Exception
                            ' A failure on one row marks only that row as not processable, with
                            ' the exception text as its result, and the loop moves on to the next
                            ' row.
                            drSource.Item(CFDConstants.ConstantCanBeProcessed) = False
                            drSource.Item(CFDConstants.ConstantResult) = exSAT.Message
                            drSource.Item(CFDConstants.ConstantFacturasObtenidasVuelta) = 0
                            r.Item(CFDConstants.ConstantFechaMerge) = System.DBNull.Value

                        End Try

                    End If

                    ' Whether this was the last visible row is read before MoveNext, because
                    ' MoveNext on the last row leaves focus where it is.
                    bIsDone = XtraImportCFDGrid1.ValidateFilesGridView.IsLastVisibleRow

                    XtraImportCFDGrid1.ValidateFilesGridView.MoveNext()

                    intIteration += 1
                End While

                ' Runs only for the license serial equal to CheckAllInVal. Rows received by the
                ' company's RFC must also carry its registered name.
                If LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseSerial = My.Resources.CheckAllInVal Then
                    Dim CompaniaAValidar As CLS_CompaniaInfo
                    CompaniaAValidar = New CLS_CompaniaBAL().GetCompaniaInfo()
                    Dim dr As DataRow
                    For Each dr In ImportTable.Rows
                        If dr.Item(CFDConstants.ConstantRFCReceptor) = CompaniaAValidar.Rfc Then
                            ' Both names have the CharUnderscore and CharSpace characters removed
                            ' before comparing, so names that differ only in those characters
                            ' count as equal.
                            If Not dr.Item(CFDConstants.ConstantNombreReceptor).ToString.Replace(My.Resources.CharUnderscore, String.Empty).Replace(My.Resources.CharSpace, String.Empty) = CompaniaAValidar.RazonSocial.Replace(My.Resources.CharUnderscore, String.Empty).Replace(My.Resources.CharSpace, String.Empty) Then
                                If dr.Table.Columns.Contains(CFDConstants.ConstantChkMarks) Then
                                    dr.Item(CFDConstants.ConstantChkMarks) = False
                                End If
                                dr.Item(CFDConstants.ConstantCanBeProcessed) = False
                                ' The result text is built from the two resource fragments, the
                                ' row's receiver name and the company's name, so the user sees
                                ' both names side by side.
                                dr.Item(CFDConstants.ConstantResult) = My.Resources.Msg013 + dr.Item(CFDConstants.ConstantNombreReceptor) + My.Resources.Msg014 + CompaniaAValidar.RazonSocial

                                dr.Item(CFDConstants.ConstantFacturasObtenidasVuelta) = 0
                            End If
                        End If
                    Next
                    XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()

                End If
                ' The wait form opened before the loop is closed here. An exception escaping the
                ' loop bypasses this line, and it is the button handler's job to close it.
                SplashScreenManager1.CloseWaitForm()
            End If
        End If

    End Sub
#End Region

#Region "Validate Importation"


    ''' <summary>
    ''' Walks every grid row, imports the ones ImportBAL accepts, and for imported rows optionally
    ''' registers or cancels them downstream, runs an internal validation procedure and records RFC
    ''' lists. Row failures are written onto the row and do not stop the loop.
    ''' </summary>
    Private Sub ValidateImportation()
        XtraImportCFDGrid1.ValidateFilesGridView.MoveFirst()
        If gGeneralConfig Is Nothing Then
            gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion
        End If

        Dim drv As DataRow
        Dim AbsolutePathCFD As String
        Dim objGmaestra As LORVAVEX.MINETRA.Satelites.Facturak.Entity.CLS_gMaestraInfo


        Dim bFinished As Boolean = False
        ' LicenseServiceActive is called before GetProject, which fetches the project only when an
        ' id above zero is configured.
        Dim ws As New CLS_LicenseServiceProxy
        ws.LicenseServiceActive()

        Dim currentProject As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo = Nothing
        ' A project id of zero or less leaves currentProject as Nothing and the connection string
        ' empty.
        If gGeneralConfig.IdGuardataProject > 0 Then
            currentProject = ws.GetProject(gGeneralConfig.IdGuardataProject)
        End If

        Dim guardBAL As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore

        Dim srtConnectionChain As String = String.Empty
        With currentProject
            If currentProject IsNot Nothing Then
                ' The downstream connection string is built from the project's server, user,
                ' password and database. All StartImportation and cancellation calls below reuse
                ' it.
                srtConnectionChain = SqlHelper.BuildSQLConnectionString(.EbookServer, .EbookUser, .EbookPassword, .EbookDatabase)
            End If
        End With


        Dim idx As Integer = 1
        Dim dvSourceObject As DataView = CType(XtraImportCFDGrid1.ValidateFilesGridView.DataSource, DataView)
        ' The caption total is the count of rows matching the IsValid filter, not the grid's row
        ' count.
        Dim intTotalCount As Integer = dvSourceObject.Table.Select(String.Format(My.Resources.ImpFltr001, CFDConstants.ConstantIsValid, True)).Length
        SplashScreenManager1.ShowWaitForm()
        ' Supplier data is loaded once before the loop rather than once per row.
        ImportBAL.LoadSupplierInfo()
        While Not bFinished
            ' Rows are taken in grid order through focus, so sorting or filtering the grid changes
            ' which rows are processed and in what order.
            drv = XtraImportCFDGrid1.ValidateFilesGridView.GetFocusedDataRow()

            SplashScreenManager1.SetWaitFormCaption(String.Format(My.Resources.Msg359, idx, intTotalCount))
            SplashScreenManager1.SetWaitFormDescription(My.Resources.Msg320)


            AbsolutePathCFD = drv.Item(CFDConstants.ConstantFilePath).ToString.Trim

            Dim _Serie As String = drv.Item(CFDConstants.ConstantSerie).ToString.Trim

            Dim _UploadedDateTime As Date
            Dim intValidationCode As Integer = 0
            Try


                ' LoadComprobante parses the file with its series, and IsValidForImport_MultiRFC
                ' decides acceptance, filling intValidationCode. Only accepted rows are imported
                ' and advance idx, so with 10 rows of which 4 pass, idx advances four times.
                If ImportBAL.IsValidForImport_MultiRFC(ImportBAL.LoadComprobante(AbsolutePathCFD, _Serie), drv, intValidationCode) Then
                    If Not IO.File.Exists(AbsolutePathCFD) Then

                        CLS_FileAccess.WriteFile(AbsolutePathCFD, New System.Text.UTF8Encoding().GetBytes(AbsolutePathCFD))
                    End If

                    ' ImportCFD_MultiRFC reports whether the invoice is now available. Only then
                    ' is the row marked verified and the downstream steps run.
                    Dim blnFacturaAvailable As Boolean = ImportBAL.ImportCFD_MultiRFC(AbsolutePathCFD, _Serie, drv)
                    If blnFacturaAvailable Then
                        ' Marks the row's verification status as successful with Msg358 before any
                        ' downstream work, so a later downstream failure is written over it by the
                        ' outer Catch.
                        ImportBAL.SetVerificationStatus(drv, 7, True, My.Resources.Msg358)
                        Dim strUUID As String
                        ' Downstream registration needs a project id above zero and automatic
                        ' sending switched on. The UUID and upload time are read from the row, and
                        ' CDate throws on a non-date value.
                        If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.IdGuardataProject > 0 AndAlso gGeneralConfig.IsAutomaticSending2Guardata Then

                            strUUID = CStr(drv.Item(CFDConstants.ConstantUUID))

                            _UploadedDateTime = CDate(drv.Item(CFDConstants.ConstantUploadTime))

                            ' Each direction passes its own resource to StartImportation. A
                            ' direction outside these three cases skips registration.
                            Select Case _CFDDirection
                                Case CLS_ComprobanteInfo.eCFDDirection.Emitidos
                                    guardBAL.StartImportation(strUUID, srtConnectionChain, My.Resources.CFD_Emitido)
                                Case CLS_ComprobanteInfo.eCFDDirection.Recibidos
                                    'en Recibidas
                                    guardBAL.StartImportation(strUUID, srtConnectionChain, My.Resources.CFD_Recibido)
                                Case CLS_ComprobanteInfo.eCFDDirection.Ignorados
                                    guardBAL.StartImportation(strUUID, srtConnectionChain, My.Resources.CFD_Cancelado)
                            End Select


                            ' A row whose upper-cased result text contains CharCancelada is
                            ' treated as cancelled. The imported invoice is cancelled locally
                            ' first, and the downstream steps run only when GetSeCancelo confirms
                            ' it.
                            If drv.Item(CFDConstants.ConstantResult).ToString.Trim.ToUpper.Contains(My.Resources.CharCancelada) Then
                                Dim objInvoices As New CLS_Invoices
                                objInvoices.CancelarFacturaImportada(strUUID, _UploadedDateTime)
                                ' StartCancelacion gets the same direction-specific resource as
                                ' StartImportation, plus the wait form and rafaga set to 1.
                                If objInvoices.GetSeCancelo Then

                                    Dim objGuardataCore As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
                                    Dim objInterEBOOK As New CLS_Interface2Guardata
                                    Dim rafaga As Integer = 1

                                    Select Case _CFDDirection
                                        Case CLS_ComprobanteInfo.eCFDDirection.Emitidos
                                            objInterEBOOK.StartCancelacion(strUUID, srtConnectionChain, SplashScreenManager1, My.Resources.CFD_Emitido, rafaga)
                                        Case CLS_ComprobanteInfo.eCFDDirection.Recibidos
                                            objInterEBOOK.StartCancelacion(strUUID, srtConnectionChain, SplashScreenManager1, My.Resources.CFD_Recibido, rafaga)
                                        Case CLS_ComprobanteInfo.eCFDDirection.Ignorados
                                            objInterEBOOK.StartCancelacion(strUUID, srtConnectionChain, SplashScreenManager1, My.Resources.CFD_Cancelado, rafaga)

                                    End Select


                                    Dim objGmaestraBAL As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_gMaestraBAL

                                    objGmaestra = New LORVAVEX.MINETRA.Satelites.Facturak.Entity.CLS_gMaestraInfo

                                    ' The master record is looked up by UUID. It is marked
                                    ' cancelled, saved and logged to the bitacora only when the
                                    ' lookup returns a record with an ID above zero.
                                    objGmaestra = objGmaestraBAL.GetEntityObjectsByUUID(CStr(drv.Item(CFDConstants.ConstantUUID)), srtConnectionChain)
                                    If objGmaestra IsNot Nothing Then
                                        If objGmaestra.ID > 0 Then
                                            objGmaestra.Cancelado = True
                                            objGmaestra.Informacion = My.Resources.CancelarFacturaSATInf
                                            objGmaestraBAL.Save(objGmaestra, Nothing, Nothing, srtConnectionChain)

                                            LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_BitacoraBAL.PushBitacora(My.Resources.Cancelada, String.Format(My.Resources.ExCFDICancelada, objGmaestra.Serie, objGmaestra.Folio), String.Empty, 0, My.Resources.AutoMessage, objGmaestra.Origen, String.Empty)
                                        End If
                                    End If

                                End If
                            End If
                        End If


                    End If


                    ' ValInterna holds a 1-based position in the ProcGroupValInterna procedure
                    ' list unless it is Nothing, empty, ValInternaNone or ValInternaOff. A value
                    ' of 3, for example, runs the procedure at list index 2.
                    If gGeneralConfig.ValInterna IsNot Nothing AndAlso gGeneralConfig.ValInterna <> My.Resources.ValInternaNone AndAlso gGeneralConfig.ValInterna <> My.Resources.ValInternaOff AndAlso gGeneralConfig.ValInterna <> String.Empty Then
                        Dim lstProcedures As New List(Of LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_ProceduresDbInfo)
                        lstProcedures = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_ProceduresDbBAL().GetEntityLists(My.Resources.ProcGroupValInterna)
                        Dim htInParams As New Hashtable
                        Dim htOutParams As New Hashtable
                        ' The procedure gets the row index as the receipt id and returns its
                        ' result through the ParamResultado output parameter, seeded with 0.
                        htInParams.Add(My.Resources.ParamIdComprobante, drv.Item(CFDConstants.ConstantRowIndex))
                        htOutParams.Add(My.Resources.ParamResultado, 0)
                        SqlHelper.ExecuteStoredProcedure(My.Resources.ProcPrefix & lstProcedures(Convert.ToInt32(gGeneralConfig.ValInterna) - 1).Name, htInParams, htOutParams, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 0)
                        ' A DBNull result is passed on as ValInternaNone, so ImportBAL.ValInterna
                        ' always receives a string.
                        ImportBAL.ValInterna(CStr(IIf(IsDBNull(htOutParams(My.Resources.ParamResultado)), My.Resources.ValInternaNone, htOutParams(My.Resources.ParamResultado))), CLng(drv.Item(CFDConstants.ConstantRowIndex)))
                    End If
                    ' The RFC ids returned for the row's FileNew value are joined with
                    ' CharUnderscore as separator, so ids 3, 7 and 12 become "3", separator, "7",
                    ' separator, "12", with no separator before the first.
                    Dim rfcs As Object = ImportBAL.ListasRFC(CStr(drv.Item(CFDConstants.ConstantFileNew)))
                    If rfcs IsNot Nothing AndAlso rfcs.Count > 0 Then
                        Dim strRFCs As String = String.Empty
                        For Each rfc As Integer In rfcs
                            strRFCs += IIf(strRFCs.Length = 0, String.Empty, My.Resources.CharUnderscore) + rfc.ToString
                        Next
                        Try
                            ' A failure to store the joined list leaves the row as imported,
                            ' because the error is swallowed here.
                            ImportBAL.UpdInLista(strRFCs, CLng(drv.Item(CFDConstants.ConstantRowIndex)))
                        Catch
                            'silently ignore it
                        End Try
                    End If

                    idx += 1
                End If

                Try
                    Dim objInvoice As New CLS_Invoices
                    ' Runs for every row that reached this point, imported or not, with any error
                    ' ignored so the walk continues.
                    objInvoice.ValidarContraElSATSinMsj(CStr(drv.Item(CFDConstants.ConstantRowIndex)))
                Catch
                End Try
                ' Only the license serial equal to CheckAllOutVal resets the receipt's initial
                ' status, again ignoring errors.
                If LORVAVEX.PROCNASA.[GLOBAL].CONFIG.LicenseSerial = My.Resources.CheckAllOutVal Then


                    Try
                        Dim cpbBal As New CLS_ComprobanteBAL()
                        cpbBal.SetEstatusIni(Convert.ToInt32(drv.Item(CFDConstants.ConstantRowIndex)))
                    Catch
                    End Try
                End If

            Catch ex As Exception
                ' Any exception left in the row's processing marks the row as failed with the
                ' message formatted through Msg365.
                ImportBAL.SetVerificationStatus(drv, 7, False, String.Format(My.Resources.Msg365, ex.Message))

            Finally
                ' The last-row flag is read before MoveNext for the same reason as in Validate,
                ' and it runs in Finally so a failed row never stalls the loop.
                bFinished = XtraImportCFDGrid1.ValidateFilesGridView.IsLastVisibleRow

                XtraImportCFDGrid1.ValidateFilesGridView.MoveNext()
                Application.DoEvents()
                ' Runs for every row, even after a failure, copying the first row of the grid's
                ' underlying table onto the rows matched by this row's path.
                PutPDFFiles(dvSourceObject.Table, AbsolutePathCFD)
            End Try
        End While
        SplashScreenManager1.CloseWaitForm()

    End Sub

    ''' <summary>
    ''' Copies 24 descriptive columns from the first row of sourcetable onto every ImportTable row
    ''' matched by the ImpFltr002 filter built from pathxml. Index, ID, path, file name and contents
    ''' are not copied, so the matched rows keep their identity. When rows match, sourcetable must
    ''' hold at least one row.
    ''' </summary>
    Private Sub PutPDFFiles(ByVal sourcetable As DataTable, ByVal pathxml As String)
        If sourcetable IsNot Nothing Then
            ' Matching is done on ImportTable, not on sourcetable, so the source may be a separate
            ' single-row result table.
            Dim findRows() As DataRow = ImportTable.Select(String.Format(My.Resources.ImpFltr002, pathxml))
            For Each r As DataRow In findRows
                ' When no rows match, the loop body never runs, and an empty sourcetable does no
                ' harm.
                r.Item(CFDConstants.ConstantVersion) = sourcetable.Rows(0).Item(CFDConstants.ConstantVersion)
                r.Item(CFDConstants.ConstantFolio) = sourcetable.Rows(0).Item(CFDConstants.ConstantFolio)
                r.Item(CFDConstants.ConstantFileDateImported) = sourcetable.Rows(0).Item(CFDConstants.ConstantFileDateImported)
                r.Item(CFDConstants.ConstantDocumentDate) = sourcetable.Rows(0).Item(CFDConstants.ConstantDocumentDate)
                r.Item(CFDConstants.ConstantExpedicionPlace) = sourcetable.Rows(0).Item(CFDConstants.ConstantExpedicionPlace)
                r.Item(CFDConstants.ConstantChkMarks) = sourcetable.Rows(0).Item(CFDConstants.ConstantChkMarks)
                r.Item(CFDConstants.ConstantCanBeProcessed) = sourcetable.Rows(0).Item(CFDConstants.ConstantCanBeProcessed)
                r.Item(CFDConstants.ConstantResult) = sourcetable.Rows(0).Item(CFDConstants.ConstantResult)
                r.Item(CFDConstants.ConstantSerie) = sourcetable.Rows(0).Item(CFDConstants.ConstantSerie)
                r.Item(CFDConstants.ConstantFacturasObtenidasVuelta) = sourcetable.Rows(0).Item(CFDConstants.ConstantFacturasObtenidasVuelta)
                r.Item(CFDConstants.ConstantUploadTime) = sourcetable.Rows(0).Item(CFDConstants.ConstantUploadTime)
                r.Item(CFDConstants.ConstantFileNew) = sourcetable.Rows(0).Item(CFDConstants.ConstantFileNew)
                r.Item(CFDConstants.ConstantFormatoCBB) = sourcetable.Rows(0).Item(CFDConstants.ConstantFormatoCBB)
                r.Item(CFDConstants.ConstantListFilesAttach) = sourcetable.Rows(0).Item(CFDConstants.ConstantListFilesAttach)
                r.Item(CFDConstants.ConstantRFCReceptor) = sourcetable.Rows(0).Item(CFDConstants.ConstantRFCReceptor)
                r.Item(CFDConstants.ConstantNombreReceptor) = sourcetable.Rows(0).Item(CFDConstants.ConstantNombreReceptor)
                r.Item(CFDConstants.ConstantIDProveedorReceptor) = sourcetable.Rows(0).Item(CFDConstants.ConstantIDProveedorReceptor)
                r.Item(CFDConstants.ConstantRFCEmisor) = sourcetable.Rows(0).Item(CFDConstants.ConstantRFCEmisor)
                r.Item(CFDConstants.ConstantUUID) = sourcetable.Rows(0).Item(CFDConstants.ConstantUUID)
                r.Item(CFDConstants.ConstantNombreEmisor) = sourcetable.Rows(0).Item(CFDConstants.ConstantNombreEmisor)
                r.Item(CFDConstants.ConstantSubTotal) = sourcetable.Rows(0).Item(CFDConstants.ConstantSubTotal)
                r.Item(CFDConstants.ConstantFechaMerge) = sourcetable.Rows(0).Item(CFDConstants.ConstantFechaMerge)
                r.Item(CFDConstants.ConstantSoloConcentradoNomina) = sourcetable.Rows(0).Item(CFDConstants.ConstantSoloConcentradoNomina)
                r.Item(CFDConstants.ConstantGrpFlsTck) = sourcetable.Rows(0).Item(CFDConstants.ConstantGrpFlsTck)
            Next
        End If
    End Sub

    Private Function GetXSLTFromFileName(ByVal CFDFileName As String) As String
        Return Nothing
    End Function
#End Region

#Region "Pending to move asap"

    ''' <summary>
    ''' Adds a row for each file in the directory that matches the TmllFilter pattern and is not
    ''' already in ImportTable by full path. A missing or empty directory name is raised as Msg372,
    ''' and every failure reaches the caller as a new exception carrying only the Msg364-formatted
    ''' text.
    ''' </summary>
    Public Function LoadFilesFromDirectory(ByVal InputDirectory As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(InputDirectory) AndAlso IO.Directory.Exists(InputDirectory) Then

                ' An existing directory with no matching files returns without showing the wait
                ' form. No Return statement runs on any path, so the Boolean result is always
                ' False.
                Dim arrFileNames As String() = IO.Directory.GetFiles(InputDirectory, My.Resources.TmllFilter)
                If arrFileNames IsNot Nothing AndAlso arrFileNames.Length > 0 Then
                    SplashScreenManager1.ShowWaitForm()
                    Dim iIdx As Integer = 1
                    For Each strFileName As String In arrFileNames
                        SplashScreenManager1.SetWaitFormCaption(String.Format("Cargando archivo {0} de {1}", iIdx, arrFileNames.Length))
                        SplashScreenManager1.SetWaitFormDescription(strFileName + ", favor de esperar, el programa no ha iterrumpido su funcionamiento")


                        ' Filtering on the full-path column skips duplicates, so loading the same
                        ' folder twice adds each file only once.
                        Dim strFilter As String = String.Format(My.Resources.ImpFltr003, CFDConstants.ConstantFileFullPath, strFileName)
                        Dim arrResults As DataRow() = ImportTable.Select(strFilter)
                        If arrResults IsNot Nothing AndAlso arrResults.Length = 0 Then
                            Dim fClient As New System.IO.FileInfo(strFileName)
                            If fClient.Exists Then
                                Dim drCore As DataRow
                                drCore = ImportTable.NewRow
                                drCore.Item(CFDConstants.ConstantFileFullPath) = strFileName
                                If ImportTable.Columns.Contains(CFDConstants.ConstantFileName) Then
                                    drCore.Item(CFDConstants.ConstantFileName) = fClient.Name
                                End If
                                drCore.Item(CFDConstants.ConstantFileContents) = CLS_ImportCFDBAL.ReadTextFile(fClient.FullName, Nothing)
                                ImportTable.Rows.Add(drCore)
                            End If
                        End If
                        iIdx += 1

                    Next
                End If

            Else

                ' Thrown inside the Try, so it is caught below and wrapped like any other failure.
                Throw New Exception(My.Resources.Msg372)
            End If
        Catch ex As Exception
            ' The message is written to the console and rethrown as a plain Exception, so callers
            ' such as OpenFolderBarButtonItem_ItemClick see only this text.
            Dim msgError As String = String.Format(My.Resources.Msg364, ex.Message)
            Console.WriteLine(msgError)

            Throw New Exception(msgError)
        Finally
            ' The wait form is closed in Finally, covering the success path, the empty-directory
            ' path and thrown errors.
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Copies a file into a directory under its own name, creating the directory when needed and
    ''' replacing any file already there. Errors are rewrapped with Msg362.
    ''' </summary>
    Public Sub CopyFileToDirectory(ByVal FileName As String, ByVal TargetDirectory As String)
        Try
            ' And evaluates both sides, so File.Exists is checked even when the target is empty.
            ' The copy only happens when both conditions hold.
            If Not String.IsNullOrEmpty(TargetDirectory) And IO.File.Exists(FileName) Then

                Dim enviadoPER As New IO.FileInfo(FileName)
                If Not IO.Directory.Exists(TargetDirectory) Then
                    IO.Directory.CreateDirectory(TargetDirectory)
                End If
                ' Source and target are compared ignoring case. C:\in\a.xml copied to C:\in gives
                ' the same path, so nothing is deleted or copied.
                Dim pathDirStorage As String = IO.Path.Combine(TargetDirectory, enviadoPER.Name)
                'Copiando el archivo
                If String.Compare(FileName, pathDirStorage, True) <> 0 Then
                    ' File.Copy without an overwrite flag throws if the target exists, so any
                    ' existing file is deleted first.
                    If IO.File.Exists(pathDirStorage) Then
                        IO.File.Delete(pathDirStorage)
                    End If
                    IO.File.Copy(FileName, pathDirStorage)
                End If

            End If
        Catch ex As Exception
            ' As in LoadFilesFromDirectory, the message goes to the console and a new exception
            ' with only that text is raised to the caller.
            Dim msgError As String = String.Format(My.Resources.Msg362, ex.Message)
            Console.WriteLine(msgError)
            Throw New Exception(msgError)
        End Try
    End Sub
#End Region

End Class
