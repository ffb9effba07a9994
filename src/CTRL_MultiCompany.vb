' Edits a multi-company configuration in place, made of projects (each with a code, an RFC and a
' numeric project id) and named groups that hold lists of project codes. LoadConfig fills
' ConfigInfo, the Load handler binds its project list to the grid and fills the group combo and
' the project-id lookup, and SaveConfig writes it back, so callers load before the control is
' shown and save after editing. In one mode the user types and adds a project; in the other,
' turned on by the check box, the user picks or creates a group and chooses its projects by
' multi-selecting grid rows. Grid selection and the chosen group stay in step through
' ProjectsGroupSelected, which preselects a group on load and afterwards holds the last group
' shown. Most button handlers share one guard flag, so a guarded handler entered while another one
' runs returns at once.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.LookAndFeel.Helpers
Imports DevExpress.Utils
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.PROCNASA.BusinessLayer

Public Class CTRL_MultiCompany

    ''' <summary>
    ''' Reentrancy guard shared by the guarded click handlers: each sets it False on entry and
    ''' restores it in Finally, so an Exit Sub inside the Try still re-arms it.
    ''' </summary>
    Private bool_IsEventhandlerActive As Boolean = True

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Propiedades"

    ''' <summary>
    ''' The configuration object that every handler edits directly; it is replaced by LoadConfig and
    ''' passed to SaveConfig as is.
    ''' </summary>
    Public Property ConfigInfo As CLS_MultiCompanyConfigInfo
    ''' <summary>
    ''' Input and output at once: a name set before Load preselects that group, and after each combo
    ''' change it holds the name of the group whose rows are shown, or Nothing.
    ''' </summary>
    Public Property ProjectsGroupSelected As String

#End Region

