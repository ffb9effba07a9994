' Drives a DevExpress wizard form that collects contact and license data, lets the user assign
' parent accounting accounts to client and product accounts, and then runs an update pipeline.
' Load reads the company data and the two parent accounts, then builds the grid datasets. The
' contact page fills oCapChangRequest and the license page checks the serial key. The assignment
' buttons write the chosen parent into the grid rows and, for clients, into per-account session
' objects. The last page runs the pipeline: create accounts from those sessions, derive new
' product account keys, download catalogs, register the serial key and send the change request.
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Public Class xFEC114010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
    ''' <summary>
    ''' Built by the contact page's forward validation and sent by SaveMemoryList, so that page must
    ''' pass before the final page runs.
    ''' </summary>
    Dim oCapChangRequest As CLS_CapturaCambioV33INFO
    ''' <summary>
    ''' Parent (mayor) accounts read from the general configuration in CargaCuentasMadre; their key
    ''' and NivelSum drive the account filters and the default text of the selector editors.
    ''' </summary>
    Dim CtasClientesBook As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo
    Dim CtasProductosBook As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo
    ''' <summary>
    ''' Help tables for the two account selectors: clones of ocbDataSet's header table holding only
    ''' the rows under each parent, used by the F4 help and by the Leave checks.
    ''' </summary>
    Dim CtnClientesDt, CtnProductosDt As New DataTable
    ''' <summary>
    ''' bsClientesDset and bsProductosDset back the two grids, and their rows receive the assigned
    ''' parent; ocbDataSet holds every candidate account under both parents and is where a typed key
    ''' is looked up.
    ''' </summary>
    Dim bsClientesDset, bsProductosDset, ocbDataSet As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
    Dim gridCheckMarksSelectionClientes, gridCheckMarksSelectionProductos As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' VB Collection keyed by the parent account code, one CLS_SESS_VARS per distinct code; filled
    ''' by AlmacenarVariableDeSesion and consumed (1-based) by CreatenewEDutyAccounts.
    ''' </summary>
    Private cxcSessionVars As New Collection
    Private _cxcSessionId As New List(Of String)
    Private _project As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
    Private _bCompletado As Boolean
    Private _sCxCConnString As String
    Private _bAsignarCuentasCxC As Boolean
    Private _sProjectCode As String

    ''' <summary>
    ''' Defaults take effect only if the caller does not overwrite AsignarCuentas or ProjectCode
    ''' before the form loads, because Load reads both.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _bAsignarCuentasCxC = True
        _sProjectCode = "IfrsCxC"
    End Sub

    ''' <summary>
    ''' Delegates to the serial-key user control, so setting the proxy here replaces the one that
    ''' control uses for validation.
    ''' </summary>
    Public Property LicenseServiceProxy As LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
        Get
            Return ValidateSatelliteSerialKeyXtraUserControl1.LicenseServiceProxy
        End Get
        Set(value As LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy)
            ValidateSatelliteSerialKeyXtraUserControl1.LicenseServiceProxy = value
        End Set
    End Property

    Public Property Project As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
        Get
            Return _project
        End Get
        Set(value As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo)
            _project = value
        End Set
    End Property

    Public Property Completado As Boolean
        Get
            Return _bCompletado
        End Get
        Set(value As Boolean)
            _bCompletado = value
        End Set
    End Property

    ''' <summary>
    ''' Used by every account and department BAL in this form; it must be set before Load, because
    ''' CargaCuentasMadre reads it there.
    ''' </summary>
    Public Property CxCConnectionString As String
        Get
            Return _sCxCConnString
        End Get
        Set(value As String)
            _sCxCConnString = value
        End Set
    End Property

    ''' <summary>
    ''' When False, Load hides both assignment pages and the pipeline skips account creation and
    ''' association.
    ''' </summary>
    Public Property AsignarCuentas As Boolean
        Get
            Return _bAsignarCuentasCxC
        End Get
        Set(value As Boolean)
            _bAsignarCuentasCxC = value
        End Set
    End Property

    Public Property ProjectCode As String
        Get
            Return _sProjectCode
        End Get
        Set(value As String)
            _sProjectCode = value
        End Set
    End Property

