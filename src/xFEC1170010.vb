' Edits and saves a configuration object that CLS_TorlaTia_Info loads and saves. On first show the
' form loads the settings and binds their BindingField list to the grid. It then places a
' CTRL_MultiCompany control on a tab page and adds one list entry for each property of
' CLS_SupplierInfo. Ribbon items add missing fields, remove selected ones, or save: the editor
' values are checked and copied back into the shared mCurrentConfig, and the multi-company group
' is stored with it. Each long-running handler uses the bEnableEvents flag to block re-entry and
' shows a wait form that Finally closes and disposes.
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes.ValroNor
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes.ValroNor.CLS_TorlaTia_Info
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Public Class xFEC1170010

    ''' <summary>
    ''' Working copy of the settings, set in the Shown handler. The grid edits its BindingFieldsList
    ''' in place, and it is written to storage only by the save handler.
    ''' </summary>
    Private mCurrentConfig As CLS_TorlaTia_Info.GeneralConfig
    Private mMultiCompanyConfig As CLS_MultiCompanyConfigInfo
    ''' <summary>
    ''' Created in the Shown handler, so the save handler depends on Shown having completed without
    ''' error.
    ''' </summary>
    Private ctlMultiCompany As CTRL_MultiCompany

    Sub New()
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

#Region "Implements"

    ''' <summary>
    ''' Field names that the caller sets before the form loads. They only fill the two drop-downs
    ''' and are separate from mCurrentConfig.BindingFieldsList; when left Nothing, the drop-downs
    ''' stay empty.
    ''' </summary>
    Public Property BindingFieldsList As List(Of String)

#End Region

#Region "Form Events"

    Private Sub xFEC1170010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            If BindingFieldsList IsNot Nothing Then
                RepositoryItemComboBox1.Items.AddRange(BindingFieldsList)
                CE_CodeField.Properties.Items.AddRange(BindingFieldsList)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub xFEC1170010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' bEnableEvents blocks nested or repeated runs while the wait form is up. Finally always
        ' sets it back to True.
        If bEnableEvents Then
            bEnableEvents = False : Cursor = Cursors.WaitCursor
            Dim splashManager As New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(LORVAVEX.MINETRA.WinForms.WaitForm1), False, True)
            Try
                Application.DoEvents() : splashManager.ShowWaitForm()
                splashManager.SetWaitFormCaption("Cargando configuración de conexión...")
                splashManager.SetWaitFormDescription("Consultando datos. Por favor espere un momento.")
                ' LoadData and the grid binding read mCurrentConfig, so the config must be loaded
                ' first.
                mCurrentConfig = CLS_TorlaTia_Info.LoadConfig()
                LoadData() : grdData.DataSource = mCurrentConfig.BindingFieldsList
                '##################################################
                ctlMultiCompany = New CTRL_MultiCompany
                ' The stored group is passed in before LoadConfig, so the control can load with
                ' that group already selected.
                ctlMultiCompany.ProjectsGroupSelected = mCurrentConfig.MultiCompanyGroup
                ctlMultiCompany.LoadConfig() : ctlMultiCompany.Dock = DockStyle.Fill
                XtraTabPage3.Controls.Add(ctlMultiCompany)

                ' The flag is briefly True so the handler raised by PerformClick gets past its
                ' guard. Per its Handles clause, that handler is BIAddROws_ItemClick, which adds
                ' any missing fields.
                bEnableEvents = True : BIRemoveROws.PerformClick() : bEnableEvents = False
            Catch ex As Exception : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                splashManager.Dispose() : Cursor = Cursors.Default : bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region "Ribbon Events"

    Private Sub BISaveConfig_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BISaveConfig.ItemClick
        If bEnableEvents Then
            bEnableEvents = False : Cursor = Cursors.WaitCursor
            Dim splashManager As New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(LORVAVEX.MINETRA.WinForms.WaitForm1), False, True)
            Try
                splashManager.ShowWaitForm()
                splashManager.SetWaitFormCaption("Guardando configuración...")
                splashManager.SetWaitFormDescription("Cargando configuración de la base de datos. Por favor espere un momento.")
                ' Moving focus to the ribbon takes it off the editors, so a value still being
                ' typed is posted before SaveData reads it.
                RibbonControl.Focus()
                ' On failed validation nothing is saved and the form stays open, with focus on the
                ' field at fault.
                If OK_CheckData() Then
                    SaveData() : ctlMultiCompany.SaveConfig()
                    ' The group is read after the control's own SaveConfig and copied into
                    ' mCurrentConfig, so one SaveConfig call writes everything.
                    mCurrentConfig.MultiCompanyGroup = ctlMultiCompany.ProjectsGroupSelected
                    CLS_TorlaTia_Info.SaveConfig(mCurrentConfig)
                    If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                    MessageBox.Show("¡Configuración salvada exitosamente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            Catch ex As Exception
                If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                splashManager.Dispose() : Cursor = Cursors.Default : bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Per its Handles clause, this runs when BIAddROws is clicked. It deletes every config entry
    ''' whose FieldName matches a selected grid row.
    ''' </summary>
    Private Sub BIRemoveROws_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BIAddROws.ItemClick
        If bEnableEvents Then
            bEnableEvents = False : Cursor = Cursors.WaitCursor
            Dim splashManager As New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(LORVAVEX.MINETRA.WinForms.WaitForm1), False, True)
            Try
                splashManager.ShowWaitForm()
                splashManager.SetWaitFormCaption("Removiendo registros...")
                splashManager.SetWaitFormDescription("Cargando configuración de la base de datos. Por favor espere un momento.")

                Dim SelectedRows As New List(Of Integer)
                ' Group rows carry no data object, so only data row handles are kept.
                Dim SelectedRowsAux As Integer() = grvData.GetSelectedRows
                For Each intRow As Integer In SelectedRowsAux
                    If Not grvData.IsGroupRow(intRow) Then SelectedRows.Add(intRow)
                Next
                ' Exit Try skips to Finally, which still closes the wait form and resets the
                ' cursor and flag.
                If SelectedRows.Count <= 0 Then MessageBox.Show("Seleccione o resalte los registros que desea eliminar", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Try
                '#################################################################################
                '# Obtiene los indices de las filas seleccionadas.
                '#################################################################################
                If MessageBox.Show("¿Está seguro que desea eliminar los registros seleccionados?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Names are gathered before any removal, because removing list items changes
                    ' which object each row handle points to.
                    Dim HeadArray As New List(Of String)
                    For Each intRow As Integer In SelectedRows
                        Dim aCLSImgRec As BindingField = TryCast(grvData.GetRow(intRow), BindingField)
                        If aCLSImgRec IsNot Nothing Then HeadArray.Add(aCLSImgRec.FieldName)
                    Next
                    For Each strField As String In HeadArray
                        Dim aux As String = strField
                        ' RemoveAll deletes every entry with this name, duplicates included. The
                        ' lambda captures the local copy aux.
                        mCurrentConfig.BindingFieldsList.RemoveAll(Function(aField As BindingField) aField.FieldName = aux)
                    Next
                    ' The grid is bound to the same list, so it only needs a refresh and no
                    ' rebinding.
                    grdData.RefreshDataSource()
                    grvData.ClearSelection()
                End If
            Catch ex As Exception : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                splashManager.Dispose() : Cursor = Cursors.Default : bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Per its Handles clause, this runs for BIRemoveROws, including the PerformClick in the Shown
    ''' handler. It only ever adds entries, never deletes.
    ''' </summary>
    Private Sub BIAddROws_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BIRemoveROws.ItemClick
        If bEnableEvents Then
            bEnableEvents = False : Cursor = Cursors.WaitCursor
            Dim splashManager As New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(LORVAVEX.MINETRA.WinForms.WaitForm1), False, True)
            Try
                splashManager.ShowWaitForm()
                splashManager.SetWaitFormCaption("Inicializando formulario")
                splashManager.SetWaitFormDescription("Cargando configuración de la base de datos. Por favor espere un momento.")
                ' LoadProperties returns the public property names of CLS_SupplierInfo, without
                ' RECID.
                Dim BookStructure As List(Of String) = LoadProperties(GetType(CLS_SupplierInfo)) '##Obtiene las columnas del libro
                For Each FieldName As String In BookStructure
                    Dim aField As String = FieldName
                    ' Existing entries are left untouched, so running this again adds nothing new.
                    ' For example, if the config holds A and the type has A, B and RecId, only B
                    ' is added.
                    Dim aBindingField As BindingField = mCurrentConfig.BindingFieldsList.Find(Function(eField As BindingField) eField.FieldName = aField)
                    If aBindingField Is Nothing Then
                        aBindingField = New BindingField
                        aBindingField.FieldName = aField
                        ' A new entry maps the field to itself until the user changes
                        ' BindingFieldName in the grid.
                        aBindingField.BindingFieldName = aBindingField.FieldName
                        mCurrentConfig.BindingFieldsList.Add(aBindingField)
                    End If
                Next
                grdData.RefreshDataSource()
            Catch ex As Exception : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally : If splashManager.IsSplashFormVisible Then splashManager.CloseWaitForm()
                splashManager.Dispose() : Cursor = Cursors.Default : bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub TE_InputDirectory_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TE_InputDirectory.ButtonClick
        Try
            Using aFolderBrowser As New FolderBrowserDialog
                ' On Cancel the existing path is kept.
                If aFolderBrowser.ShowDialog = DialogResult.OK Then TE_InputDirectory.Text = aFolderBrowser.SelectedPath
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido un error inesperado.{0}", ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

#End Region

#Region "Data Handler Methods"

    Private Sub LoadData()
        CE_EnableValInterna.Checked = mCurrentConfig.EnableValInterna
        CE_AdjustMessajes.Checked = mCurrentConfig.AdjustMessajes
        CE_PdfSearchTextInImages.Checked = mCurrentConfig.PdfSearchTextInImages
        TE_InputDirectory.Text = mCurrentConfig.InputDirectory
        TE_FirstRow.EditValue = mCurrentConfig.FirstRow
        ' If the stored code is not among the drop-down items, SelectedItem stays Nothing and the
        ' value is shown as text instead.
        CE_CodeField.SelectedItem = mCurrentConfig.CodeField
        If CE_CodeField.SelectedItem Is Nothing Then CE_CodeField.Text = mCurrentConfig.CodeField
        ' Lets the UI process pending messages so the loaded values appear while the wait form is
        ' still showing.
        Application.DoEvents()
    End Sub

    Private Sub SaveData()
        mCurrentConfig.EnableValInterna = CE_EnableValInterna.Checked
        mCurrentConfig.AdjustMessajes = CE_AdjustMessajes.Checked
        mCurrentConfig.PdfSearchTextInImages = CE_PdfSearchTextInImages.Checked
        mCurrentConfig.InputDirectory = TE_InputDirectory.Text
        ' Only the selected item is stored, not free text typed into the combo.
        mCurrentConfig.CodeField = CStr(CE_CodeField.SelectedItem)
        ' OK_CheckData runs first and sets a blank, non-positive or unparsable entry to 0, so CInt
        ' normally gets a number here.
        mCurrentConfig.FirstRow = CInt(TE_FirstRow.EditValue)
    End Sub

#End Region

#Region "Data Processing"

    Private Function OK_CheckData() As Boolean
        ' An empty directory is allowed. A non-empty one must exist on disk, or the save is
        ' refused.
        If Not String.IsNullOrWhiteSpace(TE_InputDirectory.Text) Then
            If IO.Directory.Exists(TE_InputDirectory.Text) = False Then MessageBox.Show("La ruta de archivos no existe, por favor indique una ruta válida", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information) : TE_InputDirectory.Focus() : Return False
        End If

        Try
            ' Examples: "5" is kept, "-3" or blank becomes 0, and "abc" makes CInt throw, which
            ' the Catch also turns into 0. This check never fails validation.
            If String.IsNullOrWhiteSpace(TE_FirstRow.Text) OrElse CInt(TE_FirstRow.Text) <= 0 Then TE_FirstRow.EditValue = 0
        Catch : TE_FirstRow.EditValue = 0 : End Try
        Return True
    End Function

    ''' <summary>
    ''' Shared because it only reflects over the given type. The names come back in the order
    ''' GetProperties returns them.
    ''' </summary>
    Public Shared Function LoadProperties(ByVal ObjectType As Type) As List(Of String)
        Try
            Dim aProperty As PropertyInfo()
            aProperty = ObjectType.GetProperties()

            Dim Properties As New List(Of String)
            For Each aItem As PropertyInfo In aProperty
                ' The comparison is case-insensitive, so RecId, recid and RECID are all skipped.
                If aItem.Name.ToUpper() <> "RECID" Then Properties.Add(aItem.Name)
            Next
            Return Properties
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception carrying only the original message,
            ' which the calling handler then shows to the user.
            Throw New Exception(String.Format("Ha ocurrido un error inesperado al consultar la estructura de la tabla. Error: {0}", ex.Message))
        End Try
    End Function

#End Region

End Class
