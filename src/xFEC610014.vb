' Windows form that gathers electronic invoice XML files into a validation grid, checks them
' either in-process or through a web service, imports them into the database, sends result
' acknowledgements and closes the import session. InitData assigns mDTValidationTable to the very
' table held by SessionCFDImportBAL, so the ribbon handlers, Validate, ImportCFDFromValidatedGrid
' and UpdateDatasource all read and write one shared DataTable that the grid displays. Every
' ribbon button handler is guarded by bEnableEvents, which it clears on entry and restores in
' Finally; a handler that calls PerformClick on another button sets the flag back to True around
' that call so the inner handler is not skipped. The expected order is load files, Validate,
' import, send results, then finish the session. When AutoProcess is set, the Load handler can run
' the whole Guardar sequence unattended, and many message boxes are then suppressed or replaced by
' logging.
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Utilles
Imports System.IO
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation.sbdsn.Utils
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.MINETRA.CoreFoundation.sbdsn.Constantes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.CoreFoundation.Utilles

Public Class xFEC610014
    Implements IShowOrHideSplashScreenManager

    ''' <summary>
    ''' Copied into the session object by InitData, and read by Validate to decide whether accepted
    ''' XML and PDF files are copied into an OK subfolder per issuer RFC.
    ''' </summary>
    Public ActivarFTP As Boolean = False

    ''' <summary>
    ''' Helper instance created in Load; used to send supplier acknowledgements and to delete
    ''' checked rows from the grid when the grid is cleared.
    ''' </summary>
    Private _ValidateSaveCLS_ImportCFD As CLS_ImportCFD

    ''' <summary>
    ''' Same DataTable instance as SessionCFDImportBAL.ImportCFDXMLTable, reassigned on every
    ''' InitData call; rows added here show up in the session object too, because both refer to one
    ''' table.
    ''' </summary>
    Private mDTValidationTable As DataTable

    ''' <summary>
    ''' Set True once the session has been finished, so FormClosing does not finish it a second
    ''' time; ValidatesFilesGridView resets it to False when the grid becomes empty, so a new batch
    ''' again triggers the closing check.
    ''' </summary>
    Private _FinishSession As Boolean

    Private _Importing As Boolean = False

    ''' <summary>
    ''' One-based counter of the file being imported, shown in the wait form caption;
    ''' ImportCFDFromValidatedGrid resets it to 1 and raises it only after a row passes the import
    ''' condition.
    ''' </summary>
    Private _ProcessedFile As Integer = 1

    ''' <summary>
    ''' Denominator for the progress caption: all rows when IsWithError is True, otherwise only rows
    ''' whose Estatus is '1'.
    ''' </summary>
    Private _TotalFiles As Integer = 0

    ''' <summary>
    ''' When True, ImportCFDFromValidatedGrid imports rows even if IsValidForImport rejects them and
    ''' counts every row in the progress total; the handlers that set it reset it to False
    ''' afterwards.
    ''' </summary>
    Private IsWithError As Boolean = False

    ''' <summary>
    ''' Unattended mode: Load may start the import on its own, and most dialogs are skipped, with
    ''' errors written to a log file or the event log instead.
    ''' </summary>
    Private _AutoProcess As Boolean = False

    ''' <summary>
    ''' Modo de funcionamiento de la pantalla. Determina si se importan facturas o notas de credito en el flujo de importación.
    ''' </summary>
    Public Property CFDDirection() As CLS_ComprobanteInfo.eCFDDirection

    ''' <summary>
    ''' Not read anywhere in this class; the status used to build the session comes from the
    ''' ComboBoxEdit1 index instead.
    ''' </summary>
    Public Property CFDImportStatus() As eImportStatusCFD

    ''' <summary>
    ''' Plain wrapper over _AutoProcess; it has to be set before the form loads to have any effect
    ''' on the automatic start in the Load handler.
    ''' </summary>
    Public Property AutoProcess() As Boolean
        Get
            Return _AutoProcess
        End Get
        Set(value As Boolean)
            _AutoProcess = value
        End Set
    End Property

    ''' <summary>
    ''' Optional input directory; when non-empty it replaces gGeneralConfig.ImportInputDirectory as
    ''' the folder InitData loads pending files from.
    ''' </summary>
    Public Property Path() As String = String.Empty


#Region " Funciones para el inicio, carga, y carga de listas "

    ''' <summary>
    ''' Check-mark selection helper attached to the validation grid view in Load;
    ''' BarButton_LimpiarGrid passes it to DeleteInvalidSelection and clears it after every run.
    ''' </summary>
    Private _SelectionTools As Common.GridCheckMarksSelection

    ''' <summary>
    ''' Constructor de la pantalla
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Sub New()
        MyBase.New()
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

    End Sub 'New


    ''' <summary>
    ''' Inicializa la pantalla, carga la configuración y los estatus de carga
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub xFEC610014_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' bStart is cleared on the first pass, so any later Load event leaves immediately while
        ' the flag stays False.
        If Not bStart Then
            Exit Sub
        Else
            bStart = False
        End If

        ' Same reentrancy guard the button handlers use; clearing it here keeps handlers fired
        ' during initialization, such as PerformClick or combo changes, from running their bodies.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Me.FormNameBarStaticItem.Caption = Me.Name

        Try

            _ValidateSaveCLS_ImportCFD = New CLS_ImportCFD()

            'Carga la configuracion del almacén para la interfaz Facturak
            gInterfaseBetaConfig = (New Interfaces.CLS_InterfaseBetaConfigBAL()).LoadConfiguration

            ' The combo is filled with the enum names in declaration order, and InitData later
            ' casts the selected index back to eImportStatusCFD, so the position of each name has
            ' to match the enum's underlying value.
            For Each Estatus As String In [Enum].GetNames(GetType(eImportStatusCFD))
                ComboBoxEdit1.Properties.Items.Add(Estatus)
            Next

            ComboBoxEdit1.SelectedIndex = 0
            ' InitData builds the session object and binds the grid; its own Finally sets
            ' bEnableEvents back to True, so the PerformClick below is not blocked by the guard
            ' set above.
            InitData(ComboBoxEdit1.SelectedIndex)

            'Inicializa 
            _SelectionTools = New Common.GridCheckMarksSelection(Me.PivotGridControl1.ValidateFilesGridView)

            ' Automatic start needs both AutoProcess and a loaded interface configuration with
            ' AutoStart set; when the configuration is missing the form warns and closes, while a
            ' present configuration with AutoStart off just leaves the form open for manual use.
            If _AutoProcess Then
                If gInterfaseBetaConfig IsNot Nothing Then

                    If gInterfaseBetaConfig.AutoStart Then
                        ' Runs the full save sequence (validate, import, send results, finish
                        ' session) as though the user had pressed the button.
                        Me.BarButton_Guardar.PerformClick()
                    End If
                Else
                    MessageBox.Show("La pantalla está configurada para carga manual.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar cargar la pantalla.({0})", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try

    End Sub 'xFEC610014_Load

#End Region

#Region " Funciones para la ventana "

    ''' <summary>
    ''' Antes de cerrar la ventana se finaliza la sesión de importación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Si hay cambios sin guardar y el usuario no confirma, no se permite el cierre de la ventana.
    ''' </remarks>
    Private Sub xFEC610014_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only an unfinished session with rows in the grid needs finishing on close; otherwise the
        ' form closes without further action.
        If Not Me._FinishSession AndAlso Me.PivotGridControl1.ValidateFilesGridView.RowCount > 0 Then

            'Obtiene los cambios que se han realizado desde el último aceptamiento de cambios con el AcceptChanges
            Dim _dtChanges As DataTable = CType(Me.PivotGridControl1.ValidatedFilesGridControl.DataSource, DataTable).GetChanges

            ' With no pending changes the session is finished directly; with pending changes a
            ' user is asked first, and answering No keeps the window open.
            If _dtChanges IsNot Nothing AndAlso _dtChanges.Rows.Count > 0 Then

                'Si se trata de una rutina programada no debe preguntar si la información debe guardarse.
                If Not _AutoProcess Then
                    If MessageBox.Show(String.Format(MensajeBarra_LimpiarArchivosYCerrar, Me.BarButton_FinalizaSession.Caption), "Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        'Cancela el proceso de cierre de la ventana
                        e.Cancel = True
                    Else
                        Me.BarButton_FinalizaSession.PerformClick()
                    End If

                Else
                    Me.BarButton_FinalizaSession.PerformClick()
                End If
            Else

                Me.BarButton_FinalizaSession.PerformClick()

            End If
        End If

    End Sub 'xFEC610014_FormClosing

#End Region

#Region " Funciones del ribbon "

    ''' <summary>
    ''' Carga los archivos seleccionados en la grilla de registros a procesar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_Importar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_Importar.ItemClick

        ' Reentrancy guard: if another handler is running, this click is ignored; the flag is
        ' restored in Finally whatever happens.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            'Indica el mensaje del proceso
            Me.SetProgramMessage("Seleccionando archivos...")

            Dim _XMLFileNamePath() As String

            'Ejecuta el método para abrir el dialogo para seleccionar archivos y devuelve un arreglo
            _XMLFileNamePath = Common.Classes.CLS_FileAccess.PerformOpenFileDialog("Selecciona archivo XML de factura", "Archivos XML|*.xml|Todos los archivos|*.*", "", True)

            Dim _ArchivoCfdSeleccionado As String

            'Agrega los archivos del arreglo al grid.
            For Each _ArchivoCfdSeleccionado In _XMLFileNamePath

                Dim _ArchivoNuevo As String
                ' Very long paths are shortened by renaming the file on disk: the first 150
                ' characters are kept and the last 4 (normally ".xml") appended. For example, a
                ' 260-character path becomes a 154-character one. If a file already exists under
                ' the shortened name, the original long path is kept unchanged.
                If _ArchivoCfdSeleccionado.Length > 250 Then
                    _ArchivoNuevo = _ArchivoCfdSeleccionado.Substring(0, 150) & _ArchivoCfdSeleccionado.Substring(_ArchivoCfdSeleccionado.Length - 4, 4)
                    If Not New System.IO.FileInfo(_ArchivoNuevo).Exists Then
                        System.IO.File.Move(_ArchivoCfdSeleccionado, _ArchivoNuevo)
                        _ArchivoCfdSeleccionado = _ArchivoNuevo
                    End If

                End If

                ' Files whose names contain "_AM_" are renamed on disk without that marker, and
                ' the path used for the grid is updated the same way so the row points at the
                ' renamed file.
                If _ArchivoCfdSeleccionado.Contains("_AM_") Then
                    Dim NombreArchivo As String = My.Computer.FileSystem.GetName(_ArchivoCfdSeleccionado)
                    My.Computer.FileSystem.RenameFile(_ArchivoCfdSeleccionado, NombreArchivo.Replace("_AM_", String.Empty))
                    _ArchivoCfdSeleccionado = _ArchivoCfdSeleccionado.Replace("_AM_", String.Empty)
                End If

                If Not String.IsNullOrEmpty(_ArchivoCfdSeleccionado) Then
                    Dim fInfo As FileInfo = New FileInfo(_ArchivoCfdSeleccionado)
                    If fInfo.Exists Then
                        ' Unlike LoadFilesFromDirectory, this path does not check whether the same
                        ' full file name is already in the grid, so picking a file twice adds two
                        ' rows.
                        Dim nRowView As DataRow = Me.mDTValidationTable.NewRow()
                        nRowView(Helper_Constants.c_Field_ArchivoFullName) = _ArchivoCfdSeleccionado
                        ' NombreArchivo is optional in the table schema, so it is written only
                        ' when that column exists.
                        If Me.mDTValidationTable.Columns.Contains(Helper_Constants.c_Field_NombreArchivo) Then
                            nRowView(Helper_Constants.c_Field_NombreArchivo) = fInfo.Name
                        End If

                        ' The XML text is stored in the row so later steps can rewrite the file
                        ' from it, when loading fails, or send it to the validation web service.
                        nRowView(Helper_Constants.c_Field_Contenido) = Interfaces.CLS_ImportCFDBAL.ReadTextFile(_ArchivoCfdSeleccionado, Nothing)
                        mDTValidationTable.Rows.Add(nRowView)
                    End If
                End If

            Next

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar cargar el archivo.({0})", ex.Message))

        Finally
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try
    End Sub 'BarButton_Importar_ItemClick

    ''' <summary>
    ''' Carga los archivos contenidos en un directorio dado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_Inicio_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_Inicio.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            'Seleccionamos el directorio del cfd a importar 
            Dim _FolderPath As String = CLS_Directory.SelectPath()

            'Indica el mensaje del proceso
            Me.SetProgramMessage("Validando archivos...")

            'Carga los archivos cfd a importar del directorio a le grilla
            If Not String.IsNullOrEmpty(_FolderPath) Then

                ' Goes through the form's LoadFilesFromDirectory, which skips files already in the
                ' grid and throws a wrapped exception that the Catch below shows to the user.
                LoadFilesFromDirectory(_FolderPath)

            End If


        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar seleccionar los archivos.({0})", ex.Message))

        Finally
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try

    End Sub 'BarButton_Inicio_ItemClick


    ''' <summary>
    ''' Valida, importa los comprobantes de la sesión y envía los resultados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_Guardar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_Guardar.ItemClick

        ' Same reentrancy guard; the nested FinalizaSession click further down depends on flipping
        ' this flag temporarily.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The whole sequence runs only when the session table has rows; with an empty table
            ' nothing is imported, but the CloseWhenFinish check below still applies.
            If SessionCFDImportBAL IsNot Nothing AndAlso SessionCFDImportBAL.ImportCFDXMLTable IsNot Nothing AndAlso SessionCFDImportBAL.ImportCFDXMLTable.Rows.Count > 0 Then

                Me.SetProgramMessage("Guardando archivo(s) seleccionado(s)...")

                ' Calls the Shadows Validate defined in this form, not Form.Validate, so SAT
                ' validation results are merged into the grid before the database import.
                Me.Validate()

                Me.SetProgramMessage("Salvando archivos cargados en la base de datos...")
                ' Unlike the other import buttons, this path imports through the session object in
                ' one call instead of walking the grid row by row.
                SessionCFDImportBAL.ImportCFDs()

                Me.SetProgramMessage("Enviando resultados a proveedores...")
                'Envia la información a los proveedores
                GetResultsToSuppliers(False)

                Me.SetProgramMessage("Enviando resultados a administrador...")
                GetResultsToAdmin(False)

                ' The guard is set to True just for the PerformClick so the FinalizaSession
                ' handler does not exit immediately, then cleared again until this handler's
                ' Finally restores it.
                Me.bEnableEvents = True
                'Finaliza la sesión de importación
                Me.BarButton_FinalizaSession.PerformClick()
                Me.bEnableEvents = False

            End If

            ' Lets an unattended run close the form after processing, whether or not any files
            ' were present.
            If gInterfaseBetaConfig IsNot Nothing AndAlso gInterfaseBetaConfig.CloseWhenFinish Then
                Me.Close()
            End If

        Catch ex As Exception
            ' In unattended mode no dialog is shown; the error text goes to the log file through
            ' LogException.
            If Me._AutoProcess Then
                LogException(String.Format("Ocurrio un error al intentar procesar archivos.({0})", ex.Message))
            Else
                MessageBox.Show(String.Format("Ocurrio un error al intentar procesar archivos.({0})", ex.Message))
            End If
        Finally

            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default

        End Try

    End Sub 'BarButton_Guardar_ItemClick

    ''' <summary>
    ''' Valida los archivos de la grilla e importa los que son válidos.
    ''' </summary>
    ''' <param name="sender">Objecto</param>
    ''' <param name="e">Eventos del Componente</param>
    ''' <remarks></remarks>
    Private Sub BarButton_Row_Val_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_Row_Val.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            If Me.mDTValidationTable IsNot Nothing AndAlso Me.mDTValidationTable.Rows.Count > 0 Then

                ' Centres the progress control before showing it, so it appears in the middle of
                ' the current window size.
                RelocateProgressControl()
                Me.ProgressControl_Carga.Visible = True

                Me.SetProgramMessage("Guardando archivo(s) seleccionado(s)...")

                Me.Validate()

                Me.SetProgramMessage("Salvando archivos cargados en la base de datos...")
                'Almacena los archivos validos que previamente estan validados en el grid.
                ImportCFDFromValidatedGrid()
            Else
                If Not Me._AutoProcess Then
                    MessageBox.Show("No existe ningun archivo para verificar.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar procesar archivos.({0}){1}{2}", ex.Message, Environment.NewLine, ex.StackTrace))
        Finally
            Me.ProgressControl_Carga.Visible = False
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default

        End Try

    End Sub 'BarButton_Row_Val_ItemClick

    ''' <summary>
    ''' Valida e importa todos los archivos de la grilla, incluso los que tienen error, y finaliza la sesión.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_ProcesaManualmente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_ProcesaManualmente.ItemClick


        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            If Me.mDTValidationTable IsNot Nothing AndAlso Me.mDTValidationTable.Rows.Count > 0 Then

                RelocateProgressControl()
                Me.ProgressControl_Carga.Visible = True

                ' Set before importing so rows rejected by IsValidForImport are imported anyway
                ' and every grid row counts toward the progress total.
                Me.IsWithError = True

                Me.SetProgramMessage("Guardando archivo(s) seleccionado(s)...")

                Me.Validate()

                Me.SetProgramMessage("Salvando archivos cargados en la base de datos...")
                ImportCFDFromValidatedGrid()

                'Finaliza la sesión de importación
                Me.bEnableEvents = True
                ' The guard is reopened only for this nested click so the FinalizaSession handler
                ' can run, then closed again until Finally.
                Me.BarButton_FinalizaSession.PerformClick()
                Me.bEnableEvents = False
                Me.IsWithError = False
            Else
                If Not Me._AutoProcess Then
                    MessageBox.Show("No existe ningun archivo para verificar.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar procesar archivos.({0}){1}{2}", ex.Message, Environment.NewLine, ex.StackTrace))
        Finally
            Me.ProgressControl_Carga.Visible = False
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Importa los archivos de la grilla sin validarlos previamente.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_ProcesarSinValidacion_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_ProcesarSinValidacion.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            If Me.mDTValidationTable IsNot Nothing AndAlso Me.mDTValidationTable.Rows.Count > 0 Then

                RelocateProgressControl()
                Me.ProgressControl_Carga.Visible = True

                ' No Validate call on this path: rows are imported with whatever status they
                ' already carry, and IsWithError stays False, so IsValidForImport still filters
                ' them.
                Me.SetProgramMessage("")
                ImportCFDFromValidatedGrid()

                ' Refreshes the grid so the statuses written during import by
                ' SetVerificationStatus and UpdateDatasource become visible.
                Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

                If Not Me._AutoProcess Then
                    MessageBox.Show("", "Sesión realizada con éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf Not Me._AutoProcess Then
                MessageBox.Show("")
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("{0}", ex.Message))
        Finally
            ' Closes a wait form left open if ImportCFDFromValidatedGrid threw before its own
            ' close; the visibility check avoids closing one that is not shown.
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Importa todos los archivos de la grilla, incluso los que tienen error.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_ProcesaConErrores_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_ProcesaConErrores.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            If Me.mDTValidationTable IsNot Nothing AndAlso Me.mDTValidationTable.Rows.Count > 0 Then

                ' Select with an empty filter returns every row of the underlying table, so this
                ' test only checks that the table behind the grid view has rows.
                If CType(Me.PivotGridControl1.ValidateFilesGridView.DataSource, DataView).Table.Select("").Length > 0 Then

                    RelocateProgressControl()
                    Me.ProgressControl_Carga.Visible = True

                    Me.SetProgramMessage("")
                    ' Forces import of every row, including those that failed validation; Finally
                    ' resets the flag whether the import succeeds or throws.
                    Me.IsWithError = True
                    ImportCFDFromValidatedGrid()

                    Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

                    If Not Me._AutoProcess Then
                        MessageBox.Show("", "Sesión realizada con éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("")
                End If
            ElseIf Not Me._AutoProcess Then
                MessageBox.Show("")
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("{0}", ex.Message))
        Finally
            Me.IsWithError = False
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Muestra una vista previa del contenido del grid de validación 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BarButton_ShowLogValidacion_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_ShowLogValidacion.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Opens the grid control's print preview; any failure is reported with the same text
            ' as an empty grid.
            Me.PivotGridControl1.ValidatedFilesGridControl.ShowPrintPreview()

        Catch ex As Exception
            MessageBox.Show(String.Format("No existe ningun archivo para verificar.({0})", ex.Message))
        Finally

            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Selecciona el directorio de los archivos XML
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub ButtonEdit_XMLFileNamePath_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit_XMLFileNamePath.ButtonClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            ' Only changes the text box; the new folder is used the next time InitData builds a
            ' session from this text.
            Me.ButtonEdit_XMLFileNamePath.Text = CLS_Directory.SelectPath()

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar seleccionar el directorio.({0})", ex.Message))
        Finally

            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try
    End Sub 'ButtonEdit_XMLFileNamePath_ButtonClick

    ''' <summary>
    ''' Carga el contenido a la grilla y habilita la limpieza únicamente cuando hay un estatus elegido
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub SimpleButton_Carga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton_Carga.Click

        ' Rebuilds the session for the chosen status, which replaces the grid's table and drops
        ' any rows loaded by hand.
        InitData(ComboBoxEdit1.SelectedIndex)

        ' Index 0 is the first status name added in Load; clearing is offered only for other
        ' statuses, and LimpiarGrid itself acts only when the OK status is selected.
        If ComboBoxEdit1.SelectedIndex = 0 Then
            BarButton_LimpiarGrid.Enabled = False
        Else
            BarButton_LimpiarGrid.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Se centra el control cuando se redimensiona la ventana
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub xFEC610014_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd

        'Evento para centrar el control cuando se redimensiona la ventana
        RelocateProgressControl()

    End Sub