#Region "Wizard Handlers"

    ''' <summary>
    ''' Any exception in the load sequence is only shown in a message box, so the form can still
    ''' open with the grid datasets left unset.
    ''' </summary>
    Private Sub xWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            ' This check box is only ever checked by code when the completion page commits; it is
            ' disabled so the user cannot set it.
            CheckEdit1.Enabled = False

            ' A ProjectCode other than the two cases leaves the serial-key control's program code
            ' and product address untouched.
            Select Case ProjectCode
                Case "IfrsCxC"
                    ValidateSatelliteSerialKeyXtraUserControl1.ProgramCode = "IfrsCxC"
                    ValidateSatelliteSerialKeyXtraUserControl1.ProductUrl = "www.licencias.example/satellites/solicitud-licencias"
                Case "IVACaja"
                    ValidateSatelliteSerialKeyXtraUserControl1.ProgramCode = "IVACaja"
                    ValidateSatelliteSerialKeyXtraUserControl1.ProductUrl = "www.licencias.example/satellites/actualizacion-cfdi-33-resico-compras-ventas"
            End Select

            ' Reset here and set True only after every step of the final page succeeds.
            Completado = False
            Dim cls As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
            Dim ent As New CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo

            ent = cls.GetCompaniaInfo()

            TextEdit7.Text = ent.Rfc
            TextEdit8.Text = ent.RazonSocial

            ' The serial and project code shown here become Licencia and IdProyecto of the change
            ' request on the contact page.
            TextEdit2.Text = EVRERA.GLOBAL.CONFIG.LicenseSerial
            TextEdit11.Text = EVRERA.GLOBAL.CONFIG.ProjectCode
            ' Item 0 is disabled and item 1 preselected, so only the second option can be chosen.
            RadioGroup1.Properties.Items(0).Enabled = False
            RadioGroup1.SelectedIndex = 1

            ValidateSatelliteSerialKeyXtraUserControl1.Enabled = True

            ' Must run before the AsignarCuentas block, which reads CtasClientesBook and
            ' CtasProductosBook set by it.
            CargaCuentasMadre()

            If AsignarCuentas Then
                SelectedCuentasClientes.Text = CtasClientesBook.CveCtaContable
                ' Empty criteria; the two extra columns receive the assigned parent key
                ' (CveCtaGasto) and its description (Telefono) when the assignment buttons run.
                bsClientesDset = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(Book_Name:="CtasClientes", TableSQLCriteria:="")
                bsClientesDset.HeaderTable.Columns.Add("CveCtaGasto")
                bsClientesDset.HeaderTable.Columns.Add("Telefono")
                ' Adds a check column to the grid; VisibleIndex 1 places it second, and the
                ' buttons read the checked rows through this helper.
                gridCheckMarksSelectionClientes = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(GridViewCtasClientes)
                gridCheckMarksSelectionClientes.CheckMarkColumn.VisibleIndex = 1

                SelectedCuentasProductos.Text = CtasProductosBook.CveCtaContable
                bsProductosDset = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(Book_Name:="CtasProductos", TableSQLCriteria:="")
                bsProductosDset.HeaderTable.Columns.Add("CveCtaGasto")
                bsProductosDset.HeaderTable.Columns.Add("Telefono")
                gridCheckMarksSelectionProductos = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(GridViewCtasProductos)
                gridCheckMarksSelectionProductos.CheckMarkColumn.VisibleIndex = 1
            Else
                ' Without assignment both account pages are hidden and the closing message points
                ' the user to the account editor instead.
                CuentasClientesWP.Visible = False
                CuentasProductosWP.Visible = False
                lblMensajeTarea.Text = String.Format("No se asignaron cuentas contables en este plan por favor utilice el editor de cuentas contables de {0} para asignarle una cuenta contable.", "Facturak")
            End If

        Catch ex As Exception
            MessageBox.Show($"[xMOD_0002_FRM.Load] {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and each later check requires e.Valid to still be True, so only the
    ''' first problem is reported; for example, an empty contact name hides an invalid e-mail.
    ''' </summary>
    Private Sub WizardControl1_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles DownloadWizardPage_InstallCxCCatalogs.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            Try
                '//Valida controles
                Dim mensaje As String = String.Empty
                If String.IsNullOrEmpty(TextEdit6.Text.Trim) Then
                    mensaje = "Es necesario proporcionar un nombre de contacto."
                    e.Valid = False
                End If

                If e.Valid AndAlso String.IsNullOrEmpty(TextEdit4.Text.Trim) Then
                    mensaje = "Es necesario proporcionar un correo electrónico de contacto."
                    e.Valid = False
                End If

                If e.Valid AndAlso Not EVRERA.BusinessLayer.CLS_Email.IsValidEmailAddress(TextEdit4.Text.Trim) Then
                    mensaje = "El correo electrónico no cuenta con una estructura de correo válida."
                    e.Valid = False
                End If

                If e.Valid AndAlso String.IsNullOrEmpty(TextEdit3.Text.Trim) Then
                    mensaje = "Es necesario proporcionar un distribuidor TIA."
                    e.Valid = False
                End If

                ' Only free-text contact fields go through sqlEscape; RFC and name come from the
                ' company record loaded in Load.
                If e.Valid Then
                    oCapChangRequest = New CLS_CapturaCambioV33INFO
                    oCapChangRequest.RFC = TextEdit7.Text
                    oCapChangRequest.Nombre = TextEdit8.Text
                    oCapChangRequest.NombreContacto = EVRERA.Funciones.sqlEscape(TextEdit6.Text)
                    oCapChangRequest.Telefono = EVRERA.Funciones.sqlEscape(TextEdit5.Text)
                    oCapChangRequest.Correo = EVRERA.Funciones.sqlEscape(TextEdit4.Text)
                    oCapChangRequest.Distribuidor = EVRERA.Funciones.sqlEscape(TextEdit3.Text)
                    oCapChangRequest.IdLicencia = EVRERA.GLOBAL.CONFIG.LicenseCode
                    oCapChangRequest.Licencia = TextEdit2.Text
                    oCapChangRequest.IdProyecto = TextEdit11.Text
                    oCapChangRequest.Usuario = EVRERA.GLOBAL.gUsuario.Iniciales
                    oCapChangRequest.Mensaje = "Cambios tecnología 3.3 Actualización de Regímenes Fiscales."

                Else
                    MessageBox.Show(mensaje, NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show($"[xWizard.WizardControl1_PageValidating] {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Valid = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' bEnableEvents guards against re-entry while the check runs; Finally always restores it and
    ''' clears the status message.
    ''' </summary>
    Private Sub ValidateSatelliteSerialKeyXtraUserControl1_LicenseValidating_ValidateLicenseType(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles ActivarLicenciaWP.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            If Me.bEnableEvents Then
                Me.bEnableEvents = False
                Try

                    SetProgramMessage("Verificando información ...")

                    Me.Cursor = Cursors.Default

                    ' e.Valid is set False before the throw so the wizard stays on the page; the
                    ' throw only routes the text to the message box in Catch.
                    If Not (ValidateSatelliteSerialKeyXtraUserControl1.IsValid) Then

                        e.Valid = False
                        Throw New Exception("No se ha especificado una licencia válida")

                    End If
                Catch ex As System.Exception

                    MessageBox.Show(ex.Message)
                    Me.Cursor = Cursors.Default
                Finally
                    Me.SetProgramMessage(String.Empty)
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub

#End Region
#Region "Cuentas Contables Módule"

    ''' <summary>
    ''' Runs when the license page is committed, so the grids are rebound and their check marks
    ''' cleared each time the user moves forward from it.
    ''' </summary>
    Private Sub CuentasClientesWP_PageEnter(sender As Object, e As EventArgs) Handles ActivarLicenciaWP.PageCommit
        Try
            If AsignarCuentas Then

                gridCheckMarksSelectionClientes.ClearSelection()
                GridControlCtasClientes.DataSource = bsClientesDset.HeaderTable
                gridCheckMarksSelectionProductos.ClearSelection()
                GridControlCuentasProductos.DataSource = bsProductosDset.HeaderTable
            End If
        Catch ex As Exception
            MessageBox.Show($"[xFEC114010.page_GetNewCxCTypes.PageEnter] {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' For each checked client row, finds the same IdCta row in the grid dataset, looks up the
    ''' typed parent key in ocbDataSet, copies its CveCta and Descripcion into the row and records
    ''' the IdCta in the session for that key.
    ''' </summary>
    Private Sub btnIniciar_CreateAccountsResult(sender As Object, e As EventArgs) Handles btnIniciarCuentasClientes.Click
        Try
            If AsignarCuentas Then
                ' An empty parent key shows the warning; a key with no checked rows does nothing
                ' at all.
                If Not String.IsNullOrEmpty(SelectedCuentasClientes.Text.ToString()) Then


                    If Not (gridCheckMarksSelectionClientes Is Nothing) AndAlso gridCheckMarksSelectionClientes.SelectedCount > 0 Then
                        If MessageBox.Show($"¿Desea asignar la cuenta contable {SelectedCuentasClientes.Text} a las cuentas seleccionadas?", String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ProgressPanelCuentasClientes.Visible = True
                            ' Counts from 0 to SelectedCount - 1; the progress text shows i + 1,
                            ' so three checked rows display [1/3], [2/3], [3/3].
                            For i As Integer = 0 To gridCheckMarksSelectionClientes.SelectedCount - 1
                                Dim dr(), newDrv() As DataRow
                                Dim dRow As DataRowView
                                Dim Idcta As Integer
                                ProgressPanelCuentasClientes.Description = $"[{(i + 1).ToString()}/{gridCheckMarksSelectionClientes.SelectedCount.ToString()}]"
                                dRow = TryCast(gridCheckMarksSelectionClientes.GetSelectedRow(i), DataRowView)
                                Idcta = CType(dRow("IdCta"), Integer)
                                ' The filter takes IdCta as a number; when no row matches, or the
                                ' parent key is absent from ocbDataSet, that row is skipped with
                                ' no message.
                                dr = bsClientesDset.HeaderTable.Select(String.Format("IdCta = {0}", Idcta))
                                If Not (dr Is Nothing) AndAlso dr.Length > 0 Then
                                    newDrv = ocbDataSet.HeaderTable.Select($"CveCta = '{SelectedCuentasClientes.Text}'")
                                    If Not (newDrv Is Nothing) AndAlso newDrv.Length > 0 Then
                                        dr(0).BeginEdit()
                                        dr(0)("CveCtaGasto") = newDrv(0)("CveCta")
                                        dr(0)("Telefono") = newDrv(0)("Descripcion")
                                        dr(0).EndEdit()
                                        ' Groups this IdCta under the parent code;
                                        ' CreatenewEDutyAccounts later creates accounts once per
                                        ' distinct parent.
                                        AlmacenarVariableDeSesion(newDrv(0)("CveCta"), Idcta.ToString())
                                    End If
                                End If
                                ' Lets the progress panel repaint between rows while the loop runs
                                ' on the UI thread.
                                Application.DoEvents()
                            Next
                            ' Clearing the selection and resetting the data source refreshes the
                            ' grid with the edited rows.
                            gridCheckMarksSelectionClientes.ClearSelection()
                            GridControlCtasClientes.DataSource = bsClientesDset.HeaderTable
                            ProgressPanelCuentasClientes.Visible = False
                        End If
                    End If
                Else
                    MessageBox.Show("Debe de seleccionar al menos una cuenta contable.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ProgressPanelCuentasClientes.Visible = False
            MessageBox.Show($"[xFEC114010.btnIniciarCuentasClientes]{ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the client button, applied to the product grid and its selector, but with no
    ''' session call and no DoEvents in the loop: these rows are only edited here and are read later
    ''' by DoCxCAssociation.
    ''' </summary>
    Private Sub btnIniciarProductos_CreateAccountsResult(sender As Object, e As EventArgs) Handles btnIniciarCuentasProductos.Click
        Try
            If AsignarCuentas Then
                If Not String.IsNullOrEmpty(SelectedCuentasProductos.Text.ToString()) Then


                    If Not (gridCheckMarksSelectionProductos Is Nothing) AndAlso gridCheckMarksSelectionProductos.SelectedCount > 0 Then
                        If MessageBox.Show($"¿Desea asignar la cuenta contable {SelectedCuentasProductos.Text} a los proveedores seleccionados?", String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ProgressPanelCuentasProductos.Visible = True
                            For i As Integer = 0 To gridCheckMarksSelectionProductos.SelectedCount - 1
                                Dim dr(), newDrv() As DataRow
                                Dim dRow As DataRowView
                                Dim Idcta As Integer
                                ProgressPanelCuentasProductos.Description = $"[{(i + 1).ToString()}/{gridCheckMarksSelectionProductos.SelectedCount.ToString()}]"
                                dRow = TryCast(gridCheckMarksSelectionProductos.GetSelectedRow(i), DataRowView)
                                Idcta = CType(dRow("IdCta"), Integer)
                                dr = bsProductosDset.HeaderTable.Select(String.Format("IdCta = {0}", Idcta))
                                If Not (dr Is Nothing) AndAlso dr.Length > 0 Then
                                    newDrv = ocbDataSet.HeaderTable.Select($"CveCta = '{SelectedCuentasProductos.Text}'")
                                    If Not (newDrv Is Nothing) AndAlso newDrv.Length > 0 Then
                                        dr(0).BeginEdit()
                                        dr(0)("CveCtaGasto") = newDrv(0)("CveCta")
                                        dr(0)("Telefono") = newDrv(0)("Descripcion")
                                        dr(0).EndEdit()
                                    End If
                                End If
                            Next
                            gridCheckMarksSelectionProductos.ClearSelection()
                            GridControlCuentasProductos.DataSource = bsProductosDset.HeaderTable
                            ProgressPanelCuentasProductos.Visible = False
                        End If
                    End If
                Else
                    MessageBox.Show("Debe de seleccionar al menos una cuenta contable.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ProgressPanelCuentasProductos.Visible = False
            MessageBox.Show($"[eFacturasAcoWin.btnIniciarProductos_CreateAccountsResult]{ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Select with an empty filter returns every row, so moving forward is blocked whenever the
    ''' product table holds any row.
    ''' </summary>
    Private Sub CuentasProductosWP_ValidatingPage1(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles CuentasProductosWP.PageValidating
        If AsignarCuentas Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                Try
                    Dim dr() As DataRow
                    dr = bsProductosDset.HeaderTable.Select($"")
                    If Not (dr Is Nothing) AndAlso dr.Length > 0 Then
                        e.Valid = False
                        MessageBox.Show("Es necesario asignar las cuentas TIER para las cuentas creadas.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    MessageBox.Show($"[xFEC114010.CuentasProductosWP_ValidatingPage1] {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Valid = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The final page runs the whole pipeline in a fixed order: create accounts, associate
    ''' products, download catalogs, register the serial key and send the change request. Any step
    ''' returning False is turned into an exception, which keeps the wizard on this page with
    ''' Completado False; steps that already ran are not undone here.
    ''' </summary>
    Private Sub page_UpdateTablesCatalogs_ValidatingPage1(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles RetencionesWP.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            Try
                ' Answering No keeps the wizard on this page without running any step.
                If (MessageBox.Show("¿Desea actualizar los Catálogos CFDi 3.3 Regimen Fiscal?", NOMBRE_MINETRA, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    ProgressPanelCtnRetHON.Visible = True
                    Application.DoEvents()
                    ' Account creation must precede association, and both depend on the parent
                    ' keys assigned on the earlier pages.
                    If AsignarCuentas Then
                        ProgressPanelCtnRetHON.Caption = "Creación de Cuentas de Clientes"
                        If Not (CreatenewEDutyAccounts()) Then
                            Throw New Exception("No se han podido crear las cuentas contables.")
                        End If
                        Application.DoEvents()
                        ProgressPanelCtnRetHON.Caption = "Asociando relaciones"
                        If Not DoCxCAssociation() Then
                            Throw New Exception("No se han podido crear las relaciones de cuentas con facturas.")
                        End If

                        Application.DoEvents()

                    End If

                    ProgressPanelCtnRetHON.Caption = "Incorporar Catálogos"
                    If Not DownloadCatalogosCFD33() Then
                        Throw New Exception("Error la incorporar los catalogos del CFDi 3.3 Regimen Fiscal.")
                    End If
                    Application.DoEvents()

                    ProgressPanelCtnRetHON.Caption = "Definicíon de Usuario"

                    If Not DownloadusercCFD33() Then
                        Throw New Exception("Error la incorporar catalogo.")
                    End If
                    Application.DoEvents()

                    ProgressPanelCtnRetHON.Caption = "Registro de cambios"

                    If Not SaveMemoryList() Then
                        Throw New Exception("No se ha podido registrar la solicitud de cambios.")
                    End If
                    Application.DoEvents()

                    ' Reached only after every step returns True.
                    Completado = True

                    SetProgramMessage(String.Empty)
                    ProgressPanelCtnRetHON.Visible = False

                    'Esta parte del código podra eliminarse después de un año de uso de la 
                    'versión actualizada en producción.

                    If ProjectCode = "IfrsCxC" Then
                        ' Runs only for the IfrsCxC project and only after all steps succeeded.
                        Dim mrc = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ReceivedComprobanteBAL
                        mrc.VerifySeriePAG()
                    End If

                Else
                    e.Valid = False
                End If
            Catch ex As Exception
                ' Hiding the panel here matters because an exception skips the normal hide after
                ' the last step.
                ProgressPanelCtnRetHON.Visible = False
                MessageBox.Show(ex.Message, NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Valid = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marks completion visibly by checking the disabled box when the last page is committed.
    ''' </summary>
    Private Sub Complete_Wiz_Page_PageCommit(sender As Object, e As EventArgs) Handles Complete_Wiz_Page.PageCommit
        CheckEdit1.Checked = True
    End Sub

    ''' <summary>
    ''' Walks the 1-based session collection; for each parent code it calls AltaCuentaBySCR with
    ''' that session's id and then closes the session. Only the client assignment fills this
    ''' collection, so with no client assignments it returns True without work.
    ''' </summary>
    Private Function CreatenewEDutyAccounts() As Boolean
        Try
            For i As Integer = 1 To cxcSessionVars.Count
                Dim tableSetup As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL
                Dim sSessionID As String
                sSessionID = CType(cxcSessionVars(i), CoreFoundation.eBook.CLS_SESS_VARS).getSessionId()
                tableSetup.AltaCuentaBySCR(sSessionID, String.Empty)
                CType(cxcSessionVars(i), CoreFoundation.eBook.CLS_SESS_VARS).closeSession()
            Next
            Return True
        Catch ex As Exception
            ' Rethrown exceptions reach the caller's Catch, so this function either returns True
            ' or throws.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' For every product row, reads the assigned parent from CveCtaGasto, derives the next free key
    ''' after it, saves a new level-8 account under that key and writes the key and department into
    ''' the row; bsProductosDset.Update then persists the edited rows.
    ''' </summary>
    Private Function DoCxCAssociation() As Boolean
        Try
            Dim iteCtas As CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL
            Dim newcta As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo
            Dim oldcta As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo
            Dim row As DataRow
            Dim Cont As Integer
            Dim CveEquivalencia As String = String.Empty
            Dim Dtable As DataTable
            Dim SubTotal As Integer

            ' The department whose name matches 'Cuentas Comunes' supplies CveDepto; if none
            ' exists, the empty Catch leaves CveEquivalencia as an empty string.
            Dtable = CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_DepartamentoBAL.GetSimpleHelpTable(CxCConnectionString)
            If Not (Dtable Is Nothing) Then
                Try
                    CveEquivalencia = Dtable.Select("Departamento like 'Cuentas Comunes'")(0)("CveCta").ToString
                Catch
                End Try
            End If

            iteCtas = New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL With {.ConnectionString = CxCConnectionString}
            SetProgramMessage("Asociando relaciones")
            Cont = 1

            ' Counted before the loop so the progress text reads [1/N] through [N/N].
            SubTotal = bsProductosDset.HeaderTable.Rows.Count
            For Each row In bsProductosDset.HeaderTable.Rows
                ProgressPanelCtnRetHON.Description = $"[{Cont.ToString}/{SubTotal.ToString}]"
                Application.DoEvents()

                Cont += 1

                newcta = New CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo
                ' The parent's full record is needed because DefineAccountKey counts upward from
                ' its key and Save receives it as the previous account.
                oldcta = iteCtas.GetCuentaInfo((row("CveCtaGasto").ToString))

                newcta.CveCtaContable = DefineAccountKey(oldcta)
                ' The account type is the first digit of the key, so a derived key of 41020005
                ' gives type 4.
                newcta.TipoCuenta = CShort(newcta.CveCtaContable.Substring(0, 1))
                newcta.NivelSum = 8
                newcta.Descripcion = row("Descripcion").ToString
                newcta.CveCtaEquivalencia = String.Empty
                newcta.CategoriaCuenta = String.Empty
                ' A key that already exists skips both the save and the row update, leaving that
                ' row's CveCta unchanged.
                If (iteCtas.GetCuentaInfo(newcta.CveCtaContable) Is Nothing) Then
                    iteCtas.Save(newcta, oldcta)
                    row.BeginEdit()
                    row("CveCta") = newcta.CveCtaContable
                    row("CveDepto") = CveEquivalencia
                    row.EndEdit()
                End If
            Next

            bsProductosDset.Update()
            SetProgramMessage(String.Empty)
            Return True

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Returns False instead of throwing, after showing its own message; the caller then raises its
    ''' generic catalog error.
    ''' </summary>
    Private Function DownloadCatalogosCFD33() As Boolean

        Try

            SetProgramMessage("Actualizando Catalogos CFDi 3.3 de regimen fiscal ...")
            ProgressPanelCtnRetHON.Description = "Bajando Catalogos CFDi 3.3 de regimen fiscal"

            Dim _cfdi33 As New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_CFDIMaster

            ' The form is passed to the download call.
            _cfdi33.DescargarCatalogosCfdi33(Me)

            SetProgramMessage(String.Empty)

            Return True

        Catch ex As Exception

            MessageBox.Show($"Error al descargar el catalogo {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Recreates the license proxy, loads the project from the configured code and, when the
    ''' serial-key control holds a valid key, registers that key remotely and locally. It returns
    ''' False when there is no valid key, and also when the project is not found: the message is
    ''' shown, execution falls out of the Try and the function returns the default False.
    ''' </summary>
    Private Function DownloadusercCFD33() As Boolean

        Try

            LicenseServiceProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()

            LicenseServiceProxy.LicenseServiceActive()

            ' CInt throws on a non-numeric project code; the exception is rethrown to the caller.
            Project = LicenseServiceProxy.GetProject(CInt(EVRERA.GLOBAL.CONFIG.ProjectCode))

            If Not (Project Is Nothing) Then

                Dim sSerialKey As String = String.Empty

                If ValidateSatelliteSerialKeyXtraUserControl1.IsValid Then

                    sSerialKey = ValidateSatelliteSerialKeyXtraUserControl1.SerialKey

                End If

                SetProgramMessage("Actualizando Licencia ...")
                ProgressPanelCtnRetHON.Description = "Ganerando Licencia"

                If Not String.IsNullOrEmpty(sSerialKey) Then

                    If LicenseServiceProxy Is Nothing Then

                        LicenseServiceProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                        LicenseServiceProxy.LicenseServiceActive()

                    End If

                    ' Both registrations use the fixed program code IfrsCxC whatever ProjectCode
                    ' holds.
                    LicenseServiceProxy.RegisterSatelliteSerialKey(Project.Id, "IfrsCxC", sSerialKey)
                    Dim dbsatellite As New CoreFoundation.Chk_Net.BusinessLayer.CLS_SatelliteBAL
                    dbsatellite.RegisterSatelliteSerialKey("IfrsCxC", sSerialKey)

                Else

                    Return False

                End If

                'Success operation
                Return True

            Else

                MessageBox.Show("Error de licencia")

            End If

        Catch ex As Exception

            Throw ex

        Finally

            ' Finally always clears the status, resets the cursor and re-enables events, whichever
            ' path was taken.
            Me.SetProgramMessage(String.Empty)

            Me.Cursor = Cursors.Default

            Me.bEnableEvents = True

        End Try

    End Function

    ''' <summary>
    ''' Sends the request built on the contact page; the BAL's result becomes this function's
    ''' result.
    ''' </summary>
    Private Function SaveMemoryList() As Boolean
        Try
            SetProgramMessage("Registrando solicitud de cambios ...")
            ProgressPanelCtnRetHON.Description = "Enviando solicitud de cambios"

            Dim cls As New CLS_CapturaCambioV33BAL

            Return cls.SendInfo(oCapChangRequest)

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Starts one above the parent key and keeps adding one until the key is absent from the
    ''' account help table. For example, parent 11020003 with 11020004 already taken gives 11020005.
    ''' The key is converted with CDbl, so it must be numeric.
    ''' </summary>
    Private Function DefineAccountKey(ByVal otaccount As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo) As String
        Dim newMaxAccountKey As String
        Dim ctasbal As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL With {.ConnectionString = CxCConnectionString}
        Dim Dtable As DataTable
        Dim exitwhile As Boolean = True

        Dtable = ctasbal.GetSimpleHelpTable
        newMaxAccountKey = (CDbl(otaccount.CveCtaContable) + 1).ToString
        ' exitwhile is never changed, so the loop ends only through the Return in the Else branch.
        While exitwhile
            If Dtable.Select($"CveCta = '{newMaxAccountKey}'").Count > 0 Then
                newMaxAccountKey = (CDbl(newMaxAccountKey) + 1).ToString
            Else
                Return newMaxAccountKey
            End If
        End While

        Return newMaxAccountKey
    End Function

    ''' <summary>
    ''' Adds var (an IdCta) to the session for the parent code key, creating that session on first
    ''' use. It returns True when a new session was created and False when an existing one was
    ''' extended.
    ''' </summary>
    Private Function AlmacenarVariableDeSesion(key As String, var As String) As Boolean

        ' An empty collection and an unseen key are handled the same way: a new session is stored
        ' under key and receives the first variable.
        If cxcSessionVars.Count = 0 Then

            Dim cxcSess As New CoreFoundation.eBook.CLS_SESS_VARS

            cxcSessionVars.Add(cxcSess, key)

            cxcSess.putVar(var, key)

            Return True

        ElseIf Not (cxcSessionVars.Contains(key)) Then

            Dim cxcSess As New CoreFoundation.eBook.CLS_SESS_VARS

            cxcSessionVars.Add(cxcSess, key)

            cxcSess.putVar(var, key)

            Return True

        Else

            ' Repeated parent codes reuse the stored session, so several IdCta values collect
            ' under one code.
            CType(cxcSessionVars(key), CoreFoundation.eBook.CLS_SESS_VARS).putVar(var, key)

            Return False

        End If

    End Function

    ''' <summary>
    ''' Reads the configured parent accounts for clients and products, loads every account under
    ''' either prefix at the parent's NivelSum into ocbDataSet, then splits those rows into the
    ''' client and product help tables.
    ''' </summary>
    Private Sub CargaCuentasMadre()
        Try
            If AsignarCuentas Then
                Dim gralconfInfo As CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo
                Dim bsgralconf As New CoreFoundation.eBook.BusinessLayer.Sinf.CLS_GeneralConfigBAL With {.ConnectionString = CxCConnectionString}
                Dim ctasbal As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL With {.ConnectionString = CxCConnectionString}


                gralconfInfo = bsgralconf.GetEntityObject()

                ' If configuration or a parent account is missing, the dereference throws; the
                ' error is only shown and the two help tables stay empty.
                CtasClientesBook = ctasbal.GetCuentaInfo(gralconfInfo.CveCtaMayorClientes.ToString())
                CtasProductosBook = ctasbal.GetCuentaInfo(gralconfInfo.CveCtaMayorProdcts.ToString())
                ' For example, parent 1105 at NivelSum 3 matches keys beginning with 1105 whose
                ' NivelSum is 3; the product half adds its own prefix and level.
                Dim sqlstr As String = String.Format(" ( CveCta like '{0}%' and NivelSum = {1} )  or  ( CveCta like '{2}%' and NivelSum = {3} )", CtasClientesBook.CveCtaContable, CtasClientesBook.NivelSum, CtasProductosBook.CveCtaContable, CtasProductosBook.NivelSum)
                ocbDataSet = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(Book_Name:=ctasbal.Book_Name, TableSQLCriteria:=sqlstr)

                ' Clone copies only the schema, and ImportRow then copies the matching rows, so
                ' edits to the help tables do not touch ocbDataSet.
                CtnClientesDt = ocbDataSet.HeaderTable.Clone
                Dim row As DataRow()
                row = ocbDataSet.HeaderTable.Select($"CveCta like '{CtasClientesBook.CveCtaContable}%' and NivelSum = {CtasClientesBook.NivelSum}")
                Dim index As Integer
                For index = 0 To row.Length - 1
                    Dim arow As DataRow = row(index)
                    CtnClientesDt.ImportRow(arow)
                Next

                CtnProductosDt = ocbDataSet.HeaderTable.Clone
                Dim rowc As DataRow()
                rowc = ocbDataSet.HeaderTable.Select($"CveCta like '{CtasProductosBook.CveCtaContable}%' and NivelSum = {CtasProductosBook.NivelSum}")
                Dim indexc As Integer
                For indexc = 0 To rowc.Length - 1
                    Dim arow As DataRow = rowc(indexc)
                    CtnProductosDt.ImportRow(arow)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show($"[xFEC114010.CargaCuentasMadre]Descripcion: {ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both selectors: opens the F4 help over the given table and writes the chosen
    ''' CveCta into the sender's Text and Tag. sender is typed Object, so these member calls are
    ''' late-bound.
    ''' </summary>
    Private Sub CtasClientesAyuda(ByVal helpTable As DataTable, sender As Object)
        Try

            SetProgramMessage("Cargando Ayuda de Tabla")

            Dim dr As DataRow

            dr = EVRERA.Funciones.ayudaF4x_(helpTable, _
                                        String.Empty, _
                                        "Auxiliar ", _
                                        "CveCta", _
                                        "Cuenta", _
                                        "Descripcion", _
                                        "Descripción", _
                                        "Tipo", _
                                        "TipoCta", _
                                        String.Empty, _
                                        String.Empty)

            ' Closing the help without picking a row leaves the editor unchanged.
            If Not (dr Is Nothing) Then
                sender.Text = dr("CveCta").ToString.Trim
                sender.Tag = dr("CveCta")
            End If
        Catch ex As Exception
            MessageBox.Show($"[eFacturasAcoWin.CtasClientesAyuda]{ex.Message}", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Information)
            SetProgramMessage(String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Button click, double click and F4 all open the same help over the client table.
    ''' </summary>
    Private Sub SelectCuentasClientes(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SelectedCuentasClientes.ButtonClick
        CtasClientesAyuda(CtnClientesDt, sender)
    End Sub

    Private Sub SelectCuentasClientes_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles SelectedCuentasClientes.DoubleClick
        CtasClientesAyuda(CtnClientesDt, sender)
    End Sub

    Private Sub SelectCuentasClientes(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SelectedCuentasClientes.KeyDown
        If e.KeyCode = Keys.F4 Then
            CtasClientesAyuda(CtnClientesDt, sender)
        End If
    End Sub

    ''' <summary>
    ''' Rejects an empty editor and any key not found in the client help table, clearing the text
    ''' and returning focus so the user must enter a listed account.
    ''' </summary>
    Private Sub SelectCuentasClientes_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles SelectedCuentasClientes.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            MessageBox.Show("La Cuenta no debe de estar vacio.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Focus()
        ElseIf CtnClientesDt.Select($"CveCta = '{sender.Text.trim}'").Count = 0 Then
            MessageBox.Show("La Cuenta no es una Cuenta válida.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Text = String.Empty
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Product selector counterpart of the client handlers, searching the product help table
    ''' instead.
    ''' </summary>
    Private Sub SelectCuentasProductos(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SelectedCuentasProductos.ButtonClick
        CtasClientesAyuda(CtnProductosDt, sender)
    End Sub

    Private Sub SelectCuentasProductos_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles SelectedCuentasProductos.DoubleClick
        CtasClientesAyuda(CtnProductosDt, sender)
    End Sub

    Private Sub SelectCuentasProductos(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SelectedCuentasProductos.KeyDown
        If e.KeyCode = Keys.F4 Then
            CtasClientesAyuda(CtnProductosDt, sender)
        End If
    End Sub

    ''' <summary>
    ''' Same empty and membership checks as the client editor, against the product help table.
    ''' </summary>
    Private Sub SelectCuentasProductos_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles SelectedCuentasProductos.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            MessageBox.Show("La Cuenta no debe de estar vacio.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Focus()
        ElseIf CtnProductosDt.Select($"CveCta = '{sender.Text.trim}'").Count = 0 Then
            MessageBox.Show("La Cuenta no es una Cuenta válida.", NOMBRE_MINETRA, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Text = String.Empty
            sender.Focus()
        End If
    End Sub
#End Region
#Region "Test Module"

    ''' <summary>
    ''' Fills the four contact fields that the contact page checks, with values that pass those
    ''' checks.
    ''' </summary>
    Private Sub CargarDatosDePrueba()
        TextEdit6.Text = "Contacto de Prueba"
        TextEdit5.Text = "5500000000"
        TextEdit4.Text = "contacto@correo.example"
        TextEdit3.Text = "Distribuidor de Prueba"
    End Sub

#End Region

End Class
