<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC114010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim options As LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy = New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC114010))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.Welcome_Wiz_Page = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.DownloadWizardPage_InstallCxCCatalogs = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.Complete_Wiz_Page = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ActivarLicenciaWP = New DevExpress.XtraWizard.WizardPage()
        Me.ValidateSatelliteSerialKeyXtraUserControl1 = New LORVAVEX.MINETRA.WinForms.Chk_Net.Controls.ValidateSatelliteSerialKeyXtraUserControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.CuentasClientesWP = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressPanelCuentasClientes = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.GridControlCtasClientes = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCtasClientes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnIniciarCuentasClientes = New DevExpress.XtraEditors.SimpleButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SelectedCuentasClientes = New DevExpress.XtraEditors.ButtonEdit()
        Me.CuentasProductosWP = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressPanelCuentasProductos = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.GridControlCuentasProductos = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCtasProductos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnIniciarCuentasProductos = New DevExpress.XtraEditors.SimpleButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SelectedCuentasProductos = New DevExpress.XtraEditors.ButtonEdit()
        Me.RetencionesWP = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressPanelCtnRetHON = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.lblMensajeTarea = New System.Windows.Forms.Label()
        Me.CachedRpt_Fctrk_Retencion1 = New CachedRpt_Fctrk_Retencion()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.DownloadWizardPage_InstallCxCCatalogs.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Complete_Wiz_Page.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActivarLicenciaWP.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CuentasClientesWP.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.GridControlCtasClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCtasClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.SelectedCuentasClientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CuentasProductosWP.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControlCuentasProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCtasProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SelectedCuentasProductos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RetencionesWP.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New System.Drawing.Size(786, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.WizardControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(786, 499)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Copy_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "DocumentHS.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "CreditCardHS.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Key_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "jobAsc.gif")
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.Welcome_Wiz_Page)
        Me.WizardControl1.Controls.Add(Me.DownloadWizardPage_InstallCxCCatalogs)
        Me.WizardControl1.Controls.Add(Me.Complete_Wiz_Page)
        Me.WizardControl1.Controls.Add(Me.ActivarLicenciaWP)
        Me.WizardControl1.Controls.Add(Me.CuentasClientesWP)
        Me.WizardControl1.Controls.Add(Me.CuentasProductosWP)
        Me.WizardControl1.Controls.Add(Me.RetencionesWP)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "Finalizar"
        Me.WizardControl1.HelpText = "Ayuda"
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.Welcome_Wiz_Page, Me.DownloadWizardPage_InstallCxCCatalogs, Me.ActivarLicenciaWP, Me.CuentasClientesWP, Me.CuentasProductosWP, Me.RetencionesWP, Me.Complete_Wiz_Page})
        Me.WizardControl1.PreviousText = "Anterior"
        Me.WizardControl1.Size = New System.Drawing.Size(786, 499)
        Me.WizardControl1.Text = "Cargar Catálogos CFDI 3.3"
        '
        'Welcome_Wiz_Page
        '
        Me.Welcome_Wiz_Page.IntroductionText = "Bienvenido al asistente para incorporar nuevos Catálogos fiscales CFDi 3.3. "
        Me.Welcome_Wiz_Page.Name = "Welcome_Wiz_Page"
        Me.Welcome_Wiz_Page.ProceedText = "Para continuar, presione el botón siguiente"
        Me.Welcome_Wiz_Page.Size = New System.Drawing.Size(569, 366)
        Me.Welcome_Wiz_Page.Text = "Bienvenido"
        '
        'DownloadWizardPage_InstallCxCCatalogs
        '
        Me.DownloadWizardPage_InstallCxCCatalogs.Controls.Add(Me.GroupControl1)
        Me.DownloadWizardPage_InstallCxCCatalogs.Controls.Add(Me.GroupControl2)
        Me.DownloadWizardPage_InstallCxCCatalogs.Controls.Add(Me.GroupControl3)
        Me.DownloadWizardPage_InstallCxCCatalogs.Cursor = System.Windows.Forms.Cursors.Default
        Me.DownloadWizardPage_InstallCxCCatalogs.DescriptionText = "Este asistente instalara los tipos básicos para un sistema de CxP, si aún no lo h" & _
    "a realizado es recomendable hacerlo para proseguir con la descargar de Catálogos" & _
    "."
        Me.DownloadWizardPage_InstallCxCCatalogs.Name = "DownloadWizardPage_InstallCxCCatalogs"
        Me.DownloadWizardPage_InstallCxCCatalogs.Size = New System.Drawing.Size(754, 354)
        Me.DownloadWizardPage_InstallCxCCatalogs.Text = "Activar licencia de la aplicación"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.TextEdit11)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.TextEdit2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 220)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(754, 88)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Datos del Proyecto"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl11.Location = New System.Drawing.Point(87, 53)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl11.TabIndex = 12
        Me.LabelControl11.Text = "RazónSocial"
        '
        'TextEdit11
        '
        Me.TextEdit11.Enabled = False
        Me.TextEdit11.Location = New System.Drawing.Point(149, 50)
        Me.TextEdit11.MenuManager = Me.RibbonControl
        Me.TextEdit11.Name = "TextEdit11"
        Me.TextEdit11.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit11.TabIndex = 11
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl2.Location = New System.Drawing.Point(93, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "TIPER"
        '
        'TextEdit2
        '
        Me.TextEdit2.Enabled = False
        Me.TextEdit2.Location = New System.Drawing.Point(149, 24)
        Me.TextEdit2.MenuManager = Me.RibbonControl
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit2.TabIndex = 5
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.TextEdit3)
        Me.GroupControl2.Controls.Add(Me.TextEdit4)
        Me.GroupControl2.Controls.Add(Me.TextEdit5)
        Me.GroupControl2.Controls.Add(Me.TextEdit6)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 81)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(754, 139)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Datos de la licencia"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl3.Location = New System.Drawing.Point(31, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "Nombre de Contacto"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Location = New System.Drawing.Point(97, 53)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Teléfono"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl5.Location = New System.Drawing.Point(97, 79)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Correo-e"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl6.Location = New System.Drawing.Point(76, 105)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = "Distribuidor TIA"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(149, 102)
        Me.TextEdit3.MenuManager = Me.RibbonControl
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit3.TabIndex = 5
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(149, 76)
        Me.TextEdit4.MenuManager = Me.RibbonControl
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit4.TabIndex = 4
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(149, 50)
        Me.TextEdit5.MenuManager = Me.RibbonControl
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit5.TabIndex = 3
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(149, 24)
        Me.TextEdit6.MenuManager = Me.RibbonControl
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit6.TabIndex = 2
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.TextEdit7)
        Me.GroupControl3.Controls.Add(Me.TextEdit8)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(754, 81)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Datos de la empresa"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl7.Location = New System.Drawing.Point(93, 53)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "RazónSocial"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelControl8.Location = New System.Drawing.Point(110, 27)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "TIPER"
        '
        'TextEdit7
        '
        Me.TextEdit7.Enabled = False
        Me.TextEdit7.Location = New System.Drawing.Point(149, 24)
        Me.TextEdit7.MenuManager = Me.RibbonControl
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit7.TabIndex = 0
        '
        'TextEdit8
        '
        Me.TextEdit8.Enabled = False
        Me.TextEdit8.Location = New System.Drawing.Point(149, 50)
        Me.TextEdit8.MenuManager = Me.RibbonControl
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Size = New System.Drawing.Size(304, 20)
        Me.TextEdit8.TabIndex = 1
        '
        'Complete_Wiz_Page
        '
        Me.Complete_Wiz_Page.AllowBack = False
        Me.Complete_Wiz_Page.AllowCancel = False
        Me.Complete_Wiz_Page.Controls.Add(Me.PanelControl1)
        Me.Complete_Wiz_Page.FinishText = "Ha concluido el asistente para incorporar Catálogos CFDi 3.3."
        Me.Complete_Wiz_Page.Name = "Complete_Wiz_Page"
        Me.Complete_Wiz_Page.ProceedText = "Para cerrar el asistente, presione Finalizar"
        Me.Complete_Wiz_Page.Size = New System.Drawing.Size(569, 366)
        Me.Complete_Wiz_Page.Text = "Completado"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CheckEdit1)
        Me.PanelControl1.Location = New System.Drawing.Point(33, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(380, 28)
        Me.PanelControl1.TabIndex = 1
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(5, 5)
        Me.CheckEdit1.MenuManager = Me.RibbonControl
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "El asistente se ha completado de forma satisfactoria"
        Me.CheckEdit1.Size = New System.Drawing.Size(326, 19)
        Me.CheckEdit1.TabIndex = 0
        '
        'ActivarLicenciaWP
        '
        Me.ActivarLicenciaWP.Controls.Add(Me.ValidateSatelliteSerialKeyXtraUserControl1)
        Me.ActivarLicenciaWP.Controls.Add(Me.RadioGroup1)
        Me.ActivarLicenciaWP.DescriptionText = "Esta proceso actualizará el catálogo: CFDi 3.3 Regimen Fiscal, en el caso de ser " & _
    "necesario se proceden a actualizar o registrar: Cuentas contables de Clientes"
        Me.ActivarLicenciaWP.Name = "ActivarLicenciaWP"
        Me.ActivarLicenciaWP.Size = New System.Drawing.Size(754, 354)
        Me.ActivarLicenciaWP.Text = "Creación de cuentas contables"
        '
        'ValidateSatelliteSerialKeyXtraUserControl1
        '
        Me.ValidateSatelliteSerialKeyXtraUserControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ValidateSatelliteSerialKeyXtraUserControl1.Enabled = False
        Me.ValidateSatelliteSerialKeyXtraUserControl1.ExpirationDate = New Date(0L)
        Me.ValidateSatelliteSerialKeyXtraUserControl1.IsValid = False
        options.ActiveService = CType(1, LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy.eActiveService)
        options.Proxy = Nothing
        Me.ValidateSatelliteSerialKeyXtraUserControl1.LicenseServiceProxy = options
        Me.ValidateSatelliteSerialKeyXtraUserControl1.Location = New System.Drawing.Point(228, 198)
        Me.ValidateSatelliteSerialKeyXtraUserControl1.Name = "ValidateSatelliteSerialKeyXtraUserControl1"
        Me.ValidateSatelliteSerialKeyXtraUserControl1.ProductUrl = "www.licencias.example/satellites/solicitud-licencias"
        Me.ValidateSatelliteSerialKeyXtraUserControl1.ProgramCode = "IfrsCxC"
        Me.ValidateSatelliteSerialKeyXtraUserControl1.SerialKey = String.Empty
        Me.ValidateSatelliteSerialKeyXtraUserControl1.Size = New System.Drawing.Size(301, 55)
        Me.ValidateSatelliteSerialKeyXtraUserControl1.TabIndex = 28
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroup1.Location = New System.Drawing.Point(122, 110)
        Me.RadioGroup1.MenuManager = Me.RibbonControl
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "MINETRA. Proporciona el servicio de creación de cuentas contables."), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "No asignar cuentas contables.")})
        Me.RadioGroup1.Size = New System.Drawing.Size(507, 67)
        Me.RadioGroup1.TabIndex = 27
        '
        'CuentasClientesWP
        '
        Me.CuentasClientesWP.Controls.Add(Me.GroupControl9)
        Me.CuentasClientesWP.DescriptionText = "Seleccione las cuentas contables que serán asignadas a proveedores sin cuenta cont" & _
    "able."
        Me.CuentasClientesWP.Name = "CuentasClientesWP"
        Me.CuentasClientesWP.Size = New System.Drawing.Size(754, 354)
        Me.CuentasClientesWP.Text = "Definición de cuenta contable para Clientes"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.ProgressPanelCuentasClientes)
        Me.GroupControl9.Controls.Add(Me.GridControlCtasClientes)
        Me.GroupControl9.Controls.Add(Me.PanelControl5)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(754, 354)
        Me.GroupControl9.TabIndex = 0
        Me.GroupControl9.Text = "Búsqueda de cuentas contables"
        '
        'ProgressPanelCuentasClientes
        '
        Me.ProgressPanelCuentasClientes.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanelCuentasClientes.Appearance.Options.UseBackColor = True
        Me.ProgressPanelCuentasClientes.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ProgressPanelCuentasClientes.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanelCuentasClientes.AppearanceDescription.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ProgressPanelCuentasClientes.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanelCuentasClientes.Caption = "Procesando..."
        Me.ProgressPanelCuentasClientes.Location = New System.Drawing.Point(262, 178)
        Me.ProgressPanelCuentasClientes.Name = "ProgressPanelCuentasClientes"
        Me.ProgressPanelCuentasClientes.Size = New System.Drawing.Size(246, 66)
        Me.ProgressPanelCuentasClientes.TabIndex = 2
        Me.ProgressPanelCuentasClientes.Text = "ProgressPanelCuentasClientes"
        Me.ProgressPanelCuentasClientes.Visible = False
        '
        'GridControlCtasClientes
        '
        Me.GridControlCtasClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCtasClientes.Location = New System.Drawing.Point(2, 51)
        Me.GridControlCtasClientes.MainView = Me.GridViewCtasClientes
        Me.GridControlCtasClientes.MenuManager = Me.RibbonControl
        Me.GridControlCtasClientes.Name = "GridControlCtasClientes"
        Me.GridControlCtasClientes.Size = New System.Drawing.Size(750, 301)
        Me.GridControlCtasClientes.TabIndex = 1
        Me.GridControlCtasClientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCtasClientes})
        '
        'GridViewCtasClientes
        '
        Me.GridViewCtasClientes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn13})
        Me.GridViewCtasClientes.GridControl = Me.GridControlCtasClientes
        Me.GridViewCtasClientes.Name = "GridViewCtasClientes"
        Me.GridViewCtasClientes.OptionsBehavior.ReadOnly = True
        Me.GridViewCtasClientes.OptionsView.ShowGroupPanel = False
        Me.GridViewCtasClientes.OptionsView.ShowViewCaption = True
        Me.GridViewCtasClientes.ViewCaption = "Cuentas disponibles"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "No."
        Me.GridColumn8.FieldName = "IdCta"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 40
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Cuenta"
        Me.GridColumn9.FieldName = "CveCta"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 170
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Descripción"
        Me.GridColumn10.FieldName = "Descripcion"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 170
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Dirección"
        Me.GridColumn11.FieldName = "CveCtaGasto"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 170
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Descripción"
        Me.GridColumn13.FieldName = "Telefono"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 178
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnIniciarCuentasClientes)
        Me.PanelControl5.Controls.Add(Me.Label5)
        Me.PanelControl5.Controls.Add(Me.SelectedCuentasClientes)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(750, 30)
        Me.PanelControl5.TabIndex = 0
        '
        'btnIniciarCuentasClientes
        '
        Me.btnIniciarCuentasClientes.Location = New System.Drawing.Point(280, 3)
        Me.btnIniciarCuentasClientes.Name = "btnIniciarCuentasClientes"
        Me.btnIniciarCuentasClientes.Size = New System.Drawing.Size(140, 23)
        Me.btnIniciarCuentasClientes.TabIndex = 9
        Me.btnIniciarCuentasClientes.Text = "Iniciar búsqueda"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Cuenta madre:"
        '
        'SelectedCuentasClientes
        '
        Me.SelectedCuentasClientes.Location = New System.Drawing.Point(115, 5)
        Me.SelectedCuentasClientes.MenuManager = Me.RibbonControl
        Me.SelectedCuentasClientes.Name = "SelectedCuentasClientes"
        Me.SelectedCuentasClientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelectedCuentasClientes.Size = New System.Drawing.Size(153, 20)
        Me.SelectedCuentasClientes.TabIndex = 7
        '
        'CuentasProductosWP
        '
        Me.CuentasProductosWP.Controls.Add(Me.GroupControl4)
        Me.CuentasProductosWP.DescriptionText = "Seleccione las cuentas contables que serán asignadas a proveedores sin cuenta cont" & _
    "able."
        Me.CuentasProductosWP.Name = "CuentasProductosWP"
        Me.CuentasProductosWP.Size = New System.Drawing.Size(754, 354)
        Me.CuentasProductosWP.Text = "Definición de cuenta contable para Productos"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.ProgressPanelCuentasProductos)
        Me.GroupControl4.Controls.Add(Me.GridControlCuentasProductos)
        Me.GroupControl4.Controls.Add(Me.PanelControl2)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(754, 354)
        Me.GroupControl4.TabIndex = 0
        Me.GroupControl4.Text = "Búsqueda de cuentas contables"
        '
        'ProgressPanelCuentasProductos
        '
        Me.ProgressPanelCuentasProductos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanelCuentasProductos.Appearance.Options.UseBackColor = True
        Me.ProgressPanelCuentasProductos.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ProgressPanelCuentasProductos.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanelCuentasProductos.AppearanceDescription.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ProgressPanelCuentasProductos.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanelCuentasProductos.Location = New System.Drawing.Point(267, 180)
        Me.ProgressPanelCuentasProductos.Name = "ProgressPanelCuentasProductos"
        Me.ProgressPanelCuentasProductos.Size = New System.Drawing.Size(246, 66)
        Me.ProgressPanelCuentasProductos.TabIndex = 3
        Me.ProgressPanelCuentasProductos.Text = "ProgressPanelCuentasProductos"
        Me.ProgressPanelCuentasProductos.Visible = False
        '
        'GridControlCuentasProductos
        '
        Me.GridControlCuentasProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCuentasProductos.Location = New System.Drawing.Point(2, 51)
        Me.GridControlCuentasProductos.MainView = Me.GridViewCtasProductos
        Me.GridControlCuentasProductos.MenuManager = Me.RibbonControl
        Me.GridControlCuentasProductos.Name = "GridControlCuentasProductos"
        Me.GridControlCuentasProductos.Size = New System.Drawing.Size(750, 301)
        Me.GridControlCuentasProductos.TabIndex = 2
        Me.GridControlCuentasProductos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCtasProductos})
        '
        'GridViewCtasProductos
        '
        Me.GridViewCtasProductos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn6, Me.GridColumn7, Me.GridColumn15, Me.GridColumn16})
        Me.GridViewCtasProductos.GridControl = Me.GridControlCuentasProductos
        Me.GridViewCtasProductos.Name = "GridViewCtasProductos"
        Me.GridViewCtasProductos.OptionsBehavior.ReadOnly = True
        Me.GridViewCtasProductos.OptionsView.ShowGroupPanel = False
        Me.GridViewCtasProductos.OptionsView.ShowViewCaption = True
        Me.GridViewCtasProductos.ViewCaption = "Cuentas disponibles"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "No."
        Me.GridColumn1.FieldName = "IdCta"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 40
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Cuenta"
        Me.GridColumn6.FieldName = "Cuenta"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 170
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Descripción"
        Me.GridColumn7.FieldName = "Descripcion"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 170
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Dirección"
        Me.GridColumn15.FieldName = "CveCtaGasto"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 3
        Me.GridColumn15.Width = 170
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Descripción"
        Me.GridColumn16.FieldName = "Telefono"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        Me.GridColumn16.Width = 178
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnIniciarCuentasProductos)
        Me.PanelControl2.Controls.Add(Me.Label7)
        Me.PanelControl2.Controls.Add(Me.SelectedCuentasProductos)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(750, 30)
        Me.PanelControl2.TabIndex = 0
        '
        'btnIniciarCuentasProductos
        '
        Me.btnIniciarCuentasProductos.Location = New System.Drawing.Point(280, 3)
        Me.btnIniciarCuentasProductos.Name = "btnIniciarCuentasProductos"
        Me.btnIniciarCuentasProductos.Size = New System.Drawing.Size(140, 23)
        Me.btnIniciarCuentasProductos.TabIndex = 10
        Me.btnIniciarCuentasProductos.Text = "Iniciar búsqueda"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Cuenta de cliente:"
        '
        'SelectedCuentasProductos
        '
        Me.SelectedCuentasProductos.Location = New System.Drawing.Point(115, 5)
        Me.SelectedCuentasProductos.MenuManager = Me.RibbonControl
        Me.SelectedCuentasProductos.Name = "SelectedCuentasProductos"
        Me.SelectedCuentasProductos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelectedCuentasProductos.Size = New System.Drawing.Size(153, 20)
        Me.SelectedCuentasProductos.TabIndex = 8
        '
        'RetencionesWP
        '
        Me.RetencionesWP.Controls.Add(Me.GroupControl8)
        Me.RetencionesWP.DescriptionText = "Nota: No se requiere dar de alta las cuentas contables para las facturas de nóminas."
        Me.RetencionesWP.Name = "RetencionesWP"
        Me.RetencionesWP.Size = New System.Drawing.Size(754, 354)
        Me.RetencionesWP.Text = "Solicitud de Activación"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.ProgressPanelCtnRetHON)
        Me.GroupControl8.Controls.Add(Me.lblMensajeTarea)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(754, 354)
        Me.GroupControl8.TabIndex = 0
        '
        'ProgressPanelCtnRetHON
        '
        Me.ProgressPanelCtnRetHON.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanelCtnRetHON.Appearance.Options.UseBackColor = True
        Me.ProgressPanelCtnRetHON.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ProgressPanelCtnRetHON.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanelCtnRetHON.AppearanceDescription.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ProgressPanelCtnRetHON.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanelCtnRetHON.Location = New System.Drawing.Point(274, 171)
        Me.ProgressPanelCtnRetHON.Name = "ProgressPanelCtnRetHON"
        Me.ProgressPanelCtnRetHON.Size = New System.Drawing.Size(246, 66)
        Me.ProgressPanelCtnRetHON.TabIndex = 1
        Me.ProgressPanelCtnRetHON.Text = "ProgressPanelCtnRetHON"
        Me.ProgressPanelCtnRetHON.Visible = False
        '
        'lblMensajeTarea
        '
        Me.lblMensajeTarea.AutoSize = True
        Me.lblMensajeTarea.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMensajeTarea.ForeColor = System.Drawing.Color.Gray
        Me.lblMensajeTarea.Location = New System.Drawing.Point(20, 33)
        Me.lblMensajeTarea.Name = "lblMensajeTarea"
        Me.lblMensajeTarea.Size = New System.Drawing.Size(332, 119)
        Me.lblMensajeTarea.TabIndex = 0
        Me.lblMensajeTarea.Text = resources.GetString("lblMensajeTarea.Text")
        '
        'xFEC114010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 579)
        Me.Name = "xFEC114010"
        Me.Text = "Cargar Catálogos de CFDi 3.3"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.DownloadWizardPage_InstallCxCCatalogs.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Complete_Wiz_Page.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActivarLicenciaWP.ResumeLayout(False)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CuentasClientesWP.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.GridControlCtasClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCtasClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.SelectedCuentasClientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CuentasProductosWP.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControlCuentasProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCtasProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.SelectedCuentasProductos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RetencionesWP.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents Welcome_Wiz_Page As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents DownloadWizardPage_InstallCxCCatalogs As DevExpress.XtraWizard.WizardPage
    Friend WithEvents Complete_Wiz_Page As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActivarLicenciaWP As DevExpress.XtraWizard.WizardPage
    Public WithEvents ValidateSatelliteSerialKeyXtraUserControl1 As LORVAVEX.MINETRA.WinForms.Chk_Net.Controls.ValidateSatelliteSerialKeyXtraUserControl
    Public WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RetencionesWP As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CuentasClientesWP As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CuentasProductosWP As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblMensajeTarea As System.Windows.Forms.Label
    Friend WithEvents GridControlCtasClientes As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCtasClientes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SelectedCuentasClientes As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnIniciarCuentasClientes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlCuentasProductos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCtasProductos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnIniciarCuentasProductos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressPanelCtnRetHON As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents ProgressPanelCuentasClientes As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents ProgressPanelCuentasProductos As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents CachedRpt_Fctrk_Retencion1 As CachedRpt_Fctrk_Retencion
    Friend WithEvents SelectedCuentasProductos As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