#End Region

#Region " Funciones configuración de carga y descarga de archivos XML "

    ''' <summary>
    ''' Controla la accesibilidad de los botones de la ventana
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub ValidatesFilesGridView(sender As Object, e As System.EventArgs) Handles PivotGridControl1.DataSourceChanged
        ' Re-evaluates button availability each time the pivot control's data source is replaced,
        ' which happens on every InitData.
        ValidatesFilesGridView()
    End Sub

    ''' <summary>
    ''' Session object rebuilt by InitData for the current direction, directory and status; it owns
    ''' the shared table, the progress table and every load, validation, import and send call.
    ''' </summary>
    Private SessionCFDImportBAL As Interfaces.CLS_ImportCFDBAL

    ''' <summary>
    ''' Enviar a los proveedores el resultado del proceso de importación de comprobantes
    ''' </summary>
    ''' <param name="ShowMessages"></param>
    ''' <remarks>
    ''' En este metodo se envia acuse de recibo a los correos electronicos de los proveedores.
    ''' </remarks>
    Private Sub GetResultsToSuppliers(ByVal showMessages As Boolean)
        Try

            SetProgramMessage("Verificando archivos...")
            ' Select with no filter returns every current row of the session table as an array.
            Dim _ImportCFDXMLTable() As DataRow = SessionCFDImportBAL.ImportCFDXMLTable.Select()

            ' Ends up True when there are rows, or when a user with no rows still chooses to
            ' synchronize; in unattended mode an empty table leaves it False and nothing is sent.
            Dim _NoMsjCICLO As Boolean = False

            If _ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0 Then
                _NoMsjCICLO = True
            Else
                If Not Me._AutoProcess Then
                    If MessageBox.Show("No existen archivos cargados.¿Desea sincronizar?", "Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        _NoMsjCICLO = True
                    End If
                End If
            End If

            If (_ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0) OrElse _NoMsjCICLO Then
                'Envia el resultado de las facturas que se encuentran con error o fueron procesadas correctamente

                Dim _NumberOfSentAcknowledgments As Integer = _ValidateSaveCLS_ImportCFD.SendResultsToSuppliers(SessionCFDImportBAL.ImportCFDXMLTable)

                Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

                ' Callers pass True only from the acknowledgement button; the save sequence passes
                ' False so unattended runs and batch saves stay silent.
                If showMessages Then
                    If _NumberOfSentAcknowledgments > 0 Then
                        If Not Me._AutoProcess Then
                            MessageBox.Show(String.Format("Se han enviado {0} acuses de recibo a los proveedores", _NumberOfSentAcknowledgments), "Accuse enviados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not Me._AutoProcess Then
                            MessageBox.Show("No existen archivos pendientes de enviar por para el envío de resultados a proveedores")
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            ' Errors are only shown in manual mode; in unattended mode they are dropped here,
            ' unlike GetResultsToAdmin, which writes them to the event log.
            If Not Me._AutoProcess Then
                MessageBox.Show(String.Format("Ocurrió un error al intentar enviar el acuse a los proveedores. {0}", ex.Message))
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Enviar al administrador el resultado del proceso de importación de comprobantes
    ''' </summary>
    ''' <param name="ShowMessages"></param>
    ''' <remarks>
    ''' En este metodo se crea el acuse para enviarlo al correo del administrador,
    ''' </remarks>
    Private Sub GetResultsToAdmin(ByVal showMessages As Boolean)

        Try

            SetProgramMessage("Verificando objeto de archivos...")

            ' Same presence check and optional synchronize prompt as GetResultsToSuppliers, so an
            ' empty table in manual mode asks the question a second time during a save.
            Dim _ImportCFDXMLTable() As DataRow = SessionCFDImportBAL.ImportCFDXMLTable.Select()

            Dim _NoMsjCICLO As Boolean = False

            If _ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0 Then
                _NoMsjCICLO = True
            Else
                If Not Me._AutoProcess Then
                    If MessageBox.Show("No existen archivos cargados.¿Desea sincronizar?", "Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        _NoMsjCICLO = True
                    End If
                End If

            End If

            If (_ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0) OrElse _NoMsjCICLO Then
                'Envia el resultado de las facturas que se encuentran con error o fueron procesadas correctamente

                Dim _NumberOfSentAcknowledgments As Integer = SessionCFDImportBAL.SendResultsToAdmin(gInterfaseBetaConfig.EmailForResults, False)

                Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

                If showMessages Then
                    'Emite el mensaje de resultado de la operación si se indica.
                    If _NumberOfSentAcknowledgments > 0 Then
                        If Not Me._AutoProcess Then
                            MessageBox.Show(String.Format("Se han enviado {0} acuses de recibo a los proveedores", _NumberOfSentAcknowledgments), "Accuse enviados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not Me._AutoProcess Then
                            MessageBox.Show("No existen archivos pendientes de enviar por para el envío de resultados a proveedores")
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            If Not Me._AutoProcess Then
                MessageBox.Show(String.Format("Ocurrió un error al intentar enviar el acuse a los proveedores. {0}", ex.Message))
            Else
                ' Unattended errors go to the Windows event log with Information severity, so they
                ' do not interrupt the batch.
                PROCNASA.BusinessLayer.CLS_EventLog.WriteToEventLog(String.Format("Ocurrió un error al intentar enviar el acuse a los proveedores. {0}", ex.Message), "MiEstuderVBFacturak", EventLogEntryType.Information, "0")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds supplier data and pushes pending changes through the session before sending, so
    ''' acknowledgements use current supplier information.
    ''' </summary>
    Private Sub BarButton_AlmEnviarAcuses_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_AlmEnviarAcuses.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor
        Try
            SessionCFDImportBAL.LoadSupplierInfo()

            SessionCFDImportBAL.Update()
            'Envia la información a los proveedores
            GetResultsToSuppliers(True)
            GetResultsToAdmin(False)


        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al intentar enviar el acuse a los proveedores. {0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Also run by PerformClick from FormClosing, Guardar and ProcesaManualmente; those callers set
    ''' bEnableEvents to True first, or this guard would skip the work.
    ''' </summary>
    Private Sub BarButton_FinalizaSession_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_FinalizaSession.ItemClick

        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Dim oBitacora As CLS_Bitacora = New CLS_Bitacora()

        Try
            Me.SetProgramMessage("Salvando cambios del proceso...")

            ' Start and end entries are written to the log around the save, so a start entry with
            ' no matching end entry shows that SaveAndFinishSesion failed.
            oBitacora.PushBitacora(99, CoreFoundation.Estuder.EntityObjects.CLS_BitacoraInfo.eType.INFORMACION, "ImportCfdNew(xFEC610014).Inicio el proceso de finalizacion")

            SessionCFDImportBAL.SaveAndFinishSesion()

            oBitacora.PushBitacora(99, CoreFoundation.Estuder.EntityObjects.CLS_BitacoraInfo.eType.INFORMACION, "ImportCfdNew(xFEC610014).Termino el proceso de finalizacion")

            ' Marks the session as finished so FormClosing does not call this handler again; it is
            ' set only after SaveAndFinishSesion returns, so a failed save leaves the close prompt
            ' active.
            Me._FinishSession = True

            If Not Me._AutoProcess Then
                MessageBox.Show("La sesión de importación de archivos ha finalizado correctamente", "Sesión realizada con éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            'Actualizamos el estado de la agrilla
            Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

            'Refrescamos los eventos de la aplicación
            System.Windows.Forms.Application.DoEvents()


        Catch ex As Exception
            If Me._AutoProcess Then
                LogException(String.Format("Ocurrio un error al intentar procesar archivos.({0})", ex.Message))
            Else
                MessageBox.Show(String.Format("Ocurrio un error al intentar finalizar sesión.({0}){1}{2}", ex.Message, Environment.NewLine, ex.StackTrace))
            End If

        Finally
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default

        End Try

    End Sub 'BarButton_FinalizaSession_ItemClick

    Private Sub BarButton_LimpiarGrid_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton_LimpiarGrid.ItemClick

        ' Same reentrancy guard as the other ribbon handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        'Se genera la posicion de la espera inicial.        
        Me.Cursor = Cursors.WaitCursor

        Try

            Me.SetProgramMessage("Limpiando muestra de la pantalla...")

            If Me.mDTValidationTable IsNot Nothing AndAlso Me.mDTValidationTable.Rows.Count > 0 Then

                Dim _DeletedCount As Integer = 0

                ' Compares the combo's text with the OK enum name; with any other status selected
                ' nothing is deleted and no message is shown, although the grid is still
                ' refreshed.
                If ComboBoxEdit1.EditValue = eImportStatusCFD.OK.ToString Then
                    ' Deletes the checked rows through the selection helper and returns how many
                    ' were removed; zero means nothing was checked.
                    _DeletedCount = _ValidateSaveCLS_ImportCFD.DeleteInvalidSelection(Me._SelectionTools, Me.PivotGridControl1)

                    If _DeletedCount > 0 Then
                        If Not Me._AutoProcess Then
                            MessageBox.Show("El grid de los archivos exitosos ha sido limpiado exitosamente.", "Muestra limpia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        If Not Me._AutoProcess Then
                            MessageBox.Show("Seleccione al menos un archivo exitoso para realizar la acción.", "Muestra limpia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If

            Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

            'Refrescamos los eventos de la aplicación
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al intentar limpiar el grid.({0})", ex.Message))
        Finally

            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            'Restablecemos el mouse
            Me.Cursor = Cursors.Default

            ' The check marks are cleared even when deletion fails, so stale selections never
            ' carry over to the next clean.
            _SelectionTools.ClearSelection()

        End Try
    End Sub 'BarButton_LimpiarGrid_ItemClick

    ''' <summary>
    ''' Same guard pattern, but the cursor is not switched to busy; Finally still resets it to the
    ''' default.
    ''' </summary>
    Private Sub BarButtonItemPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick

        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            Me.PivotGridControl1.PrintRowValidation()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally

            Me.SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True

        End Try

    End Sub


#Region "Implementación de Sobre Cargas de las Funciones de INIT y de vaolidación de botones "

    ''' <summary>
    ''' Habilita los botones de la ventana de acuerdo al contenido de la grilla y de la sesión.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub ValidatesFilesGridView()


        ' Most actions are enabled only while the grid view shows at least one data row; the two
        ' lines after the session check below then override two of them with stricter rules.
        Me.BarButton_Row_Val.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0
        Me.BarButton_ProcesarSinValidacion.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0
        Me.BarButton_AlmEnviarAcuses.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0
        Me.BarButton_ShowLogValidacion.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0
        Me.BarButton_FinalizaSession.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0
        Me.BarButton_ProcesaManualmente.Enabled = Me.PivotGridControl1.ValidateFilesGridView.DataRowCount > 0

        If SessionCFDImportBAL IsNot Nothing AndAlso Me.SessionCFDImportBAL.ImportCFDXMLTable IsNot Nothing Then

            ' Rows still waiting for an acknowledgement decide whether the unvalidated import
            ' button stays enabled, replacing the row-count rule set above.
            Dim _SendAcknowledmentVlist() As DataRow = SessionCFDImportBAL.ImportCFDXMLTable.Select(Helper_Constants.c_Field_PendienteAcuse & " = 1", String.Empty, DataViewRowState.CurrentRows)

            Me.BarButton_ProcesarSinValidacion.Enabled = _SendAcknowledmentVlist IsNot Nothing AndAlso _SendAcknowledmentVlist.Length > 0

            Dim _CFDReadyToSend() As DataRow = SessionCFDImportBAL.ImportCFDXMLTable.Select(Helper_Constants.c_Field_PendienteCC & " = 1", String.Empty, DataViewRowState.CurrentRows)

            ' Sending acknowledgements needs supplier direction and at least one row with
            ' PendienteCC set; for customer or payroll direction the button is always disabled
            ' while a session exists.
            Me.BarButton_AlmEnviarAcuses.Enabled = CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Proveedor AndAlso _CFDReadyToSend IsNot Nothing AndAlso _CFDReadyToSend.Length > 0
        End If

        ' An empty grid means no session work is pending, so the flag is cleared and the next
        ' batch is again finished when the form closes.
        If Me.PivotGridControl1.ValidateFilesGridView.RowCount = 0 Then
            Me._FinishSession = False
        End If

    End Sub


#End Region

#End Region

#Region " Funciones de Importación "

    ''' <summary>
    ''' Importa los archivos de la grilla de validación
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImportCFDFromValidatedGrid()

        Dim _row As DataRow
        Dim _SqlCon As String
        Dim _GMaestraInfo As CLS_gMaestraInfo
        Dim _FilePath As String = String.Empty
        Dim _UUID_CFDI As String
        Dim serieobj As CLS_SerieInfo
        Dim _Project As CLS_ProjectInfo
        Dim MensajeFV As String
        Dim LoOutput As Hashtable
        Dim _ListaTexto As String

        Try

            ' The loop drives the grid's focused row, so it starts from the first visible row and
            ' follows the view's current sort and filter, not the table order.
            Me.PivotGridControl1.ValidateFilesGridView.MoveFirst()

            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            Dim _SerieBAL As New BusinessLayer.CLS_SerieBAL
            Dim _NewOperationBAL As New CLS_OperacionBAL

            'Las importaciones de esta pantalla se realizan sin mensajes intermedios
            Dim _ProcesoAutomatico As Boolean = True

            ' The license service is asked for the configured project; any failure leaves _Project
            ' as Nothing, which just disables the secondary database work below through an empty
            ' connection string.
            Dim _LicenseProxy As CLS_LicenseServiceProxy
            _LicenseProxy = New CLS_LicenseServiceProxy
            _LicenseProxy.LicenseServiceActive()
            _Project = Nothing
            Try
                If gGeneralConfig.IdGuardataProject > 0 Then
                    _Project = _LicenseProxy.GetProject(gGeneralConfig.IdGuardataProject)
                End If
            Catch ex As Exception
                _Project = Nothing
            End Try

            Dim _Interface2Guardata As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore()

            _SqlCon = String.Empty

            ' With on a Nothing reference is allowed because members are only read inside the
            ' IsNot Nothing branch.
            With _Project
                If _Project IsNot Nothing Then
                    _SqlCon = SqlHelper.BuildSQLConnectionString(.EbookServer,
                                               .EbookUser,
                                               .EbookPassword,
                                               .EbookDatabase)
                End If
            End With

            'El ciclo While no terminará hasta que haya avanzado a través de toda la lista de registros a importar.
            Dim _EOF As Boolean = False
            'Enumerador de archivos procesados.
            Me._ProcessedFile = 1

            Dim _Pivot As DataView = CType(Me.PivotGridControl1.ValidateFilesGridView.DataSource, DataView)

            'Indicador del total de registros a procesar.
            Me._TotalFiles = 0

            If Me.IsWithError Then
                Me._TotalFiles = _Pivot.Table.Rows.Count
            Else
                ' Without IsWithError only rows whose Estatus column equals '1' are counted,
                ' matching what IsValidForImport is expected to accept.
                Me._TotalFiles = _Pivot.Table.Select("Estatus = '1'").Length
            End If

            ' This wait form may be hidden and shown again during the loop by the session object,
            ' through ChangeShowOrHideSplashScreenManagerForImportProcess, since the form is
            ' passed in as the callback.
            Me.SplashScreenManager1.ShowWaitForm()

            Me.SessionCFDImportBAL.LoadSupplierInfo()

            While Not _EOF
                ' The focused row is read again on every pass because MoveNext in Finally moves
                ' the focus forward.
                _row = Me.PivotGridControl1.ValidateFilesGridView.GetFocusedDataRow

                Me.SplashScreenManager1.SetWaitFormCaption(String.Format("Subiendo archivos {0} de {1}", Me._ProcessedFile, Me._TotalFiles))
                Me.SplashScreenManager1.SetWaitFormDescription("Procesando archivo...")

                _FilePath = _row(Helper_Constants.c_Field_ArchivoFullName).ToString.Trim

                Dim _UUID As String = _row(Helper_Constants.c_Field_UUID).ToString.Trim

                Try

                    'Se realizan un máximo de 2 intentos con el mismo archivo
                    Dim _CFDiinstance As Object = Nothing

                    ' Up to two attempts: if the first load throws, the file is rewritten from the
                    ' XML text kept in the grid with special characters stripped, then loaded
                    ' again; if both fail, the instance stays Nothing and IsValidForImport
                    ' receives Nothing.
                    For n As Integer = 0 To 1

                        Try
                            _CFDiinstance = Me.SessionCFDImportBAL.LoadComprobante(_FilePath, _UUID)
                            Exit For
                        Catch ex As Exception

                            If _row IsNot Nothing AndAlso Not String.IsNullOrEmpty(_row(Helper_Constants.c_Field_Contenido).ToString) Then
                                PROCNASA.BusinessLayer.CLS_FileAccess.WriteTextFile(_FilePath, Me.SessionCFDImportBAL.EliminaCaracteresEspeciales(CStr(_row(Helper_Constants.c_Field_Contenido))))
                            End If
                        End Try

                    Next

                    Dim _IsValidForImport As Boolean = Me.SessionCFDImportBAL.IsValidForImport(_CFDiinstance, _row, 0, Me.IsWithError, _ProcesoAutomatico, Me)

                    ' Either the comprobante passes validation or IsWithError forces import; rows
                    ' that fail without the override are skipped, but their status is still
                    ' refreshed in Finally.
                    If _IsValidForImport OrElse Me.IsWithError Then

                        Try
                            'Si no existe el archivo se crea uno
                            If Not File.Exists(_FilePath) Then
                                ' When the file is gone from disk a file is created at that path
                                ' whose bytes are the UTF-8 encoding of the path text itself, so
                                ' ImportCFD finds a file to open.
                                PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile(_FilePath, New System.Text.UTF8Encoding().GetBytes(_FilePath))
                            End If

                            ' ArchivoImportadoMsg is passed through as the message argument; a
                            ' False result skips accounting, status and secondary database steps,
                            ' but the later validation steps below still run for this row.
                            If Me.SessionCFDImportBAL.ImportCFD(_FilePath, _UUID, _row, ArchivoImportadoMsg, _ProcesoAutomatico, Me) Then

                                'Se obtiene la serie
                                serieobj = _SerieBAL.GetSeriesBySerie(_row(Helper_Constants.c_Field_Serie).ToString.Trim)

                                Try
                                    ' Automatic journal entries are created only for customer
                                    ' direction and only when the configuration enables it;
                                    ' supplier and payroll imports skip this block.
                                    If gGeneralConfig.CxCContabilizaAutomatica AndAlso CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Cliente Then

                                        MensajeFV = String.Empty

                                        Dim oContabiliza As New BusinessLayer.Procesos.CLS_ContabilizaBAL
                                        _NewOperationBAL.GetOperacionByFolioNumber(serieobj, _row(Helper_Constants.c_Field_Folio).ToString.Trim)
                                        Dim IdLibroContable As Integer = serieobj.BookId
                                        Dim Factura As String = _row(Helper_Constants.c_Field_Folio).ToString.Trim
                                        'Se procede a generar la poliza del comprobante digital
                                        Dim oFactura As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document = oContabiliza.ObtenInfoFACTURA(serieobj.Serie, Factura)

                                        'Valida que el comprobante sea factura de venta
                                        If New CLS_TipoComprobanteBAL().GetTipoComprobante(CInt(serieobj.OperationType)).TipoCfd = TypeCFD.FacturaDeVenta Then
                                            ' Each created entry is announced in a dialog even in
                                            ' unattended mode, because this code does not check
                                            ' _AutoProcess.
                                            MensajeFV = oContabiliza.ContabilizaFactura("FV", oFactura)
                                            MessageBox.Show("Se generó la poliza:" & MensajeFV, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        End If

                                        'Valida que el comprobante sea nota de credito
                                        If New CLS_TipoComprobanteBAL().GetTipoComprobante(CInt(serieobj.OperationType)).TipoCfd = TypeCFD.NotaDeCredito Then
                                            MensajeFV = oContabiliza.ContabilizaNotaDeCredito("NC", oFactura)
                                            MessageBox.Show("Se generó la poliza:" & MensajeFV, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        End If

                                    End If
                                Catch ex As Exception
                                    ' Any accounting failure is replaced by a fixed message and
                                    ' rethrown; it travels through the Catch below to the per-row
                                    ' Catch, which records an error status even though the XML
                                    ' itself was already imported.
                                    Throw New Exception("La factura electronica ha sido importada de manera correcta, sin embargo no se ha podido generar la poliza de la factura.")
                                End Try

                                'Ha sido unicamente cargado.
                                Me.SessionCFDImportBAL.SetVerificationStatus(_row, eImportStatusCFD.Verificado, True, "El archivo  ha sido cargado de manera exitosa.")

                                ' Secondary database work needs a project ID and the automatic
                                ' sending switch; _SqlCon is empty when the license service gave
                                ' no project.
                                If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.IdGuardataProject > 0 AndAlso gGeneralConfig.IsAutomaticSending2Guardata Then
                                    _UUID_CFDI = CStr(_row(Helper_Constants.c_Field_TrackID))
                                    Dim _FechaEmision As Date = CDate(_row(Helper_Constants.c_Field_FechaEmision))
                                    ' Direction maps to the literal category passed to
                                    ' StartImportation; any other direction value sends nothing.
                                    Select Case CFDDirection
                                        Case CLS_ComprobanteInfo.eCFDDirection.Cliente
                                            _Interface2Guardata.StartImportation(_UUID_CFDI, _SqlCon, "Cliente")
                                        Case CLS_ComprobanteInfo.eCFDDirection.Proveedor
                                            _Interface2Guardata.StartImportation(_UUID_CFDI, _SqlCon, "Proveedor")
                                        Case CLS_ComprobanteInfo.eCFDDirection.NominaEmpleado
                                            _Interface2Guardata.StartImportation(_UUID_CFDI, _SqlCon, "Nomina")
                                    End Select

                                    ' A cancellation is detected when the upper-cased process
                                    ' error text contains the CANC status name, for example an
                                    ' error text ending in "CANC" for a cancelled invoice.
                                    If _row(Helper_Constants.c_Field_ErrorDeProceso).ToString.Trim.ToUpper.Contains(eImportStatusCFD.CANC.ToString()) Then
                                        Dim _Invoice As New CLS_Invoices
                                        _Invoice.CancelarFacturaImportada(_UUID_CFDI, _FechaEmision)
                                        ' The cancellation is pushed to the secondary database and
                                        ' the master record only when cancelling the imported
                                        ' invoice reported success.
                                        If _Invoice.GetSeCancelo() Then
                                            Dim _IoXMLBAL As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore()
                                            Dim _Interfaces2Guardata As New CLS_Interface2Guardata()

                                            Select Case CFDDirection
                                                Case CLS_ComprobanteInfo.eCFDDirection.Cliente
                                                    _Interfaces2Guardata.StartCancelacion(_UUID_CFDI,
                                                                                          _SqlCon,
                                                                                          Me.SplashScreenManager1,
                                                                                          "Cliente",
                                                                                          1)

                                                Case CLS_ComprobanteInfo.eCFDDirection.Proveedor
                                                    _Interfaces2Guardata.StartCancelacion(_UUID_CFDI,
                                                                                          _SqlCon,
                                                                                          Me.SplashScreenManager1,
                                                                                          "Proveedor",
                                                                                          1)

                                                Case CLS_ComprobanteInfo.eCFDDirection.NominaEmpleado
                                                    _Interfaces2Guardata.StartCancelacion(_UUID_CFDI,
                                                                                          _SqlCon,
                                                                                          Me.SplashScreenManager1,
                                                                                          "Nomina",
                                                                                          1)
                                            End Select

                                            Dim _GMaestraBAL As CLS_gMaestraBAL
                                            _GMaestraBAL = New CLS_gMaestraBAL
                                            _GMaestraInfo = New CLS_gMaestraInfo
                                            _GMaestraInfo = _GMaestraBAL.GetEntityObjectsByUUID(CStr(_row(Helper_Constants.c_Field_TrackID)), _SqlCon)
                                            ' The master record is updated only when a record with
                                            ' ID above zero exists for this TrackID; otherwise the
                                            ' cancellation stays only in the earlier calls.
                                            If _GMaestraInfo IsNot Nothing AndAlso _GMaestraInfo.ID > 0 Then
                                                _GMaestraInfo.Cancelado = True
                                                _GMaestraInfo.Informacion = "Factura cancelada en prueba."
                                                _GMaestraBAL.Save(_GMaestraInfo, Nothing, Nothing, _SqlCon)

                                                Business.CLS_BitacoraBAL.PushBitacora("Cancelado", String.Format("La factura {0}{1} ha sido cancelada", _GMaestraInfo.Serie, _GMaestraInfo.Folio), String.Empty, 0, "API", _GMaestraInfo.Origen, String.Empty)

                                            End If

                                        End If

                                    End If

                                End If

                            End If
                        Catch ex As Exception
                            ' Rethrows only the message, losing the original stack, so the per-row
                            ' Catch records the text in the row status.
                            Throw New Exception(ex.Message)
                        End Try

                        Try
                            ' Internal validation is skipped when ValInterna is Nothing, empty,
                            ' "N" or "4"; any other value is read as a one-based position in the
                            ' procedure list.
                            If gGeneralConfig.ValInterna IsNot Nothing AndAlso
                                gGeneralConfig.ValInterna <> "N" AndAlso
                                gGeneralConfig.ValInterna <> "4" AndAlso
                                gGeneralConfig.ValInterna <> String.Empty Then
                                'Se llama el SP de validación interna configurado
                                Dim _ListtoReturn As New List(Of CLS_ProceduresDbInfo)
                                _ListtoReturn = (New CLS_ProceduresDbBAL).GetEntityLists("PROCEDIMIENTO_INTERNO")
                                Dim LoParas As New Hashtable
                                LoOutput = New Hashtable
                                LoParas.Add("@uidEBuyapr", _row(Helper_Constants.c_Field_EbookApr))
                                LoOutput.Add("@Valor", 0)

                                ' The procedure name is "CFD_VAL" plus the name of the list entry
                                ' at ValInterna minus 1; for ValInterna "2" the second entry is
                                ' used. A non-numeric or out-of-range value throws and is ignored
                                ' by the empty Catch.
                                SqlHelper.ExecuteStoredProcedure("CFD_VAL" & _ListtoReturn(Convert.ToInt32(gGeneralConfig.ValInterna) - 1).Name, LoParas, LoOutput, LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString, 0)
                                ' A DBNull output value is treated as "N" before being stored
                                ' against the row's EbookApr key.
                                Me.SessionCFDImportBAL.ValInterna(CStr(If(IsDBNull(LoOutput("@Valor")), "N", LoOutput("@Valor"))), CLng(_row(Helper_Constants.c_Field_EbookApr)))
                            End If
                        Catch ex As Exception

                        End Try

                        ' This and the following post-import steps each have their own empty
                        ' Catch, so a failure in one neither stops the rest nor marks the row as
                        ' failed.
                        Try
                            Me.SessionCFDImportBAL.ValInternaNH(_row)

                        Catch ex As Exception

                        End Try

                        Try
                            Dim lista As Object = Me.SessionCFDImportBAL.ListasRFC(CStr(_row(Helper_Constants.c_Field_RFCEmisor)))
                            If lista IsNot Nothing AndAlso lista.Count > 0 Then
                                _ListaTexto = String.Empty
                                ' Joins the returned integers with hyphens, for example 3, 7 and
                                ' 12 give "3-7-12", which is then stored for the row's EbookApr
                                ' key.
                                For Each item As Integer In lista
                                    _ListaTexto += IIf(_ListaTexto.Length = 0, String.Empty, "-") + item.ToString()
                                Next
                                Try
                                    Me.SessionCFDImportBAL.UpdInLista(_ListaTexto, CLng(_row(Helper_Constants.c_Field_EbookApr)))
                                Catch ex As Exception

                                End Try
                            End If
                        Catch ex As Exception

                        End Try

                        Try
                            Dim clsCFDIBAL As New CLS_Invoices
                            ' Runs the SAT check without dialogs for the row's EbookApr key;
                            ' failures are ignored.
                            clsCFDIBAL.ValidarContraElSATSinMsj(CStr(_row(Helper_Constants.c_Field_EbookApr)))
                        Catch ex As Exception

                        End Try

                        Try
                            Dim _operacionBAL As New BusinessLayer.CLS_ComprobanteBAL
                            _operacionBAL.SetEstatusIni(Convert.ToInt32(_row(Helper_Constants.c_Field_EbookApr)))
                        Catch ex As Exception

                        End Try

                        ' Counted only for rows that reached this point, so the caption can fall
                        ' behind the row position when rows are skipped.
                        Me._ProcessedFile += 1

                    End If

                Catch ex As Exception

                    ' Any unhandled failure for this row is recorded in the row itself with a
                    ' False result, and the loop goes on to the next row.
                    Me.SessionCFDImportBAL.SetVerificationStatus(_row, eImportStatusCFD.Verificado, False, String.Format("Se ha presentado un error mientras se procesaba el archivo : {0}", ex.Message))

                Finally

                    'Si no es el ultimo registro del grid, se continua con el siguiente
                    _EOF = Me.PivotGridControl1.ValidateFilesGridView.IsLastVisibleRow

                    ' IsLastVisibleRow is read before MoveNext, so the last row is processed once
                    ' and the loop ends after it; MoveNext on the last row leaves the focus where
                    ' it is.
                    Me.PivotGridControl1.ValidateFilesGridView.MoveNext()

                    'Refrescamos los eventos de la aplicación
                    System.Windows.Forms.Application.DoEvents()

                    'Actualiza el renglón con el estatus modificado
                    Me.UpdateDatasource(_Pivot.Table, _FilePath)

                End Try

            End While

        Catch ex As Exception

        End Try

        Try
            ' Closed in its own Try so a wait form that is already closed cannot raise here;
            ' failures of the loop are swallowed by the empty Catch above.
            Me.SplashScreenManager1.CloseWaitForm()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Actualiza el estatus de la importación del cfdi en la tabla de resultados
    ''' </summary>
    ''' <param name="Table">Tabla con los valores a copiar.</param>
    ''' <param name="FilePath"></param>
    Private Sub UpdateDatasource(ByVal Table As DataTable, ByVal FilePath As String)
        ' Matches rows on the literal ArchivoFullName column with single quotes doubled for the
        ' filter, for example O'Brien.xml becomes 'O''Brien.xml'. A Nothing path becomes empty and
        ' matches nothing.
        If Table IsNot Nothing Then

            Dim drs() As DataRow = Me.mDTValidationTable.Select(String.Format("ArchivoFullName = '{0}'", If(FilePath, String.Empty).Replace("'", "''")))

            For Each row As DataRow In drs

                ' Copies these 24 columns from the first row of the source table; a source table
                ' with no rows throws here only when at least one row matched.
                row(Helper_Constants.c_Field_RFCReceptor) = Table.Rows(0)(Helper_Constants.c_Field_RFCReceptor)
                row(Helper_Constants.c_Field_NombreReceptor) = Table.Rows(0)(Helper_Constants.c_Field_NombreReceptor)
                row(Helper_Constants.c_Field_Total) = Table.Rows(0)(Helper_Constants.c_Field_Total)
                row(Helper_Constants.c_Field_RegimenFiscal) = Table.Rows(0)(Helper_Constants.c_Field_RegimenFiscal)
                row(Helper_Constants.c_Field_FechaCertificacionSat) = Table.Rows(0)(Helper_Constants.c_Field_FechaCertificacionSat)
                row(Helper_Constants.c_Field_ProveedorBool) = Table.Rows(0)(Helper_Constants.c_Field_ProveedorBool)
                row(Helper_Constants.c_Field_PendienteCC) = Table.Rows(0)(Helper_Constants.c_Field_PendienteCC)
                row(Helper_Constants.c_Field_ErrorDeProceso) = Table.Rows(0)(Helper_Constants.c_Field_ErrorDeProceso)
                row(Helper_Constants.c_Field_UUID) = Table.Rows(0)(Helper_Constants.c_Field_UUID)
                row(Helper_Constants.c_Field_ErrorSaveDB) = Table.Rows(0)(Helper_Constants.c_Field_ErrorSaveDB)
                row(Helper_Constants.c_Field_FechaEmision) = Table.Rows(0)(Helper_Constants.c_Field_FechaEmision)
                row(Helper_Constants.c_Field_RFCEmisor) = Table.Rows(0)(Helper_Constants.c_Field_RFCEmisor)
                row(Helper_Constants.c_Field_NumeroCertificadoSAT) = Table.Rows(0)(Helper_Constants.c_Field_NumeroCertificadoSAT)
                row(Helper_Constants.c_Field_SelloCFDI) = Table.Rows(0)(Helper_Constants.c_Field_SelloCFDI)
                row(Helper_Constants.c_Field_RFC) = Table.Rows(0)(Helper_Constants.c_Field_RFC)
                row(Helper_Constants.c_Field_RazonSocial) = Table.Rows(0)(Helper_Constants.c_Field_RazonSocial)
                row(Helper_Constants.c_Field_Serie) = Table.Rows(0)(Helper_Constants.c_Field_Serie)
                row(Helper_Constants.c_Field_Folio) = Table.Rows(0)(Helper_Constants.c_Field_Folio)
                row(Helper_Constants.c_Field_TrackID) = Table.Rows(0)(Helper_Constants.c_Field_TrackID)
                row(Helper_Constants.c_Field_SelloSAT) = Table.Rows(0)(Helper_Constants.c_Field_SelloSAT)
                row(Helper_Constants.c_Field_ErroresSAT) = Table.Rows(0)(Helper_Constants.c_Field_ErroresSAT)
                row(Helper_Constants.c_Field_ClienteDB) = Table.Rows(0)(Helper_Constants.c_Field_ClienteDB)
                row(Helper_Constants.c_Field_PendienteAcuse) = Table.Rows(0)(Helper_Constants.c_Field_PendienteAcuse)
                row(Helper_Constants.c_Field_ClienteBool) = Table.Rows(0)(Helper_Constants.c_Field_ClienteBool)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Obtiene el BOM de acuerdo al tipo de codificación de archivo
    ''' </summary>
    ''' <param name="encoding"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Private Function GetPreamble(ByVal encoding As String) As String

        ' Always returns Nothing whatever encoding is passed.
        Return Nothing

    End Function

#Region "Implementacion de Sobre Cargas de las Funciones de INIT y de Open SESSION"
    ''' <summary>
    ''' Centra el control de progreso en la ventana
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RelocateProgressControl()

        ' Places the 60-pixel-wide area at the centre only when the form is larger than 60 in both
        ' directions; for an 800 by 600 form the control moves to (370, 270).
        If MyBase.Width > 60 AndAlso MyBase.Height > 60 Then

            Dim _p As Point = New Point(CInt(MyBase.Width / 2 - 30), CInt(MyBase.Height / 2 - 30))
            Me.ProgressControl_Carga.Location = _p

        End If
    End Sub

    ''' <summary>
    ''' Función para inicializar la grilla
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitData(ByVal Id As Integer)
        'Nuevamente iniciamos el objeto de facturas electrónicas
        Try

            'Actualizamos los botones de acuerdo a los objetos creados
            ValidatesFilesGridView()

            'Inicializamos el combobox del tipo de carga
            Dim _list As String() = [Enum].GetNames(GetType(CLS_ComprobanteInfo.eCFDDirection))

            'Borramos datos anteriores
            ImportDirectionComboBoxEdit.Properties.Items.Clear()
            For Each _Item As String In _list
                ImportDirectionComboBoxEdit.Properties.Items.Add(_Item)
            Next
            ' CFDDirection is cast to its integer value and used as an index, so the enum's
            ' underlying values must match the order of its names.
            ImportDirectionComboBoxEdit.SelectedIndex = CInt(CFDDirection)


            'Configuramos el archivo XML
            SetProgramMessage("Configuramos ruta de archivo xml...")
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            End If

            'Inicializamos el textbox del path del archivo XML
            Me.ButtonEdit_XMLFileNamePath.Text = gGeneralConfig.ImportedDirectory

            'Inicializamos el objeto de validación
            SetProgramMessage("Cargando objeto de validación...")

            'se crea la session de datos para obtener la informacion.   
            SessionCFDImportBAL = New Interfaces.CLS_ImportCFDBAL(CFDDirection, ButtonEdit_XMLFileNamePath.Text, CType(Id, eImportStatusCFD))
            SessionCFDImportBAL.ActivarFTP = Me.ActivarFTP

            mDTValidationTable = SessionCFDImportBAL.ImportCFDXMLTable

            Me.PivotGridControl1.ValidatedFilesGridControl.DataSource = Me.mDTValidationTable

            'Carga pendiente.
            If System.IO.Directory.Exists(CStr(IIf(Path <> String.Empty, Path, gGeneralConfig.ImportInputDirectory))) Then
                SessionCFDImportBAL.LoadFilesFromDirectory(CStr(IIf(Path <> String.Empty, Path, gGeneralConfig.ImportInputDirectory)))

            End If

            'Sincronización del data binding para los registros procesados
            ' Each InitData call binds the three properties to the new session's ProgressTable.
            Me.PivotGridControl1.DataBindings.Clear()
            Me.PivotGridControl1.DataBindings.Add("RecordProcesados", Me.SessionCFDImportBAL.ProgressTable, "RecordProcesados")
            Me.PivotGridControl1.DataBindings.Add("RecordProcesadosCorrectos", Me.SessionCFDImportBAL.ProgressTable, "ProcesadosCorrectos")
            Me.PivotGridControl1.DataBindings.Add("ProcesadosIncorrectos", Me.SessionCFDImportBAL.ProgressTable, "ProcesadosIncorrectos")

        Catch ex As Exception
            ' Errors are always shown in a dialog, even in unattended mode.
            MessageBox.Show(String.Format("Ocurrio un error al intentar inicializar el objeto de facturacion electrónica.({0})", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            ' Resets the reentrancy guard even when InitData is called during Load, which had
            ' cleared it, so handlers triggered after this point are no longer blocked.
            Me.bEnableEvents = True
            Me.Cursor = Cursors.Default
            ' The look-and-feel component is disposed on every call, not only the first.
            Me.DefaultLookAndFeel1.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Servicio de conexión y validación
    ''' </summary>
    ''' <remarks></remarks>
    Public Shadows Sub Validate()

        ' Hides Form.Validate; the save and import handlers call this version to run SAT
        ' validation over the grid.
        If gGeneralConfig Is Nothing Then
            gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
        End If

        ' Two modes: in-process validation done by the session object on its whole table, or
        ' per-row validation through the web service when ValidateXMLforWebService is set.
        If Not gGeneralConfig.ValidateXMLforWebService Then
            'Validación contra el SAT via interface
            SessionCFDImportBAL.ValidarSoloEnSAT = gGeneralConfig.ValidarSoloEnSAT
            SessionCFDImportBAL.ValidateSATRequirements()
        Else
            'Validación contra el SAT via webservice
            If Me.PivotGridControl1.ValidateFilesGridView.RowCount > 0 Then
                Dim fservice As CLS_FacturakServiceProxy = New CLS_FacturakServiceProxy()
                ' Stores whether the web service answered; the validation calls below are made
                ' whatever this returns, and failures land in the per-row Catch.
                fservice.ActiveService = fservice.FacturakServiceActive()

                Me.PivotGridControl1.ValidateFilesGridView.MoveFirst()
                Me.SplashScreenManager1.ShowWaitForm()

                'Vamos registro por registro para generar un proceso de validación intermedio.
                Dim _EOF As Boolean = False
                Dim _Rec As Integer = 1
                Dim IncomingRowCFDI As DataRow
                Dim _ValidaIncomingCFDIs As DataTable
                Dim _Return As DataTable
                Dim _gRowEquivalent As DataRow
                While Not _EOF
                    IncomingRowCFDI = Me.PivotGridControl1.ValidateFilesGridView.GetFocusedDataRow

                    'Validar si es el mismo renglón de la tabla para evitar error de NULL REF
                    If IncomingRowCFDI IsNot Nothing AndAlso
                        IncomingRowCFDI.Table IsNot Nothing AndAlso
                        IncomingRowCFDI.Table Is Me.mDTValidationTable Then

                        Me.SplashScreenManager1.SetWaitFormCaption(String.Format("Procesando archivo # {0} de {1} archivos.", _Rec, Me.PivotGridControl1.ValidateFilesGridView.RowCount))
                        Me.SplashScreenManager1.SetWaitFormDescription("Procesando archivo...")

                        ' Creamos un clon de la tabla para evitar quiebres.
                        _ValidaIncomingCFDIs = Me.mDTValidationTable.Clone

                        _gRowEquivalent = _ValidaIncomingCFDIs.NewRow

                        _gRowEquivalent(Helper_Constants.c_Field_Estatus) = IncomingRowCFDI(Helper_Constants.c_Field_Estatus)
                        _gRowEquivalent(Helper_Constants.c_Field_ValidacionLRFC) = IncomingRowCFDI(Helper_Constants.c_Field_ValidacionLRFC)
                        _gRowEquivalent(Helper_Constants.c_Field_ArchivoFullName) = IncomingRowCFDI(Helper_Constants.c_Field_ArchivoFullName)
                        _gRowEquivalent(Helper_Constants.c_Field_NombreArchivo) = IncomingRowCFDI(Helper_Constants.c_Field_NombreArchivo)
                        _gRowEquivalent(Helper_Constants.c_Field_RFCReceptor) = IncomingRowCFDI(Helper_Constants.c_Field_RFCReceptor)
                        _gRowEquivalent(Helper_Constants.c_Field_NombreReceptor) = IncomingRowCFDI(Helper_Constants.c_Field_NombreReceptor)
                        _gRowEquivalent(Helper_Constants.c_Field_Total) = IncomingRowCFDI(Helper_Constants.c_Field_Total)
                        _gRowEquivalent(Helper_Constants.c_Field_RegimenFiscal) = IncomingRowCFDI(Helper_Constants.c_Field_RegimenFiscal)
                        _gRowEquivalent(Helper_Constants.c_Field_FechaCertificacionSat) = IncomingRowCFDI(Helper_Constants.c_Field_FechaCertificacionSat)
                        _gRowEquivalent(Helper_Constants.c_Field_ProveedorBool) = IncomingRowCFDI(Helper_Constants.c_Field_ProveedorBool)
                        _gRowEquivalent(Helper_Constants.c_Field_PendienteCC) = IncomingRowCFDI(Helper_Constants.c_Field_PendienteCC)
                        _gRowEquivalent(Helper_Constants.c_Field_ErrorDeProceso) = IncomingRowCFDI(Helper_Constants.c_Field_ErrorDeProceso)
                        _gRowEquivalent(Helper_Constants.c_Field_UUID) = IncomingRowCFDI(Helper_Constants.c_Field_UUID)
                        _gRowEquivalent(Helper_Constants.c_Field_ErrorSaveDB) = IncomingRowCFDI(Helper_Constants.c_Field_ErrorSaveDB)
                        _gRowEquivalent(Helper_Constants.c_Field_FechaEmision) = IncomingRowCFDI(Helper_Constants.c_Field_FechaEmision)
                        _gRowEquivalent(Helper_Constants.c_Field_RFCEmisor) = IncomingRowCFDI(Helper_Constants.c_Field_RFCEmisor)
                        _gRowEquivalent(Helper_Constants.c_Field_NumeroCertificadoSAT) = IncomingRowCFDI(Helper_Constants.c_Field_NumeroCertificadoSAT)
                        _gRowEquivalent(Helper_Constants.c_Field_SelloCFDI) = IncomingRowCFDI(Helper_Constants.c_Field_SelloCFDI)
                        _gRowEquivalent(Helper_Constants.c_Field_RFC) = IncomingRowCFDI(Helper_Constants.c_Field_RFC)
                        _gRowEquivalent(Helper_Constants.c_Field_RazonSocial) = IncomingRowCFDI(Helper_Constants.c_Field_RazonSocial)
                        _gRowEquivalent(Helper_Constants.c_Field_Serie) = IncomingRowCFDI(Helper_Constants.c_Field_Serie)
                        _gRowEquivalent(Helper_Constants.c_Field_Folio) = IncomingRowCFDI(Helper_Constants.c_Field_Folio)
                        _gRowEquivalent(Helper_Constants.c_Field_TrackID) = IncomingRowCFDI(Helper_Constants.c_Field_TrackID)
                        _gRowEquivalent(Helper_Constants.c_Field_SelloSAT) = IncomingRowCFDI(Helper_Constants.c_Field_SelloSAT)
                        _gRowEquivalent(Helper_Constants.c_Field_ErroresSAT) = IncomingRowCFDI(Helper_Constants.c_Field_ErroresSAT)
                        _gRowEquivalent(Helper_Constants.c_Field_ClienteDB) = IncomingRowCFDI(Helper_Constants.c_Field_ClienteDB)

                        ' DBNull is replaced by False in these two flags so the web service
                        ' receives a value in every boolean column.
                        _gRowEquivalent(Helper_Constants.c_Field_PendienteAcuse) = IIf(Not IsDBNull(IncomingRowCFDI(Helper_Constants.c_Field_PendienteAcuse)), IncomingRowCFDI(Helper_Constants.c_Field_PendienteAcuse), False)
                        _gRowEquivalent(Helper_Constants.c_Field_ClienteBool) = IIf(Not IsDBNull(IncomingRowCFDI(Helper_Constants.c_Field_ClienteBool)), IncomingRowCFDI(Helper_Constants.c_Field_ClienteBool), False)

                        ' The XML text is sent with special characters removed, the same cleaning
                        ' used when rewriting a file that failed to load.
                        _gRowEquivalent(Helper_Constants.c_Field_Contenido) = SessionCFDImportBAL.EliminaCaracteresEspeciales(CStr(IncomingRowCFDI(Helper_Constants.c_Field_Contenido)))

                        _ValidaIncomingCFDIs.Rows.Add(_gRowEquivalent)

                        Try

                            ' ValidarSoloEnSAT chooses between the SAT-only check and the detailed
                            ' check; both take direction, folder and status from the form's
                            ' controls and return a result table.
                            If gGeneralConfig.ValidarSoloEnSAT Then
                                _Return = fservice.ValidateSATRequirementsWebService(CType(ImportDirectionComboBoxEdit.SelectedIndex, CLS_ComprobanteInfo.eCFDDirection),
                                                                                     ButtonEdit_XMLFileNamePath.Text,
                                                                                     CType(ComboBoxEdit1.SelectedIndex, FacturakService.eImportStatusCFD),
                                                                                     _ValidaIncomingCFDIs)
                            Else
                                _Return = fservice.ValidateSATRequirementsDetallado(CType(ImportDirectionComboBoxEdit.SelectedIndex, CLS_ComprobanteInfo.eCFDDirection),
                                                                                    ButtonEdit_XMLFileNamePath.Text,
                                                                                    CType(ComboBoxEdit1.SelectedIndex, FacturakService.eImportStatusCFD),
                                                                                    _ValidaIncomingCFDIs)
                            End If

                            'Realizamos el merge con la tabla principal.
                            UpdateDatasource(_Return, CStr(_gRowEquivalent(Helper_Constants.c_Field_NombreArchivo)))

                            'Se obtiene la ruta del PDF con el mismo nombre de la factura electrónica.
                            Dim _PDFFilePath As String = String.Empty
                            ' Builds the expected PDF path as the XML's folder plus its name
                            ' without extension.
                            _PDFFilePath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(CStr(_gRowEquivalent(Helper_Constants.c_Field_ArchivoFullName))),
                                                                  System.IO.Path.GetFileNameWithoutExtension(CStr(_gRowEquivalent(Helper_Constants.c_Field_ArchivoFullName))))

                            ' When a PDF is required and none is found at that path, the row is
                            ' marked as not ready for sending and its error text is set.
                            If gGeneralConfig.IsPDFRequired AndAlso Not File.Exists(_PDFFilePath) Then
                                IncomingRowCFDI(Helper_Constants.c_Field_PendienteCC) = False
                                IncomingRowCFDI(Helper_Constants.c_Field_ErrorDeProceso) = PDFNotFoundErrorString
                            End If
                            ' Zero is written whether or not the check above changed the row.
                            IncomingRowCFDI(Helper_Constants.c_Field_ErrorSaveDB) = 0

                            _gRowEquivalent(Helper_Constants.c_Field_ClienteDB) = DBNull.Value

                            ' Only rows still ready for sending are copied when FTP mode is on;
                            ' they go to an OK subfolder named after the issuer RFC, created on
                            ' demand by CopyFileToDirectory.
                            If IncomingRowCFDI(Helper_Constants.c_Field_PendienteCC) AndAlso Me.ActivarFTP Then
                                Dim _PDFTargetDirectory As String = CStr(IncomingRowCFDI(Helper_Constants.c_Field_ArchivoFullName))
                                Dim _PDFTargetDirectoryOK As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(CStr(IncomingRowCFDI(Helper_Constants.c_Field_ArchivoFullName))),
                                                                                             "OK",
                                                                                             CStr(IncomingRowCFDI(Helper_Constants.c_Field_RFCEmisor)))

                                CopyFileToDirectory(_PDFTargetDirectory.ToUpper, _PDFTargetDirectoryOK)
                                If File.Exists(_PDFFilePath) Then
                                    CopyFileToDirectory(_PDFFilePath.ToUpper, _PDFTargetDirectoryOK)
                                End If

                            End If

                            Application.DoEvents()
                            'Actualizamos el estado de la agrilla
                            Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()

                        Catch ex As Exception
                            ' A failed web call or copy marks only this row as not ready, stores
                            ' the exception text and moves on to the next row.
                            IncomingRowCFDI(Helper_Constants.c_Field_PendienteCC) = False
                            IncomingRowCFDI(Helper_Constants.c_Field_ErrorDeProceso) = ex.Message
                            IncomingRowCFDI(Helper_Constants.c_Field_ErrorSaveDB) = 0

                            _gRowEquivalent(Helper_Constants.c_Field_ClienteDB) = DBNull.Value
                        End Try

                    End If

                    ' Same end-of-list handling as the import loop: the last visible row is
                    ' detected before MoveNext so each row is visited once.
                    _EOF = Me.PivotGridControl1.ValidateFilesGridView.IsLastVisibleRow
                    Me.PivotGridControl1.ValidateFilesGridView.MoveNext()
                    _Rec += 1
                End While

                ' Runs only when the configured license serial equals the literal compared here;
                ' each row whose RFC matches the company's own RFC but whose name differs is then
                ' blocked.
                If LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial = "LICENSE_SERIAL_PLACEHOLDER" Then
                    Dim Mycompania As CLS_CompaniaInfo = (New CLS_CompaniaBAL).GetCompaniaInfo()
                    For Each dr As DataRow In Me.mDTValidationTable.Rows
                        ' Names are compared after removing two spellings of the " SA De CV"
                        ' suffix, so "Acme SA De CV" and "Acme" count as the same company and that
                        ' row is left alone.
                        If dr(Helper_Constants.c_Field_RFC) = Mycompania.Rfc AndAlso
                            dr(Helper_Constants.c_Field_RazonSocial).ToString.Replace(" SA De CV", String.Empty).Replace(" Sa De Cv", String.Empty) <> Mycompania.RazonSocial.Replace(" SA De CV", String.Empty).Replace(" Sa De Cv", String.Empty) Then
                            ' ProveedorBool is written only when the column exists; PendienteCC,
                            ' ErrorDeProceso and ErrorSaveDB are set unconditionally.
                            If dr.Table.Columns.Contains(Helper_Constants.c_Field_ProveedorBool) Then
                                dr(Helper_Constants.c_Field_ProveedorBool) = False
                            End If
                            dr(Helper_Constants.c_Field_PendienteCC) = False
                            dr(Helper_Constants.c_Field_ErrorDeProceso) = "El Número de RFC " + dr(Helper_Constants.c_Field_RazonSocial) + " no corresponde con " + Mycompania.RazonSocial
                            dr(Helper_Constants.c_Field_ErrorSaveDB) = 0
                        End If
                    Next
                    Me.PivotGridControl1.ValidatedFilesGridControl.RefreshDataSource()
                End If
                Me.SplashScreenManager1.CloseWaitForm()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Carga los archivos XML pendientes de procesar en el grid.
    ''' </summary>
    ''' <returns>True si realizó con éxito la carga de información al Grid.False caso contrario.</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function LoadFilesFromDirectory(InputDirectory As String) As Boolean
        Try
            ' A null, empty or missing directory throws, and the Catch wraps it with the general
            ' message before rethrowing it to the caller.
            If Not String.IsNullOrEmpty(InputDirectory) AndAlso Directory.Exists(InputDirectory) Then

                ' Only files ending in .xml directly in this folder are picked up; subfolders are
                ' not searched.
                Dim _ImportFilesArray() As String = Directory.GetFiles(InputDirectory, "*.xml")

                If _ImportFilesArray IsNot Nothing AndAlso _ImportFilesArray.Length > 0 Then

                    Me.SplashScreenManager1.ShowWaitForm()

                    Dim _FilenamePath As String
                    Dim _CFDIRow As DataRow
                    Dim _CCounter As Integer = 1

                    Dim fInfo As FileInfo


                    For Each _FilenamePath In _ImportFilesArray

                        ' Same "_AM_" renaming as in manual import, done before the duplicate
                        ' check so the grid compares against the renamed path.
                        If _FilenamePath.Contains("_AM_") Then
                            Dim NombreArchivo As String = My.Computer.FileSystem.GetName(_FilenamePath)
                            My.Computer.FileSystem.RenameFile(_FilenamePath, NombreArchivo.Replace("_AM_", String.Empty))
                            _FilenamePath = _FilenamePath.Replace("_AM_", String.Empty)
                        End If

                        Me.SplashScreenManager1.SetWaitFormCaption(String.Format("Cargando archivo # {0} de {1} archivos.", _CCounter, _ImportFilesArray.Length))
                        Me.SplashScreenManager1.SetWaitFormDescription(String.Concat(_FilenamePath, " en proceso..."))

                        ' Quotes are doubled so file names with apostrophes do not break the
                        ' filter expression.
                        Dim _FilterString As String = String.Format("{0} = '{1}'", Helper_Constants.c_Field_ArchivoFullName, _FilenamePath.Replace("'", "''"))

                        Dim _FilteredRowsArray() As DataRow = Me.mDTValidationTable.Select(_FilterString)

                        ' A file whose full path is already in the grid is skipped, so loading the
                        ' same folder twice does not duplicate rows.
                        If _FilteredRowsArray IsNot Nothing AndAlso _FilteredRowsArray.Length = 0 Then

                            fInfo = New FileInfo(_FilenamePath)

                            If fInfo.Exists Then
                                _CFDIRow = mDTValidationTable.NewRow()
                                _CFDIRow.Item(Helper_Constants.c_Field_ArchivoFullName) = _FilenamePath

                                If Me.mDTValidationTable.Columns.Contains(Helper_Constants.c_Field_NombreArchivo) Then
                                    _CFDIRow(Helper_Constants.c_Field_NombreArchivo) = fInfo.Name
                                End If

                                'Añadimos el contenido que leemos de archivo.
                                _CFDIRow(Helper_Constants.c_Field_Contenido) = Interfaces.CLS_ImportCFDBAL.ReadTextFile(fInfo.FullName, Nothing)

                                mDTValidationTable.Rows.Add(_CFDIRow)

                            End If

                        End If

                        ' Counts every file in the folder, including skipped duplicates, so the
                        ' caption shows progress through the folder list.
                        _CCounter += 1

                    Next

                End If

            Else
                Throw New Exception("El directorio no ha sido melformado o no se ha declarado en el Listado de Paths de la PreBarra de Navegación.")
            End If

        Catch ex As Exception
            ' The original exception is replaced by a new one carrying only its message; callers
            ' see this text, not the original type.
            Dim _ex As String = String.Format("Ocurrio un error al intentar cargar los archivos de facturación electrónica. El proceso se interrumpirá, [{0}].", ex.Message)
            Console.WriteLine(_ex)
            Throw New Exception(_ex)

        Finally

            ' The wait form is closed on success and on failure, but only when it is actually
            ' visible.
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()

            End If
        End Try
    End Function

#Region "Funcion para copiar los archivos al directorio destino"

    ''' <summary>
    ''' Esta funcion copia el Archivo dado a su directorio destino.
    ''' </summary>
    ''' <param name="FileName">String Path del Archivo a copiar</param>
    ''' <param name="TargetDirectory">The package output directory.</param>
    ''' <remarks></remarks>
    Public Sub CopyFileToDirectory(FileName As String, TargetDirectory As String)
        Try

            ' And evaluates both sides, so File.Exists runs even when TargetDirectory is empty;
            ' either failing condition makes the method do nothing.
            If Not String.IsNullOrEmpty(TargetDirectory) And File.Exists(FileName) Then
                Dim _sourceFileInfo As New FileInfo(FileName)

                'Si el directorio destino no existe, crealo.
                If Not Directory.Exists(TargetDirectory) Then Directory.CreateDirectory(TargetDirectory)
                Dim strTargetName As String = System.IO.Path.Combine(TargetDirectory, _sourceFileInfo.Name)

                ' Case-insensitive comparison avoids deleting and copying a file onto itself,
                ' which matters because callers pass upper-cased source paths.
                If String.Compare(FileName, strTargetName, True) <> 0 Then
                    'Si ya existe el archivo destino, se reemplaza.
                    If File.Exists(strTargetName) Then File.Delete(strTargetName)
                    File.Copy(FileName, strTargetName)
                End If

            End If
        Catch ex As Exception
            Dim _ex As String = String.Format("Ocurrió un error al copiar el archivo al destino [{0}].", ex.Message)
            Console.WriteLine(_ex)
            ' Like LoadFilesFromDirectory, the error is wrapped in a new exception with a fixed
            ' prefix and rethrown to the caller.
            Throw New Exception(_ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Enviar a los proveedores el acuse del proceso de importación de comprobantes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PasarAcuse2Supp()
        Try

            Me.SetProgramMessage("Verificando archivos...")
            ' Checks only rows with PendienteCC set to decide whether to proceed, then passes the
            ' whole session table to the sender.
            Dim _ImportCFDXMLTable() As DataRow = SessionCFDImportBAL.ImportCFDXMLTable.Select(Helper_Constants.c_Field_PendienteCC & " = 1", String.Empty, DataViewRowState.CurrentRows)

            Dim _NoMsjCICLO As Boolean = False


            If _ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0 Then
                _NoMsjCICLO = True
            Else
                If Not Me._AutoProcess Then
                    ' Same synchronize prompt as the result senders; in unattended mode an empty
                    ' selection means nothing is sent.
                    If MessageBox.Show("No existen archivos cargados.¿Desea sincronizar?", "Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        _NoMsjCICLO = True
                    End If
                End If
            End If

            If (_ImportCFDXMLTable IsNot Nothing AndAlso _ImportCFDXMLTable.Length > 0) OrElse _NoMsjCICLO Then
                Dim _importarCFD As New CLS_ImportCFD
                _importarCFD.EnviaAcuseAProveedores(SessionCFDImportBAL.ImportCFDXMLTable)

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Registra el error en el archivo de bitácora
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub LogException(ByVal ex As String)

        Try
            ' Each message is appended as one line to a fixed local text file; any write failure
            ' is ignored so logging never interrupts the import.
            System.IO.File.AppendAllLines("c:\Temp\fcrash.txt", New String() {ex})

        Catch e As Exception
        End Try
    End Sub

#End Region

#End Region

#Region "Control Principal de Lanzamiento de Splash Screen Overlapping windows"
    ''' <summary>
    ''' The form passes itself to IsValidForImport and ImportCFD, so the session object can hide the
    ''' wait form for its own dialogs and bring it back afterwards.
    ''' </summary>
    Public Sub ChangeShowOrHideSplashScreenManagerForImportProcess(Show As Boolean) Implements IShowOrHideSplashScreenManager.ChangeShowOrHideSplashScreenManagerForImportProcess
        If Show Then
            ' Visibility is checked before showing or closing because the splash manager is opened
            ' and closed from several places, and the caption shown again uses the current file
            ' counters.
            If Not SplashScreenManager1.IsSplashFormVisible Then
                'Muestra la ventana de espera
                SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormCaption(String.Format("Subiendo archivos {0} de {1}", _ProcessedFile, _TotalFiles))
                SplashScreenManager1.SetWaitFormDescription("Procesando archivo...")
            End If
        Else
            If SplashScreenManager1.IsSplashFormVisible Then
                'Cierra la ventana de espera
                SplashScreenManager1.CloseWaitForm()
            End If
        End If
    End Sub

#End Region

End Class
