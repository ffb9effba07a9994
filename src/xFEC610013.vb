' Windows form that collects CFD invoice XML files into a table, validates them, and then imports
' them, sends the results to suppliers and to an admin address, and closes the validation session.
' InitData builds a CLS_ImportCFDBAL whose ImportCFDXMLTable serves as both _importTable and the
' grid's data source, so file loading, validation and the business layer all work on the same
' rows. Validation runs either one row at a time through a web service proxy, with results copied
' back by file name, or in one call on the business layer, depending on the general configuration.
' Each ribbon handler runs under the shared bEnableEvents flag, which it clears on entry and
' restores in Finally, so a second click during a long operation does nothing. SetTotalRowPercent
' works out which buttons are enabled, _sessionFinished links the close-session button to
' FormClosing, and AutoProcess suppresses prompts so that Load can run the whole sequence
' unattended.
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CLS_ComprobanteInfo

Public Class xFEC610013
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Propiedades"

    ''' <summary>
    ''' Direction of the invoices handled by this form. InitData passes it to the business layer and
    ''' uses it directly as the selected index of the direction combo, so the enum's underlying
    ''' values must match the order of its names. SetTotalRowPercent enables sending results only
    ''' when it is EMITIDOS.
    ''' </summary>
    Public Property CFDDirection() As CLS_ComprobanteInfo.eCFDDirection
    Public Property CFDImportStatus() As eImportStatusCFD

    ''' <summary>
    ''' Holds the grid rows checked by the user; BarButtonItem14 hands it to DeleteInvalidSelection
    ''' and then clears it in Finally, so checks never carry over to the next action.
    ''' </summary>
    Private _checkMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

    ''' <summary>
    ''' Business-layer session for the current status filter. InitData replaces it on every call,
    ''' and most handlers dereference it without a null check, so they rely on InitData having run
    ''' first.
    ''' </summary>
    Dim _importCFDBAL As CLS_ImportCFDBAL

    ''' <summary>
    ''' Created once in Load; it is used only to send results to suppliers in
    ''' BarButtonItem_DiscardCFDValidations.
    ''' </summary>
    Dim _importCFD As CLS_ImportCFD

    ''' <summary>
    ''' The same DataTable instance as _importCFDBAL.ImportCFDXMLTable and the grid's DataSource, so
    ''' rows added here appear in the grid and are seen by the business layer without copying.
    ''' </summary>
    Dim _importTable As DataTable

    ''' <summary>
    ''' Set by the close-session handler and cleared by SetTotalRowPercent once the grid is empty;
    ''' while it is True, FormClosing neither prompts nor closes the session again.
    ''' </summary>
    Dim _sessionFinished As Boolean

    ''' <summary>
    ''' When True, the handlers show no informational or confirmation message boxes, and Load may
    ''' start the full validate-and-import run on its own.
    ''' </summary>
    Public Property AutoProcess As Boolean = False

#End Region

    ''' <summary>
    ''' Before the form closes, a session with rows still in the grid is closed through
    ''' BarButtonItem13. The only way out is answering No, which cancels the close.
    ''' </summary>
    Private Sub xFEC610013_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Skipped once BarButtonItem13 has already finished the session; this is also what lets
        ' the close at the end of the validate handler go through without prompting.
        If Not _sessionFinished Then
            If ValidationGrid.ValidateFilesGridView.RowCount > 0 Then
                ' GetChanges returns Nothing when no row was added, edited or deleted since the
                ' last AcceptChanges, which is why the result is checked for Nothing before
                ' counting.
                Dim _target_table As DataTable = DirectCast(ValidationGrid.ValidatedFilesGridControl.DataSource, DataTable).GetChanges
                If _target_table IsNot Nothing AndAlso _target_table.Rows.Count > 0 Then
                    ' With pending changes, an interactive user can cancel the close. Answering
                    ' Yes, or running in AutoProcess, falls through to the same session close as
                    ' the no-changes branch.
                    If Not AutoProcess Then
                        If MessageBox.Show(String.Format("Se han realizado cambios en la información de validación de facturas CFD." & vbNewLine & "Seleccione SI, para salir sin guardar, o No para cancelar y luego ejecute la opción '{0}'", BarButtonItem13.Caption), "Validaciones de CFDs", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                    ' PerformClick runs the handler only if bEnableEvents is True at that moment.
                    ' If it is False, the session is not closed and the form still closes.
                    BarButtonItem13.PerformClick()
                Else
                    BarButtonItem13.PerformClick()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The bStart flag makes the body run once even if Load fires again. Showing the form and
    ''' pumping messages first lets the window paint before the potentially slow configuration and
    ''' data load.
    ''' </summary>
    Private Sub xFEC610013_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name
                ' Forces the form on screen and processes pending paint messages so the wait
                ' cursor and caption are visible during loading.
                Me.Show()
                Application.DoEvents()
                Try

                    gInterfaseBetaConfig = (New CLS_InterfaseBetaConfigBAL).LoadConfiguration()

                    _importCFD = New CLS_ImportCFD

                    ' The combo lists the enum names in declaration order, and InitData casts the
                    ' selected index straight back to eImportStatusCFD, so position 0 must
                    ' correspond to the enum value 0 and so on.
                    For Each _itm As String In [Enum].GetNames(GetType(eImportStatusCFD))
                        ValidationStatusComboBoxEdit.Properties.Items.Add(_itm)
                    Next
                    ValidationStatusComboBoxEdit.SelectedIndex = 0

                    ' InitData's Finally sets bEnableEvents back to True. That is what allows the
                    ' PerformClick below to run the validate handler, even though the flag was
                    ' cleared at the top of Load.
                    InitData(ValidationStatusComboBoxEdit.SelectedIndex)

                    ' Unattended mode needs the client configuration. Without it the form warns
                    ' and closes, and with AutoStart off it simply stays open and idle.
                    If AutoProcess Then
                        If gInterfaseBetaConfig IsNot Nothing Then
                            If gInterfaseBetaConfig.AutoStart Then
                                ' Starts the full validate, import, send and close-session
                                ' sequence. If CloseWhenFinish is set in the configuration, that
                                ' sequence also closes this form.
                                BarButtonItem9.PerformClick()
                            End If
                        Else
                            MessageBox.Show("No existe configuración del Cliente, no se permite el proceso automático", "Validación de CFDs", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.Close()
                        End If
                    End If

                Catch ex As Exception

                    MessageBox.Show(String.Format("Se produjo un error al cargar los datos de la facturación {0}", ex.Message))

                Finally

                    Me.SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default

                End Try
            End If
        End If
    End Sub

#Region "Botones de la Barra"

    ''' <summary>
    ''' Adds the files picked in a multi-select open dialog as new rows of _importTable, storing
    ''' path, file name and the text read from the file. Unlike LoadFilesFromDirectory, it does not
    ''' look up the path first, so a file already listed is added again.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Obteniendo Archivo...")
                Dim _files As String() = WinForms.Common.Classes.CLS_FileAccess.PerformOpenFileDialog("Facturas en PDF, Xmal y Zip", "Factura en PDF|*.pdf|Xml de la Factura |*.xml|Rar de la Factura |*.zip", "", True)
                ' Empty entries and paths that no longer exist are skipped silently. An exception
                ' from any file aborts the rest of the loop, but rows added before it stay in the
                ' table.
                For Each fl As String In _files
                    If Not String.IsNullOrEmpty(fl) Then
                        Dim _finfo As New IO.FileInfo(fl)
                        If _finfo.Exists Then
                            ' NewRow builds the row from the table's schema, and it only becomes
                            ' part of the grid once Rows.Add runs below.
                            Dim _newrow = _importTable.NewRow
                            _newrow(CLS_ImportCFDBAL.XXML_FILE_PATH) = fl
                            If _importTable.Columns.Contains(CLS_ImportCFDBAL.XXML_FILE_NAME) Then
                                _newrow(CLS_ImportCFDBAL.XXML_FILE_NAME) = _finfo.Name
                            End If
                            ' The file content is read when the row is added and kept in the
                            ' table; later validation sends this stored text, not the file on
                            ' disk.
                            _newrow(CLS_ImportCFDBAL._XML_POST_CONTENT) = CLS_ImportCFDBAL.ReadTextFile(fl, Nothing)
                            _importTable.Rows.Add(_newrow)
                        End If
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al cargar las facturas CFD seleccionadas." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lets the user choose a folder and adds its .xml files to the current table through
    ''' LoadFilesFromDirectory, which skips paths already listed. Errors that method rethrows are
    ''' shown here with its wrapped message.
    ''' </summary>
    Private Sub BarButtonItem_NewInputDirectory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim _selected_directory As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath
                Me.SetProgramMessage("Obteniendo Directorio...")
                ' An empty path, as returned when no folder is chosen, leaves the table unchanged.
                If Not String.IsNullOrEmpty(_selected_directory) Then
                    Me.LoadFilesFromDirectory(_selected_directory)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al cargar las facturas de proveedor de un directorio especificado." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ejecuta las validaciones y conecta con el SAT y envia aprobaciones o rechazos con SendResultsToSuppliers
    ''' y obtiene los resultados de la Organización con SendResultsToAdmin
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarButtonItem_Validate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ' The steps below depend on their order: validation fills the result columns, ImportCFDs
        ' acts on them, the two send helpers read the resulting statuses without messages (viz
        ' False), and the session is closed last. Nothing happens when the business table has no
        ' rows, but the CloseWhenFinish check still runs.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If _importCFDBAL IsNot Nothing Then
                    If _importCFDBAL.ImportCFDXMLTable IsNot Nothing AndAlso _importCFDBAL.ImportCFDXMLTable.Rows.Count > 0 Then

                        Me.SetProgramMessage("Validando Facturas CFD...")
                        Me.Validate()

                        Me.SetProgramMessage("Enviando Resultados de Validaciones CFD a Proveedores...")
                        _importCFDBAL.ImportCFDs()

                        Me.SetProgramMessage("Enviando Resultados de Validaciones CFD Admin...")
                        Me.BarButtonItem_DiscardCFDValidations(False)

                        Me.SetProgramMessage("Actualizando Reportes de Validaciones CFD Admin...")
                        Me.BarButtonItem7_ItemClick(False)

                        ' The flag is turned on briefly so that BarButtonItem13's own guard lets
                        ' its handler run, then turned off again so the rest of this handler stays
                        ' protected until Finally.
                        bEnableEvents = True
                        Me.BarButtonItem13.PerformClick()
                        bEnableEvents = False

                    End If
                End If
                ' This check is outside the row test, so with CloseWhenFinish set the form closes
                ' even when there was nothing to process. After a successful run _sessionFinished
                ' is True, so FormClosing does not prompt.
                If gInterfaseBetaConfig IsNot Nothing Then
                    If gInterfaseBetaConfig.CloseWhenFinish Then
                        Me.Close()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al importar los archivos CFD seleccionados." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs validation only, without importing or sending, and then updates which buttons are
    ''' enabled. The message tells the user to save the results with the full validate-and-import
    ''' action.
    ''' </summary>
    Private Sub BarButtonItem_Load_Next_FEC610325_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If _importTable IsNot Nothing AndAlso _importTable.Rows.Count > 0 Then
                    ' Centres the progress control before it is shown, since the form may have
                    ' been resized since the last time.
                    RelocateProgressControl()
                    XtraProgressControl1.Visible = True
                    Me.SetProgramMessage("Validando Facturas CFD...")
                    Me.Validate()
                    Me.SetTotalRowPercent()
                    If Not AutoProcess Then
                        MessageBox.Show("Proceso Terminado con Éxito, para grabar los resultados de su Validación seleccione 'Validar, Aprobar, Rechazar e Importar'", "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Not AutoProcess Then
                        MessageBox.Show("Debe cargar archivos XML de factura a validar.")
                    End If
                End If
            Catch ex As Exception
                ' This message adds the stack trace after the exception text, unlike most handlers
                ' in this form.
                MessageBox.Show(String.Format("Se produjo un error al validar las facturas CFD." & vbNewLine & "{0}{1}{2}", ex.Message, vbNewLine, ex.StackTrace))
            Finally
                XtraProgressControl1.Visible = False
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recarga la consulta
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarButtonItem_Reload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        ' Calls ImportCFDs on the current business session and uses the number it returns to
        ' choose the message: any value above zero reports that many updated invoices, and zero or
        ' less reports that nothing was pending.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Cargando Información y Recargando Estados de Facturas CFD...")

                SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormCaption("Cargando Información...")
                SplashScreenManager1.SetWaitFormDescription("Espere un momento porfavor")

                Dim _int_moves As Integer = _importCFDBAL.ImportCFDs()
                ' Button states are recalculated right after the import, because ImportCFDs can
                ' change which rows match the VALIDOS and POR_ENVIAR filters.
                Me.SetTotalRowPercent()

                ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()

                If _int_moves > 0 Then
                    If Not AutoProcess Then
                        MessageBox.Show(String.Format("Operación Ejecutada Correctamente." & vbNewLine & "Se actualizaron {0} Facturas validadas.", _int_moves), "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Not AutoProcess Then
                        MessageBox.Show("No existen facturas CFD por actualizar.")
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al Actualizar la información." & vbNewLine & "{0}", ex.Message))
            Finally
                ' Checked because an exception can be thrown before or after the wait form opens;
                ' closing it unconditionally could fail when it is not shown.
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Interactive version of the supplier send: it passes viz True so the helper reports how many
    ''' invoices had results sent.
    ''' </summary>
    Private Sub BarButtonItem_SendResults_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                Me.BarButtonItem_DiscardCFDValidations(True)

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al enviar los resultados de la validación CFD {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes the current validation session in the business layer and marks it finished, so later
    ''' FormClosing calls skip the save-or-cancel prompt. Load's AutoProcess path and FormClosing
    ''' both reach this handler through PerformClick.
    ''' </summary>
    Private Sub BarButtonItem_SendToClient_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                Me.SetProgramMessage("Descartando Información de la Validación...")

                _importCFDBAL.SaveAndFinishSesion()

                ' Set only after SaveAndFinishSesion returns. If it throws, the flag stays False
                ' and FormClosing will try again.
                _sessionFinished = True

                If Not AutoProcess Then
                    MessageBox.Show("Sección Cerrada, puede seleccionar otro proceso de validación o trabajar con el detalle de Errores.", "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()

                Application.DoEvents()

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al intentar Descartar la Información de Validación de los CFD." & vbNewLine & "{0}{1}{2}", ex.Message, vbNewLine, ex.StackTrace))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marca con Error las facturas Seleccionadas.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarButtonItem_SetError_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Acts only when there are rows and the status combo's EditValue is the VALIDA_COMPROBANTE
        ' name. In any other view the grid is just refreshed and the checks cleared.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.SetProgramMessage("Marcando Falla MalFormada en las Facturas CFD ...")
                If _importTable IsNot Nothing AndAlso _importTable.Rows.Count > 0 Then
                    If ValidationStatusComboBoxEdit.EditValue = eImportStatusCFD.VALIDA_COMPROBANTE.ToString Then
                        Dim _validation As CLS_ImportCFD = New CLS_ImportCFD
                        ' The business table and the checked-row selection go to
                        ' DeleteInvalidSelection, and its returned count chooses the message:
                        ' above zero means some validations were updated, zero or less means none
                        ' applied.
                        If _validation.DeleteInvalidSelection(_importCFDBAL.ImportCFDXMLTable, _checkMarksSelection, XtraProgressControl1) > 0 Then
                            If Not AutoProcess Then
                                MessageBox.Show("Validaciones Respectivamente Actualizadas.", "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            If Not AutoProcess Then
                                MessageBox.Show("No existen validaciones respectivas para anular", "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End If

                ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()
                Application.DoEvents()

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al actualizar la información de validación de los CFD." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
                _checkMarksSelection.ClearSelection()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid's print preview with the rows and columns as they are currently shown.
    ''' </summary>
    Private Sub BarButtonItem_Print_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                Me.ValidationGrid.ValidatedFilesGridControl.ShowPrintPreview()

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al Imprimir la Información de Validación." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

#Region "Botones de controles"

    ''' <summary>
    ''' Only replaces the directory shown in the button editor. The new path is used the next time
    ''' InitData creates a business session, because InitData passes this text to CLS_ImportCFDBAL.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonGetFilesFromInputDirectory.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ButtonGetFilesFromInputDirectory.Text = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo un error al obtener el directorio de facturas CFD." & vbNewLine & "{0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only recalculates the enabled state of the ribbon buttons from the current rows.
    ''' </summary>
    Private Sub SimpleButton_Search_CFD_Click(sender As Object, e As EventArgs)
        SetTotalRowPercent()
    End Sub

#End Region

    ''' <summary>
    ''' Keeps the progress control centred after the user finishes resizing the form.
    ''' </summary>
    Private Sub xFEC610013_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        RelocateProgressControl()
    End Sub

    ''' <summary>
    ''' Although the name refers to the combo, this runs on the search button's click. It rebuilds
    ''' the session for the selected status and enables the mark-error button only outside the first
    ''' status, index 0.
    ''' </summary>
    Private Sub ValidationStatusComboBoxEdit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SimpleButton_Search_CFD.Click
        InitData(ValidationStatusComboBoxEdit.SelectedIndex)
        If ValidationStatusComboBoxEdit.SelectedIndex = 0 Then
            BarButtonItem14.Enabled = False
        Else
            BarButtonItem14.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Prints the grid's focused row validation through the grid control. Unlike the other
    ''' handlers, it does not switch to a wait cursor first.
    ''' </summary>
    Private Sub BarButtonItem_PrintRowValidation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try

                Me.ValidationGrid.PrintRowValidation()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

#Region "Funciones y Procedimientos"

    ''' <summary>
    ''' Activa o Desactiva los controles 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTotalRowPercent()

        ' First pass: these buttons are enabled whenever the grid view has any data rows. Buttons
        ' 11 and 12 are then narrowed below when a business table exists.
        BarButtonItem10.Enabled = (ValidationGrid.ValidateFilesGridView).DataRowCount > 0
        BarButtonItem11.Enabled = (ValidationGrid.ValidateFilesGridView).DataRowCount > 0
        BarButtonItem12.Enabled = (ValidationGrid.ValidateFilesGridView).DataRowCount > 0
        BarButtonItem15.Enabled = (ValidationGrid.ValidateFilesGridView).DataRowCount > 0
        BarButtonItem13.Enabled = (ValidationGrid.ValidateFilesGridView).DataRowCount > 0

        If _importCFDBAL IsNot Nothing AndAlso _importCFDBAL.ImportCFDXMLTable IsNot Nothing Then

            ' Import is enabled only when at least one current row matches the VALIDOS filter.
            ' With three rows and none valid, buttons 10, 13 and 15 stay enabled while 11 is
            ' disabled.
            Dim _datarows_validas As DataRow() = _importCFDBAL.ImportCFDXMLTable.Select(Functions.VALIDOS, String.Empty, DataViewRowState.CurrentRows)
            BarButtonItem11.Enabled = _datarows_validas IsNot Nothing AndAlso _datarows_validas.Length > 0

            Dim _datarows_por_enviar As DataRow() = _importCFDBAL.ImportCFDXMLTable.Select(Functions.POR_ENVIAR, String.Empty, DataViewRowState.CurrentRows)
            ' Sending to suppliers needs both issued invoices (direction EMITIDOS) and at least
            ' one row matching POR_ENVIAR. Received invoices never enable it, whatever rows there
            ' are.
            BarButtonItem12.Enabled = (CFDDirection = eCFDDirection.EMITIDOS) AndAlso (_datarows_por_enviar IsNot Nothing AndAlso _datarows_por_enviar.Length > 0)

        End If

        ' An empty grid starts a new session, so the flag is reset and FormClosing will again
        ' guard the next set of loaded rows.
        If ValidationGrid.ValidateFilesGridView.RowCount = 0 Then
            _sessionFinished = False
        End If

    End Sub

    ''' <summary>
    ''' Descarta validaciones CFD
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BarButtonItem_DiscardCFDValidations(viz As Boolean)
        ' Proceeds when the table has rows matching IMPORTADOS. With none, an interactive user may
        ' still choose to continue, while AutoProcess skips the send entirely. The whole table,
        ' not only the imported rows, is passed to SendResultsToSuppliers. viz controls only the
        ' result messages. In AutoProcess, exceptions are swallowed without any report.
        Try
            Me.SetProgramMessage("Descartando Validaciones de Facturas CFD...")

            Dim _datarows_importadas() As DataRow = _importCFDBAL.ImportCFDXMLTable.Select(Functions.IMPORTADOS, String.Empty, DataViewRowState.CurrentRows)
            Dim _accepted_user = False

            If _datarows_importadas IsNot Nothing AndAlso _datarows_importadas.Length > 0 Then
                _accepted_user = True
            ElseIf Not AutoProcess AndAlso MessageBox.Show("No existen CFDs importados, ¿desea descartar las validaciones?", "Validaciones de CFDs", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _accepted_user = True
            End If

            If (_datarows_importadas IsNot Nothing AndAlso _datarows_importadas.Length > 0) OrElse _accepted_user Then

                ' The returned count decides which result message is shown when viz is True; the
                ' grid is refreshed either way so the updated statuses appear.
                Dim _ilr As Integer = _importCFD.SendResultsToSuppliers(_importCFDBAL.ImportCFDXMLTable)
                ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()
                If viz Then

                    If _ilr > 0 Then
                        If Not AutoProcess Then
                            MessageBox.Show(String.Format("Operación Ejecutada Correctamente." & vbNewLine & "Se han enviado resultados de {0} Facturas validadas.", _ilr), "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not AutoProcess Then
                            MessageBox.Show("No existen facturas CFD validadas por Enviar a los proveedores.")
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            If Not AutoProcess Then
                MessageBox.Show(String.Format("Se produjo un error al Descartar las validaciones." & vbNewLine & "{0}", ex.Message))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same gate as the supplier send: it proceeds for imported rows or on user confirmation. It
    ''' then sends results to the admin address from gInterfaseBetaConfig.EmailForResults. In
    ''' AutoProcess, an exception is written to the event log instead of being shown, so unattended
    ''' runs still leave a record.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(viz As Boolean)
        Try
            Me.SetProgramMessage("Descartando Validaciones de Facturas CFD...")

            Dim _datarows_importadas() As DataRow = _importCFDBAL.ImportCFDXMLTable.Select(Functions.IMPORTADOS, String.Empty, DataViewRowState.CurrentRows)
            Dim _accepted_user = False

            If _datarows_importadas IsNot Nothing AndAlso _datarows_importadas.Length > 0 Then
                _accepted_user = True
            ElseIf Not AutoProcess AndAlso MessageBox.Show("No existen CFDs importados, ¿desea descartar las validaciones?", "Validaciones de CFDs", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _accepted_user = True
            End If

            If (_datarows_importadas IsNot Nothing AndAlso _datarows_importadas.Length > 0) OrElse _accepted_user Then

                ' The False argument and the configured address both come straight from the client
                ' configuration loaded in Load; the returned count chooses the message when viz is
                ' True.
                Dim _ilr As Integer = _importCFDBAL.SendResultsToAdmin(gInterfaseBetaConfig.EmailForResults, False)
                ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()
                If viz Then

                    If _ilr > 0 Then
                        If Not AutoProcess Then
                            MessageBox.Show(String.Format("Operación Ejecutada Correctamente." & vbNewLine & "Se han enviado resultados de {0} Facturas validadas.", _ilr), "Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not AutoProcess Then
                            MessageBox.Show("No existen facturas CFD validadas por Enviar a los proveedores.")
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            If Not AutoProcess Then
                MessageBox.Show(String.Format("Se produjo un error al Descartar las validaciones." & vbNewLine & "{0}", ex.Message))
            Else
                LORVAVEX.PROCNASA.BusinessLayer.CLS_EventLog.WriteToEventLog(
                    String.Format("Se produjo un error al Descartar las validaciones." & vbNewLine & "{0}",
                                  ex.Message),
                    "Facturak",
                    EventLogEntryType.Information,
                    "1100")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Relocalizar xtraProgressControl1
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RelocateProgressControl()
        ' Places the control's top-left corner 30 pixels up and left of the form's centre. For an
        ' 800 by 600 form, the point is (370, 270). Forms of 60 pixels or less in either dimension
        ' keep the control where it is.
        If Me.Width > 60 AndAlso Me.Height > 60 Then
            Dim np As New Point(CInt(Me.Width / 2 - 30), CInt(Me.Height / 2 - 30))
            XtraProgressControl1.Location = np
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the session for the status whose index is Id. It refills the direction combo, loads
    ''' the general configuration if needed, creates a new CLS_ImportCFDBAL, binds its table to the
    ''' grid, preloads the configured input directory and binds the progress control to
    ''' ProgressTable. Any rows added earlier to the old table are dropped with it. Finally always
    ''' restores bEnableEvents to True, which the Load handler relies on.
    ''' </summary>
    Public Sub InitData(Id As Integer)
        Try

            ' Runs before the new session is created, so the button states reflect the previous
            ' table; the handlers call it again after their own work.
            SetTotalRowPercent()

            Dim _directions_list() As String = [Enum].GetNames(GetType(CLS_ComprobanteInfo.eCFDDirection))
            ImportDirectionComboBoxEdit.Properties.Items.Clear()
            For Each _direction As String In _directions_list
                ImportDirectionComboBoxEdit.Properties.Items.Add(_direction)
            Next

            ' Seleccionar Dirección 
            ImportDirectionComboBoxEdit.SelectedIndex = CFDDirection

            Me.SetProgramMessage("Obteniendo Información del Directorio de Entrada de Facturas...")

            ' The general configuration is loaded lazily and cached in the shared variable, so
            ' only the first caller pays for the load.
            If gGeneralConfig Is Nothing Then gGeneralConfig = DirectCast(New CLS_GeneralConfigBAL, LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

            ButtonGetFilesFromInputDirectory.Text = gGeneralConfig.ImportedDirectory

            Me.SetProgramMessage("Importando ...")

            ' Id is cast directly to the enum, so the status combo's order must match the enum's
            ' underlying values.
            _importCFDBAL = New CLS_ImportCFDBAL(CFDDirection, ButtonGetFilesFromInputDirectory.Text, CType(Id, eImportStatusCFD))

            _importTable = _importCFDBAL.ImportCFDXMLTable

            ValidationGrid.ValidatedFilesGridControl.DataSource = _importTable

            ' Carga Directorio de entrada definido en màquina local
            If IO.Directory.Exists(gGeneralConfig.ImportInputDirectory) Then
                ' This is the business layer's own loader, reading the directory from the
                ' configuration on this machine; the form's LoadFilesFromDirectory is used only
                ' for folders the user picks.
                _importCFDBAL.LoadFilesFromDirectory(gGeneralConfig.ImportInputDirectory)
            End If

            Me.XtraProgressControl1.DataBindings.Clear()
            ' The three progress limits are data-bound to columns of the business layer's
            ' ProgressTable, so the business layer can drive the control's range.
            Me.XtraProgressControl1.DataBindings.Add("MinValue", _importCFDBAL.ProgressTable, "MinValue")
            Me.XtraProgressControl1.DataBindings.Add("MaxValue", _importCFDBAL.ProgressTable, "MaxValue")
            Me.XtraProgressControl1.DataBindings.Add("Step", _importCFDBAL.ProgressTable, "Step")

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al Inicializar los Datos." & vbNewLine & "{0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
            XtraProgressControl1.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Shadows Form.Validate, so any call through this form's type runs invoice validation instead
    ''' of the WinForms control validation. The ValidateXMLforWebService setting picks the path:
    ''' either one web-service call per grid row with results merged back, or a single
    ''' ValidateSATRequirements call on the business layer.
    ''' </summary>
    Public Shadows Sub Validate()

        If gGeneralConfig Is Nothing Then gGeneralConfig = DirectCast(New CLS_GeneralConfigBAL, LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

        If gGeneralConfig.ValidateXMLforWebService Then

            ' Walks the grid in its visible order by moving the focused row, so sorting and
            ' filtering decide which rows are sent and in what order. The focus ends on the last
            ' row.
            If ValidationGrid.ValidateFilesGridView.RowCount > 0 Then

                Dim Proxy = New CLS_FacturakServiceProxy()

                ' The active service is resolved once per run and reused for every row.
                Proxy.ActiveService = Proxy.FacturakServiceActive()

                ValidationGrid.ValidateFilesGridView.MoveFirst()

                Me.SplashScreenManager1.ShowWaitForm()

                Dim _Index_Rows As Integer = 1

                Dim _evalua_toda_la_lista = False

                ' The end test is taken before MoveNext: after the last visible row is handled,
                ' the loop exits. A single row gives one pass.
                While Not _evalua_toda_la_lista

                    Dim _CurrentRow = ValidationGrid.ValidateFilesGridView.GetFocusedDataRow()

                    ' Focused items that are not data rows of _importTable are skipped but still
                    ' counted, so the "[i of n]" caption can advance without a call.
                    If _CurrentRow IsNot Nothing AndAlso _CurrentRow.Table IsNot Nothing AndAlso _CurrentRow.Table Is _importTable Then
                        Me.SplashScreenManager1.SetWaitFormCaption(String.Format("Enviando a Validar Facturas... [{0} de {1}]", _Index_Rows, ValidationGrid.ValidateFilesGridView.RowCount))
                        Me.SplashScreenManager1.SetWaitFormDescription("Espere un momento porfavor")
                        ' Clone copies only the schema, so each call sends a one-row table holding
                        ' just the focused invoice. Twenty-nine columns are copied, including the
                        ' stored XML text.
                        Dim _new_table = _importTable.Clone()
                        Dim _new_data_row = _new_table.NewRow()
                        _new_data_row(CLS_ImportCFDBAL.XIMPORTSTATUS_CFD) = _CurrentRow(CLS_ImportCFDBAL.XIMPORTSTATUS_CFD)
                        _new_data_row(CLS_ImportCFDBAL._XSTS_STATUS) = _CurrentRow(CLS_ImportCFDBAL._XSTS_STATUS)
                        _new_data_row(CLS_ImportCFDBAL.XXML_FILE_PATH) = _CurrentRow(CLS_ImportCFDBAL.XXML_FILE_PATH)
                        _new_data_row(CLS_ImportCFDBAL.XXML_FILE_NAME) = _CurrentRow(CLS_ImportCFDBAL.XXML_FILE_NAME)
                        _new_data_row(CLS_ImportCFDBAL.XPROVEEDOR_RFC) = _CurrentRow(CLS_ImportCFDBAL.XPROVEEDOR_RFC)
                        _new_data_row(CLS_ImportCFDBAL.XPROVEEDOR_NOMBRE) = _CurrentRow(CLS_ImportCFDBAL.XPROVEEDOR_NOMBRE)
                        _new_data_row(CLS_ImportCFDBAL.XCLIENTE_RFC) = _CurrentRow(CLS_ImportCFDBAL.XCLIENTE_RFC)
                        _new_data_row(CLS_ImportCFDBAL.XCLIENTE_NOMBRE) = _CurrentRow(CLS_ImportCFDBAL.XCLIENTE_NOMBRE)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_VERSION_CFD) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_VERSION_CFD)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_DOCUMENTO) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_DOCUMENTO)
                        _new_data_row(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE) = _CurrentRow(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE)
                        _new_data_row(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT) = _CurrentRow(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_OPERACION_DOCUMENTO) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_OPERACION_DOCUMENTO)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_OPERACION_LINEA_INDIVIDUAL) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_OPERACION_LINEA_INDIVIDUAL)
                        _new_data_row(CLS_ImportCFDBAL.XPRINCIPIO_PAGO) = _CurrentRow(CLS_ImportCFDBAL.XPRINCIPIO_PAGO)
                        _new_data_row(CLS_ImportCFDBAL.XFIN_PAGO) = _CurrentRow(CLS_ImportCFDBAL.XFIN_PAGO)
                        _new_data_row(CLS_ImportCFDBAL.XPUNTO_EMISION) = _CurrentRow(CLS_ImportCFDBAL.XPUNTO_EMISION)
                        _new_data_row(CLS_ImportCFDBAL.XIDENT_FOLIO) = _CurrentRow(CLS_ImportCFDBAL.XIDENT_FOLIO)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_CAMBIO) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_CAMBIO)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_COMPROBANTE) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_COMPROBANTE)
                        _new_data_row(CLS_ImportCFDBAL.XTIPO_MONEDA) = _CurrentRow(CLS_ImportCFDBAL.XTIPO_MONEDA)
                        _new_data_row(CLS_ImportCFDBAL.XFECHA_HORA_DOCUMENTO) = _CurrentRow(CLS_ImportCFDBAL.XFECHA_HORA_DOCUMENTO)
                        _new_data_row(CLS_ImportCFDBAL.XFOLIO_COMPROBANTE) = _CurrentRow(CLS_ImportCFDBAL.XFOLIO_COMPROBANTE)
                        _new_data_row(CLS_ImportCFDBAL.XCERTIFICADO_SELLO) = _CurrentRow(CLS_ImportCFDBAL.XCERTIFICADO_SELLO)
                        _new_data_row(CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO) = _CurrentRow(CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO)
                        _new_data_row(CLS_ImportCFDBAL.XTOTAL_TASA_IVA) = _CurrentRow(CLS_ImportCFDBAL.XTOTAL_TASA_IVA)
                        _new_data_row(CLS_ImportCFDBAL.XTOTAL_COMPROBANTE) = _CurrentRow(CLS_ImportCFDBAL.XTOTAL_COMPROBANTE)
                        _new_data_row(CLS_ImportCFDBAL.XVALIDATION_RESULT_DATE) = _CurrentRow(CLS_ImportCFDBAL.XVALIDATION_RESULT_DATE)
                        _new_data_row(CLS_ImportCFDBAL._XML_POST_CONTENT) = _CurrentRow(CLS_ImportCFDBAL._XML_POST_CONTENT)
                        _new_table.Rows.Add(_new_data_row)

                        Try
                            ' The service receives the direction and status indexes and the
                            ' directory text as they are now in the controls, together with the
                            ' one-row table.
                            Dim otbl = Proxy.ValidateSATRequirementsWebService(ImportDirectionComboBoxEdit.SelectedIndex, ButtonGetFilesFromInputDirectory.Text, ValidationStatusComboBoxEdit.SelectedIndex, _new_table)
                            ' Results are merged back by file name, not by row reference, so every
                            ' row with the same name receives the same values.
                            ChangeValues(otbl, CStr(_new_data_row.Item(CLS_ImportCFDBAL.XXML_FILE_NAME)))
                            Application.DoEvents()
                            ValidationGrid.ValidatedFilesGridControl.RefreshDataSource()
                        Catch ex As Exception
                            ' A failed call, including one whose result has no rows, marks only
                            ' this invoice as not valid and stores the message in the note column.
                            ' The loop then continues with the next row.
                            _CurrentRow.Item(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE) = False
                            _CurrentRow.Item(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT) = ex.Message
                        End Try
                    End If
                    _evalua_toda_la_lista = ValidationGrid.ValidateFilesGridView.IsLastVisibleRow
                    ValidationGrid.ValidateFilesGridView.MoveNext()
                    _Index_Rows += 1
                End While

                Me.SplashScreenManager1.CloseWaitForm()

            End If

        Else
            ' Without web-service validation, the business layer validates its whole table in one
            ' call, with no per-row progress or error capture here.
            _importCFDBAL.ValidateSATRequirements()
        End If
    End Sub

    ''' <summary>
    ''' Copies 24 result columns from the first row of the service's table into every _importTable
    ''' row whose XML_FILE_NAME matches. Path, file name, both status columns and the XML content
    ''' are left unchanged. A Nothing table changes nothing, while an empty one throws on Rows(0)
    ''' and is handled by the caller's Catch.
    ''' </summary>
    Private Sub ChangeValues(ByVal _table As DataTable, ByVal XmlName As String)
        If _table IsNot Nothing Then
            ' Quotes are doubled for the filter syntax, so O'Brien.xml becomes
            ' XML_FILE_NAME='O''Brien.xml'. A Nothing name is treated as an empty string.
            Dim _rows() As DataRow = _importTable.Select(String.Format("XML_FILE_NAME='{0}'", If(XmlName, String.Empty).Replace("'", "''")))
            For Each rw As DataRow In _rows
                rw(CLS_ImportCFDBAL.XPROVEEDOR_RFC) = _table.Rows(0).Item(CLS_ImportCFDBAL.XPROVEEDOR_RFC)
                rw(CLS_ImportCFDBAL.XPROVEEDOR_NOMBRE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XPROVEEDOR_NOMBRE)
                rw(CLS_ImportCFDBAL.XCLIENTE_RFC) = _table.Rows(0).Item(CLS_ImportCFDBAL.XCLIENTE_RFC)
                rw(CLS_ImportCFDBAL.XCLIENTE_NOMBRE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XCLIENTE_NOMBRE)
                rw(CLS_ImportCFDBAL.XTIPO_VERSION_CFD) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_VERSION_CFD)
                rw(CLS_ImportCFDBAL.XTIPO_DOCUMENTO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_DOCUMENTO)
                rw(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE)
                rw(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT) = _table.Rows(0).Item(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT)
                rw(CLS_ImportCFDBAL.XTIPO_OPERACION_DOCUMENTO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_OPERACION_DOCUMENTO)
                rw(CLS_ImportCFDBAL.XTIPO_OPERACION_LINEA_INDIVIDUAL) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_OPERACION_LINEA_INDIVIDUAL)
                rw(CLS_ImportCFDBAL.XPRINCIPIO_PAGO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XPRINCIPIO_PAGO)
                rw(CLS_ImportCFDBAL.XFIN_PAGO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XFIN_PAGO)
                rw(CLS_ImportCFDBAL.XPUNTO_EMISION) = _table.Rows(0).Item(CLS_ImportCFDBAL.XPUNTO_EMISION)
                rw(CLS_ImportCFDBAL.XIDENT_FOLIO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XIDENT_FOLIO)
                rw(CLS_ImportCFDBAL.XTIPO_CAMBIO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_CAMBIO)
                rw(CLS_ImportCFDBAL.XTIPO_COMPROBANTE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_COMPROBANTE)
                rw(CLS_ImportCFDBAL.XTIPO_MONEDA) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTIPO_MONEDA)
                rw(CLS_ImportCFDBAL.XFECHA_HORA_DOCUMENTO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XFECHA_HORA_DOCUMENTO)
                rw(CLS_ImportCFDBAL.XFOLIO_COMPROBANTE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XFOLIO_COMPROBANTE)
                rw(CLS_ImportCFDBAL.XCERTIFICADO_SELLO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XCERTIFICADO_SELLO)
                rw(CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO)
                rw(CLS_ImportCFDBAL.XTOTAL_TASA_IVA) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTOTAL_TASA_IVA)
                rw(CLS_ImportCFDBAL.XTOTAL_COMPROBANTE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XTOTAL_COMPROBANTE)
                rw(CLS_ImportCFDBAL.XVALIDATION_RESULT_DATE) = _table.Rows(0).Item(CLS_ImportCFDBAL.XVALIDATION_RESULT_DATE)
            Next
        End If
    End Sub

    Private Function GetCFDProcessDetails(XMLProcessedPath As String) As String

        Return Nothing

    End Function

    ''' <summary>
    ''' Adds each .xml file in the top level of the directory as a new row, unless a row with the
    ''' same full path already exists. Any failure, including a missing or empty directory name, is
    ''' rethrown as a new exception whose message is prefixed with the load error text, and the wait
    ''' form is closed in Finally.
    ''' </summary>
    Public Function LoadFilesFromDirectory(InputDirectory As String) As Boolean

        Dim _loaded = False

        Try

            If Not String.IsNullOrEmpty(InputDirectory) AndAlso IO.Directory.Exists(InputDirectory) Then

                Dim _files() As String = IO.Directory.GetFiles(InputDirectory, "*.xml")

                If _files IsNot Nothing AndAlso _files.Length > 0 Then

                    SplashScreenManager1.ShowWaitForm()

                    Dim _counterPercent As Integer = 1

                    For Each Item In _files
                        SplashScreenManager1.SetWaitFormCaption(String.Format("Cargando CFD  [{0} de {1}]", _counterPercent, _files.Length))
                        SplashScreenManager1.SetWaitFormDescription(Item + " Espere un momento porfavor")

                        ' Single quotes in the path are doubled so that paths containing an
                        ' apostrophe still form a valid Select filter.
                        Dim _filter = String.Format("{0}='{1}'", CLS_ImportCFDBAL.XXML_FILE_PATH, Item.Replace("'", "''"))

                        Dim _rows As DataRow() = _importTable.Select(_filter)

                        ' Only files whose path is not yet in the table are read, so loading the
                        ' same folder twice adds nothing new.
                        If _rows IsNot Nothing AndAlso _rows.Length = 0 Then

                            Dim _currentfinfo As IO.FileInfo = New IO.FileInfo(Item)

                            If _currentfinfo.Exists Then

                                Dim _newRow As DataRow = _importTable.NewRow

                                _newRow(CLS_ImportCFDBAL.XXML_FILE_PATH) = Item

                                If _importTable.Columns.Contains(CLS_ImportCFDBAL.XXML_FILE_NAME) Then
                                    _newRow(CLS_ImportCFDBAL.XXML_FILE_NAME) = _currentfinfo.Name
                                End If

                                ' The file text is stored in the row so that the web-service
                                ' validation can send it without reading the disk again.
                                _newRow(CLS_ImportCFDBAL._XML_POST_CONTENT) = CLS_ImportCFDBAL.ReadTextFile(_currentfinfo.FullName, Nothing)

                                _importTable.Rows.Add(_newRow)

                            End If

                        End If

                        _counterPercent += 1
                    Next

                End If
            Else
                Throw New Exception("El directorio no existe o tiene una sintaxis inválida.")
            End If
        Catch ex As Exception

            Dim _msg = String.Format("Se produjo un error al intentar Cargar los Archivos de Factura CFD Origen." & vbNewLine & "{0}", ex.Message)

            Console.WriteLine(_msg)

            ' Only the message is carried into the new exception, so callers see the prefixed text
            ' but not the original exception type or stack trace.
            Throw New Exception(_msg)

        Finally

            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If

        End Try

        Return _loaded

    End Function

#End Region

End Class