#Region "Manejo de eventos"

    Private Sub CTRL_MultiCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Missing objects are created here so later code can call Find, Count and Add on both
            ' lists without null checks; without a prior LoadConfig the user starts from an empty
            ' configuration.
            If ConfigInfo Is Nothing Then ConfigInfo = New CLS_MultiCompanyConfigInfo
            If ConfigInfo.ProjectsConfigList Is Nothing Then ConfigInfo.ProjectsConfigList = New List(Of CLS_MultiCompanyConfigInfo.ProjectConfigInfo)
            If ConfigInfo.ProjectsGroupsList Is Nothing Then ConfigInfo.ProjectsGroupsList = New List(Of CLS_MultiCompanyConfigInfo.ProjectGroupInfo)

            LoadData()

        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito mostrar la Configuraciones de Clientes-Proyectos-Grupos. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checked switches to group mode (group controls enabled, multi-select on, project entry panel
    ''' hidden); unchecked reverses this and drops the group choice.
    ''' </summary>
    Private Sub ckeb_VariosEmisores_CheckedChanged(sender As Object, e As EventArgs) Handles ckeb_VariosEmisores.CheckedChanged
        If ckeb_VariosEmisores.Checked Then
            ' bt_DeseleccionarTodos is disabled only while the project entry panel is open, so
            ' this leaves entry mode and returns to the list before the panel is hidden.
            If Not bt_DeseleccionarTodos.Enabled Then
                bt_AgregarGrupo.PerformClick()
            End If

            cmbe_seleccionGrupo.Enabled = True
            bt_RegresarRegistrarEmisorRFC.Enabled = True
            bt_RegistrarEmisorRFC.Enabled = True
            YView.OptionsSelection.MultiSelect = True

            GroupControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            ' Setting -1 fires the combo's SelectedIndexChanged, which clears the grid selection
            ' and sets ProjectsGroupSelected to Nothing.
            cmbe_seleccionGrupo.SelectedIndex = -1
            cmbe_seleccionGrupo.Enabled = False
            bt_RegresarRegistrarEmisorRFC.Enabled = False
            bt_RegistrarEmisorRFC.Enabled = False
            YView.OptionsSelection.MultiSelect = False

            GroupControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Creates a new group from the typed combo text, using the rows currently selected in the grid
    ''' as its project codes.
    ''' </summary>
    Private Sub bt_RegresarRegistrarEmisorRFC_Click(sender As Object, e As EventArgs) Handles bt_RegresarRegistrarEmisorRFC.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False

        Try
            Dim strGroupName As String = cmbe_seleccionGrupo.Text.Trim

            ' Empty names and names equal to an existing group (exact, case-sensitive match on the
            ' trimmed text) are refused and focus returns to the combo for correction.
            If String.IsNullOrWhiteSpace(strGroupName) Then
                MessageBox.Show("Debe definir el nombre de un nuevo grupo de clientes y proyectos",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbe_seleccionGrupo.Focus()
                Exit Sub
            Else
                If ConfigInfo IsNot Nothing AndAlso ConfigInfo.ProjectsGroupsList.Find(Function(x) x.GroupName = strGroupName) IsNot Nothing Then
                    MessageBox.Show($"El nombre de Grupo {strGroupName} ya existe. Por favor defina un nombre diferente.",
                                    FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cmbe_seleccionGrupo.Focus()
                    Exit Sub
                End If
            End If

            If MessageBox.Show($"Confirme el registro del nuevo grupo de clientes y proyectos {strGroupName}. ¿Está Seguro?",
                               "Cancela los cambios", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                Dim ProjectGroup As New CLS_MultiCompanyConfigInfo.ProjectGroupInfo
                ProjectGroup.GroupName = strGroupName
                ' Codes are taken from the grid selection at the moment of confirmation, so the
                ' user selects rows first and then registers the group.
                ProjectGroup.ProjectsCodeList = GetProjectsCodeSelectedList()

                ' Re-checked because ConfigInfo is public and may have been replaced after Load.
                If ConfigInfo.ProjectsGroupsList Is Nothing Then ConfigInfo.ProjectsGroupsList = New List(Of CLS_MultiCompanyConfigInfo.ProjectGroupInfo)
                ConfigInfo.ProjectsGroupsList.Add(ProjectGroup)

                ' Rebuilding the combo items clears and refills them from ProjectsGroupsList, so
                ' the new group appears at the end in insertion order.
                LoadProjectsGroupsList()

                ' If the combo still resolves to a group, its name becomes the tracked selection,
                ' and later grid selection changes are written into that group.
                Dim ProjectGroupSelected = GetProjectsGroupSelected()
                If ProjectGroupSelected IsNot Nothing Then ProjectsGroupSelected = ProjectGroupSelected.GroupName

                MessageBox.Show($"Se ha registrado el grupo {strGroupName} con éxito",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se registre el grupo de clientes. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            bool_IsEventhandlerActive = True
        End Try
    End Sub

    ''' <summary>
    ''' Removes the group chosen in the combo after confirmation, then clears the combo and the grid
    ''' selection.
    ''' </summary>
    Private Sub bt_RegistrarEmisorRFC_Click(sender As Object, e As EventArgs) Handles bt_RegistrarEmisorRFC.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False

        Try
            Dim ProjectGroupSelected = GetProjectsGroupSelected()
            If ProjectGroupSelected Is Nothing Then
                MessageBox.Show("Debe seleccionar un grupo de clientes y proyectos.",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If MessageBox.Show($"Desea eliminar la configuración del grupo de clientes y proyectos {ProjectGroupSelected.GroupName}?",
                                   "Guarda un nuevo Emisor y su RFC.", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                    ' Removes by reference the same object that GetProjectsGroupSelected found in
                    ' the list.
                    ConfigInfo.ProjectsGroupsList.Remove(ProjectGroupSelected)

                    LoadProjectsGroupsList()

                    ' Cleared after the list reload so the combo shows no group and
                    ' SelectedIndexChanged resets ProjectsGroupSelected.
                    cmbe_seleccionGrupo.SelectedIndex = -1
                    YView.ClearSelection()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se elimine el grupo de clientes. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            bool_IsEventhandlerActive = True
        End Try
    End Sub

    ''' <summary>
    ''' Any combo change, whether by the user or by code, reselects the grid rows belonging to the
    ''' chosen group.
    ''' </summary>
    Private Sub cmbe_seleccionGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbe_seleccionGrupo.SelectedIndexChanged
        Try
            LoadGroupsClientesProyectosList()
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se muestren los clientes y proyectos pertenecientes al los grupos. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Attached in LoadData rather than by Handles. It writes the selection back only when the
    ''' combo's group equals ProjectsGroupSelected; while LoadGroupsClientesProyectosList moves from
    ''' group A to group B, the tracked name is still A, so the rows being selected for B are not
    ''' saved over either group.
    ''' </summary>
    Private Sub YView_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
        Try
            'Asocia los proyectos al grupo actualmente seleccionado
            Dim ProjectGroupSelected = GetProjectsGroupSelected()
            If ProjectGroupSelected IsNot Nothing AndAlso ProjectGroupSelected.GroupName = Me.ProjectsGroupSelected Then
                ProjectGroupSelected.ProjectsCodeList = GetProjectsCodeSelectedList()
            End If

        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se Seleccionen adecuadamente los proyectos. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bt_DeseleccionarTodos_Click(sender As Object, e As EventArgs) Handles bt_DeseleccionarTodos.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False

        Try
            ' Opens the project entry panel with empty, enabled fields.
            LoadRegistrarClienteProyecto()
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se carguen adecuadamente los datos. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            bool_IsEventhandlerActive = True
        End Try
    End Sub

    ''' <summary>
    ''' Removes at most one project per click: the first selected non-group row is confirmed,
    ''' deleted from the view and from ConfigInfo, and the loop then ends; answering No also ends
    ''' the loop without deleting anything.
    ''' </summary>
    Private Sub bt_SeleccionarTodos_Click(sender As Object, e As EventArgs) Handles bt_SeleccionarTodos.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False
        Me.Cursor = Cursors.WaitCursor

        Try
            ' GetSelectedRows returns row handles; group rows are skipped because they hold no
            ' project object.
            For Each rowIndex In YView.GetSelectedRows()
                If Not YView.IsGroupRow(rowIndex) Then
                    Dim objItem As CLS_MultiCompanyConfigInfo.ProjectConfigInfo = TryCast(YView.GetRow(rowIndex), CLS_MultiCompanyConfigInfo.ProjectConfigInfo)
                    If MessageBox.Show($"¿Desea eliminar el emisor con RFC {objItem.RFC} del proyecto {objItem.ProjectId}?",
                                       "Eliminar emisor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                        Exit For
                    End If

                    YView.DeleteRow(rowIndex)
                    ConfigInfo.DeleteProyectConfig(objItem.Code)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se elimine el cliente. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            bool_IsEventhandlerActive = True
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between modes through the other buttons' click handlers: a collapsed splitter opens
    ''' the entry panel, an expanded one returns to the list.
    ''' </summary>
    Private Sub SplitterItem1_Click(sender As Object, e As EventArgs) Handles SplitterItem1.Click
        If SplitterItem1.IsCollapsed Then
            bt_DeseleccionarTodos.PerformClick()
        Else
            bt_AgregarGrupo.PerformClick()
        End If
    End Sub

    Private Sub bt_QuitarSeleccionGrupos_Click(sender As Object, e As EventArgs) Handles bt_QuitarSeleccionGrupos.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False

        Try
            ' Checks run in order and the first one that fails shows its message and exits;
            ' Finally still restores the cursor and the guard.
            Me.Cursor = Cursors.WaitCursor

            'Validaciones básicas
            If String.IsNullOrWhiteSpace(edt_NombreGrupo.Text) Then
                MessageBox.Show("Defina el Nombre de Cliente",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(edt_RFC.Text) Then
                MessageBox.Show("Defina el RFC de Cliente",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The RFC must also pass CLS_RegEx.IsRFCValid before any duplicate checks are made.
            If Not CLS_RegEx.IsRFCValid(edt_RFC.Text) Then
                MessageBox.Show("Ingrese un RFC válido para el Proyecto",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' ProjectId must be non-empty and numeric so the CInt conversions below do not throw.
            If String.IsNullOrEmpty(lkp_ProyectsId.Text) OrElse Not IsNumeric(lkp_ProyectsId.Text) Then
                MessageBox.Show("Debe ingresar la identificación del proyecto (ProjectId).",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Code, ProjectId and RFC must each be unique across ProjectsConfigList; the code is
            ' compared after trimming and the RFC as typed.
            If ConfigInfo.ProjectsConfigList.Exists(Function(x) x.Code = edt_NombreGrupo.Text.Trim) Then
                MessageBox.Show($"El Código {edt_NombreGrupo.Text} ya existe. Por favor defina un código diferente.",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If ConfigInfo.ProjectsConfigList.Exists(Function(x) x.ProjectId = CInt(lkp_ProyectsId.Text)) Then
                MessageBox.Show($"El Proyecto ID {lkp_ProyectsId.Text} ya existe. Por favor defina un ProjectId diferente.",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If ConfigInfo.ProjectsConfigList.Exists(Function(x) x.RFC = edt_RFC.Text) Then
                MessageBox.Show($"El RFC {edt_RFC.Text} ya existe. Por favor defina un RFC diferente.",
                                FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The new project goes straight into the list bound to the grid; the values are stored
            ' trimmed.
            ConfigInfo.ProjectsConfigList.Add(New CLS_MultiCompanyConfigInfo.ProjectConfigInfo() With {
                .Code = edt_NombreGrupo.Text.Trim,
                .RFC = edt_RFC.Text.Trim,
                .ProjectId = CInt(lkp_ProyectsId.Text.Trim)})

            ' Returns to list mode, which also clears and disables the entry fields.
            LoadClientesProyectosList()
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se guarde el nuevo cliente. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            bool_IsEventhandlerActive = True
        End Try
    End Sub

    ''' <summary>
    ''' Closes the entry panel and returns to the project list.
    ''' </summary>
    Private Sub bt_AgregarGrupo_Click(sender As Object, e As EventArgs) Handles bt_AgregarGrupo.Click
        If Not bool_IsEventhandlerActive Then Exit Sub

        bool_IsEventhandlerActive = False
        Me.Cursor = Cursors.WaitCursor

        Try
            LoadClientesProyectosList()
        Catch ex As Exception
            MessageBox.Show($"El siguiente error evito que se muestren los clientes y proyectos. {ex.Message}",
                            FE_TITLE_MESSAGE_BOX, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' In Finally, so the Tag is reset whether or not the reload succeeded.
            bt_QuitarSeleccionGrupos.Tag = Nothing
            Me.Cursor = Cursors.Default
            bool_IsEventhandlerActive = True
        End Try
    End Sub

#End Region

#Region "Métodos privados"

    ''' <summary>
    ''' Order matters: the combo is filled before a preselected group is assigned to it, and the
    ''' grid is bound before that selection fires and selects rows.
    ''' </summary>
    Private Sub LoadData()
        LoadProjectsGroupsList()
        LoadData_GroupsOrProjects()

        gc_ClientesProyectos.DataSource = ConfigInfo.ProjectsConfigList
        gc_ClientesProyectos.RefreshDataSource()

        ' Preselects only when the name matches an existing group; checking the box enters group
        ' mode, and assigning SelectedItem fires SelectedIndexChanged, which selects that group's
        ' rows.
        If Not String.IsNullOrWhiteSpace(ProjectsGroupSelected) AndAlso ConfigInfo.ProjectsGroupsList.Find(Function(x) x.GroupName = ProjectsGroupSelected) IsNot Nothing Then
            ckeb_VariosEmisores.Checked = True
            cmbe_seleccionGrupo.SelectedItem = ProjectsGroupSelected
        End If

        ' Hooked only after the initial selection, so clearing and reselecting rows during load
        ' cannot overwrite the preselected group's code list.
        AddHandler YView.SelectionChanged, AddressOf YView_SelectionChanged

        ' Lets pending UI messages run before Load returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' List mode: entry fields cleared and disabled, splitter collapsed and the two list buttons
    ''' enabled; LoadRegistrarClienteProyecto is its exact opposite.
    ''' </summary>
    Private Sub LoadClientesProyectosList()
        edt_NombreGrupo.Enabled = False
        edt_NombreGrupo.Text = String.Empty

        edt_RFC.Enabled = False
        lkp_ProyectsId.Enabled = False
        edt_RFC.Text = String.Empty
        lkp_ProyectsId.EditValue = Nothing

        SplitterItem1.IsCollapsed = True
        bt_DeseleccionarTodos.Enabled = True
        bt_SeleccionarTodos.Enabled = True
    End Sub

    ''' <summary>
    ''' Entry mode: fields cleared and enabled, splitter expanded and list buttons disabled, which
    ''' is the state that ckeb_VariosEmisores_CheckedChanged tests.
    ''' </summary>
    Private Sub LoadRegistrarClienteProyecto()
        edt_NombreGrupo.Enabled = True
        edt_NombreGrupo.Text = String.Empty

        edt_RFC.Enabled = True
        lkp_ProyectsId.Enabled = True
        edt_RFC.Text = String.Empty
        lkp_ProyectsId.EditValue = Nothing

        SplitterItem1.IsCollapsed = False
        bt_DeseleccionarTodos.Enabled = False
        bt_SeleccionarTodos.Enabled = False
        edt_NombreGrupo.Focus()
    End Sub

    ''' <summary>
    ''' Carga los datos de los proyectos
    ''' </summary>
    Private Sub LoadData_GroupsOrProjects()
        ' Fills the project-id lookup from CLS_Project.DeserializeProjects as a two-column table
        ' of Id and Nombre.
        Dim objReadingProjects As New Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project
        Dim ProjectInfoList As List(Of CLS_ProjectInfo) = objReadingProjects.DeserializeProjects()

        ' With a null or empty project list, the lookup keeps whatever data source it already had.
        If ProjectInfoList IsNot Nothing AndAlso ProjectInfoList.Count > 0 Then
            Dim dtProjects As New DataTable
            dtProjects.Columns.Add("Id", GetType(Integer))
            dtProjects.Columns.Add("Nombre", String.Empty.GetType)

            For Each Item In ProjectInfoList
                dtProjects.Rows.Add(Item.Id, Item.ConfigurationName)
            Next

            lkp_ProyectsId.Properties.DataSource = dtProjects
            lkp_ProyectsId.Properties.ValueMember = "Id"
            ' Value and display are both Id, so the editor shows the number that the add handler
            ' reads and converts with CInt.
            lkp_ProyectsId.Properties.DisplayMember = "Id"
            lkp_ProyectsId.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ' One visible row per project, so five projects show five rows without scrolling.
            lkp_ProyectsId.Properties.DropDownRows = ProjectInfoList.Count
            lkp_ProyectsId.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
            ' Auto-complete searches the column at index 1, the second column, rather than the
            ' displayed Id.
            lkp_ProyectsId.Properties.AutoSearchColumnIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo items from the group names; any error is rethrown with its message for
    ''' the calling handler to show.
    ''' </summary>
    Private Sub LoadProjectsGroupsList()
        Try
            cmbe_seleccionGrupo.Properties.Items.Clear()

            If ConfigInfo IsNot Nothing Then

                If ConfigInfo.ProjectsGroupsList.Count > 0 Then
                    For Each GroupItem As CLS_MultiCompanyConfigInfo.ProjectGroupInfo In ConfigInfo.ProjectsGroupsList
                        cmbe_seleccionGrupo.Properties.Items.Add(GroupItem.GroupName)
                    Next
                End If

            End If

        Catch ex As Exception
            Throw New Exception($"Ocurrio el siguiente error al llenar el combo de grupos de clientes-proyectos. {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the combo's selected item back to its group object by trimmed exact name; returns
    ''' Nothing when nothing is selected or no group has that name.
    ''' </summary>
    Private Function GetProjectsGroupSelected() As CLS_MultiCompanyConfigInfo.ProjectGroupInfo
        If cmbe_seleccionGrupo.SelectedItem Is Nothing OrElse String.IsNullOrWhiteSpace(cmbe_seleccionGrupo.SelectedItem.ToString) Then Return Nothing

        Dim strgroupselected As String = cmbe_seleccionGrupo.SelectedItem.ToString.Trim
        Return ConfigInfo.ProjectsGroupsList.Find(Function(x) x.GroupName = strgroupselected)
    End Function

    ''' <summary>
    ''' ClearSelection comes first so rows from an earlier group do not stay selected; a group with
    ''' codes A and C over rows A, B, C selects rows 0 and 2.
    ''' </summary>
    Private Sub LoadGroupsClientesProyectosList()
        Try
            YView.ClearSelection()

            Dim ProjectGroupSelected = GetProjectsGroupSelected()
            If ProjectGroupSelected IsNot Nothing Then
                ' Runs over visible row indexes from 0 to RowCount - 1, matching each row's Code
                ' against the group's list and skipping rows without a code.
                For index As Integer = 0 To YView.RowCount - 1

                    Dim objItem As CLS_MultiCompanyConfigInfo.ProjectConfigInfo = TryCast(YView.GetRow(index), CLS_MultiCompanyConfigInfo.ProjectConfigInfo)
                    If objItem IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(objItem.Code) AndAlso ProjectGroupSelected.ProjectsCodeList.Contains(objItem.Code) Then
                        YView.SelectRow(index)
                    End If

                Next
            End If

            ' Updated last, after the rows are selected; the SelectionChanged handler relies on
            ' this order.
            Me.ProjectsGroupSelected = If(ProjectGroupSelected Is Nothing OrElse String.IsNullOrWhiteSpace(ProjectGroupSelected.GroupName), Nothing, ProjectGroupSelected.GroupName)
        Catch ex As Exception
            Throw New Exception($"Ocurrio el siguiente error al llenar el grid de clientes y proyectos. {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Collects the codes of the selected project rows without duplicates: selected rows with codes
    ''' A, A and C give A, C, and group rows and blank codes are skipped.
    ''' </summary>
    Private Function GetProjectsCodeSelectedList() As List(Of String)
        Try
            Dim ProjectsCodeList As New List(Of String)
            For Each rowIndex In YView.GetSelectedRows()
                If Not YView.IsGroupRow(rowIndex) Then
                    Dim objItem As CLS_MultiCompanyConfigInfo.ProjectConfigInfo = TryCast(YView.GetRow(rowIndex), CLS_MultiCompanyConfigInfo.ProjectConfigInfo)
                    If objItem IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(objItem.Code) AndAlso Not ProjectsCodeList.Contains(objItem.Code) Then
                        ProjectsCodeList.Add(objItem.Code)
                    End If
                End If
            Next
            Return ProjectsCodeList
        Catch ex As Exception
            Throw New Exception($"Ocurrio el siguiente error al obtener los proyectos seleccionados. {ex.Message}")
        End Try
    End Function

#End Region

#Region "Métodos públicos"

    ''' <summary>
    ''' Replaces ConfigInfo with the stored configuration; call it before the control loads so the
    ''' stored data is shown.
    ''' </summary>
    Public Sub LoadConfig()
        Try
            ConfigInfo = CLS_MultiCompanyConfigInfo.LoadConfig()

        Catch ex As Exception
            ' The new exception carries only the original message text, not the original
            ' exception.
            Throw New Exception($"Ocurrio el siguiente error al cargando la configuración de MultiCuenta. {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Persists the current ConfigInfo, including groups and projects edited in place by the
    ''' handlers above.
    ''' </summary>
    Public Sub SaveConfig()
        Try
            CLS_MultiCompanyConfigInfo.SaveConfig(ConfigInfo)

        Catch ex As Exception
            Throw New Exception($"Ocurrio el siguiente error al guardar la configuración de MultiCuenta. {ex.Message}")
        End Try
    End Sub

#End Region


End Class
