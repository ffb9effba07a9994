<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC670012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC670012))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkPrincipal = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumeroSucursal = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNombreRazonSocial = New DevExpress.XtraEditors.TextEdit()
        Me.chkMatriz = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRFC = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSucursal = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbRegimen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNumeroInterior = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumero = New DevExpress.XtraEditors.CheckEdit()
        Me.edtNumeroInterior = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCP = New DevExpress.XtraEditors.SpinEdit()
        Me.btnAsistenteSAT = New DevExpress.XtraEditors.ButtonEdit()
        Me.btAsistente = New DevExpress.XtraEditors.ButtonEdit()
        Me.grpDatosGenerales = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciUpcEAN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciShoeSize = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEncargadoString = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListPrice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBodegero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCustomerCategory = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSaleWarehouse = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazonSocial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPrincipal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WizardPage4 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.lnArchivosEnvio = New System.Windows.Forms.LinkLabel()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.BookHeaderXtraUserControl1 = New LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreRazonSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatriz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRegimen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroInterior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtNumeroInterior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAsistenteSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btAsistente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDatosGenerales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUpcEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciShoeSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEncargadoString, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBodegero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCustomerCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaleWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazonSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage4.SuspendLayout()
        Me.WizardPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New System.Drawing.Size(780, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.WizardControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 499)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Actions-window-new-icon.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Places-folder-red-icon.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Places-folder-open-icon.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Actions-document-open-folder-icon.png")
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage4)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage2, Me.WizardPage1, Me.WizardPage4})
        Me.WizardControl1.Size = New System.Drawing.Size(780, 499)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = "Aquí puede configurar las sucursales. "
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(563, 366)
        Me.WelcomeWizardPage1.Text = "Inicio"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.GroupControl2)
        Me.WizardPage1.DescriptionText = "Para agregar clientes necesita una licencia."
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(748, 354)
        Me.WizardPage1.Text = "Datos Generales"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LayoutControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(748, 354)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Datos de la Sucursal"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkPrincipal)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroSucursal)
        Me.LayoutControl1.Controls.Add(Me.txtNombreRazonSocial)
        Me.LayoutControl1.Controls.Add(Me.chkMatriz)
        Me.LayoutControl1.Controls.Add(Me.txtRFC)
        Me.LayoutControl1.Controls.Add(Me.chkSucursal)
        Me.LayoutControl1.Controls.Add(Me.cmbRegimen)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroInterior)
        Me.LayoutControl1.Controls.Add(Me.txtNumero)
        Me.LayoutControl1.Controls.Add(Me.edtNumeroInterior)
        Me.LayoutControl1.Controls.Add(Me.txtCP)
        Me.LayoutControl1.Controls.Add(Me.btnAsistenteSAT)
        Me.LayoutControl1.Controls.Add(Me.btAsistente)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(559, 249, 475, 468)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.grpDatosGenerales
        Me.LayoutControl1.Size = New System.Drawing.Size(744, 331)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkPrincipal
        '
        Me.chkPrincipal.Location = New System.Drawing.Point(12, 270)
        Me.chkPrincipal.MenuManager = Me.RibbonControl
        Me.chkPrincipal.Name = "chkPrincipal"
        Me.chkPrincipal.Properties.Caption = "Principal"
        Me.chkPrincipal.Size = New System.Drawing.Size(720, 19)
        Me.chkPrincipal.StyleController = Me.LayoutControl1
        Me.chkPrincipal.TabIndex = 33
        '
        'txtNumeroSucursal
        '
        Me.txtNumeroSucursal.Location = New System.Drawing.Point(12, 247)
        Me.txtNumeroSucursal.MenuManager = Me.RibbonControl
        Me.txtNumeroSucursal.Name = "txtNumeroSucursal"
        Me.txtNumeroSucursal.Properties.Caption = "Número de Sucursal"
        Me.txtNumeroSucursal.Size = New System.Drawing.Size(720, 19)
        Me.txtNumeroSucursal.StyleController = Me.LayoutControl1
        Me.txtNumeroSucursal.TabIndex = 32
        '
        'txtNombreRazonSocial
        '
        Me.txtNombreRazonSocial.Location = New System.Drawing.Point(309, 108)
        Me.txtNombreRazonSocial.MenuManager = Me.RibbonControl
        Me.txtNombreRazonSocial.Name = "txtNombreRazonSocial"
        Me.txtNombreRazonSocial.Size = New System.Drawing.Size(423, 20)
        Me.txtNombreRazonSocial.StyleController = Me.LayoutControl1
        Me.txtNombreRazonSocial.TabIndex = 31
        '
        'chkMatriz
        '
        Me.chkMatriz.Location = New System.Drawing.Point(12, 224)
        Me.chkMatriz.MenuManager = Me.RibbonControl
        Me.chkMatriz.Name = "chkMatriz"
        Me.chkMatriz.Properties.Caption = "Matriz"
        Me.chkMatriz.Size = New System.Drawing.Size(720, 19)
        Me.chkMatriz.StyleController = Me.LayoutControl1
        Me.chkMatriz.TabIndex = 30
        '
        'txtRFC
        '
        Me.txtRFC.Location = New System.Drawing.Point(12, 201)
        Me.txtRFC.MenuManager = Me.RibbonControl
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Properties.Caption = "RFC"
        Me.txtRFC.Size = New System.Drawing.Size(720, 19)
        Me.txtRFC.StyleController = Me.LayoutControl1
        Me.txtRFC.TabIndex = 29
        '
        'chkSucursal
        '
        Me.chkSucursal.Location = New System.Drawing.Point(12, 108)
        Me.chkSucursal.MenuManager = Me.RibbonControl
        Me.chkSucursal.Name = "chkSucursal"
        Me.chkSucursal.Properties.Caption = "Publico General"
        Me.chkSucursal.Size = New System.Drawing.Size(238, 19)
        Me.chkSucursal.StyleController = Me.LayoutControl1
        Me.chkSucursal.TabIndex = 28
        '
        'cmbRegimen
        '
        Me.cmbRegimen.Location = New System.Drawing.Point(249, 60)
        Me.cmbRegimen.MenuManager = Me.RibbonControl
        Me.cmbRegimen.Name = "cmbRegimen"
        Me.cmbRegimen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRegimen.Size = New System.Drawing.Size(483, 20)
        Me.cmbRegimen.StyleController = Me.LayoutControl1
        Me.cmbRegimen.TabIndex = 27
        '
        'txtNumeroInterior
        '
        Me.txtNumeroInterior.Location = New System.Drawing.Point(12, 132)
        Me.txtNumeroInterior.Name = "txtNumeroInterior"
        Me.txtNumeroInterior.Properties.Caption = "País"
        Me.txtNumeroInterior.Size = New System.Drawing.Size(720, 19)
        Me.txtNumeroInterior.StyleController = Me.LayoutControl1
        Me.txtNumeroInterior.TabIndex = 25
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(12, 155)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.Caption = "Estado"
        Me.txtNumero.Size = New System.Drawing.Size(720, 19)
        Me.txtNumero.StyleController = Me.LayoutControl1
        Me.txtNumero.TabIndex = 22
        '
        'edtNumeroInterior
        '
        Me.edtNumeroInterior.Location = New System.Drawing.Point(12, 178)
        Me.edtNumeroInterior.Name = "edtNumeroInterior"
        Me.edtNumeroInterior.Properties.Caption = "Municipio"
        Me.edtNumeroInterior.Size = New System.Drawing.Size(720, 19)
        Me.edtNumeroInterior.StyleController = Me.LayoutControl1
        Me.edtNumeroInterior.TabIndex = 24
        '
        'txtCP
        '
        Me.txtCP.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCP.Location = New System.Drawing.Point(249, 84)
        Me.txtCP.Name = "txtCP"
        Me.txtCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtCP.Properties.Mask.EditMask = "[N0]{13}"
        Me.txtCP.Size = New System.Drawing.Size(151, 20)
        Me.txtCP.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Código Postal"
        ToolTipItem1.LeftIndent = 6
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione F1 para más ayuda."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.txtCP.SuperTip = SuperToolTip1
        Me.txtCP.TabIndex = 21
        '
        'btnAsistenteSAT
        '
        Me.btnAsistenteSAT.Location = New System.Drawing.Point(249, 36)
        Me.btnAsistenteSAT.Name = "btnAsistenteSAT"
        Me.btnAsistenteSAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAsistenteSAT.Properties.MaxLength = 500
        Me.btnAsistenteSAT.Size = New System.Drawing.Size(483, 20)
        Me.btnAsistenteSAT.StyleController = Me.LayoutControl1
        Me.btnAsistenteSAT.TabIndex = 20
        '
        'btAsistente
        '
        Me.btAsistente.Location = New System.Drawing.Point(249, 12)
        Me.btAsistente.Name = "btAsistente"
        Me.btAsistente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btAsistente.Properties.MaxLength = 500
        Me.btAsistente.Size = New System.Drawing.Size(483, 20)
        Me.btAsistente.StyleController = Me.LayoutControl1
        Me.btAsistente.TabIndex = 19
        '
        'grpDatosGenerales
        '
        Me.grpDatosGenerales.CustomizationFormText = "grpDatosGenerales"
        Me.grpDatosGenerales.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.grpDatosGenerales.GroupBordersVisible = False
        Me.grpDatosGenerales.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lciUpcEAN, Me.lciShoeSize, Me.lciEncargadoString, Me.lciListPrice, Me.lciBodegero, Me.lciCustomerCategory, Me.lciSaleWarehouse, Me.lciRazonSocial, Me.lciPrincipal})
        Me.grpDatosGenerales.Location = New System.Drawing.Point(0, 0)
        Me.grpDatosGenerales.Name = "grpDatosGenerales"
        Me.grpDatosGenerales.Size = New System.Drawing.Size(744, 331)
        Me.grpDatosGenerales.Text = "grpDatosGenerales"
        Me.grpDatosGenerales.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btAsistente
        Me.LayoutControlItem7.CustomizationFormText = "lciProveedor"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "lciAssistant1"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(724, 24)
        Me.LayoutControlItem7.Text = "lciProveedor"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(234, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnAsistenteSAT
        Me.LayoutControlItem1.CustomizationFormText = "lciProveedor"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "lciAssistant2"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(724, 24)
        Me.LayoutControlItem1.Text = "lciProveedor"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(234, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtCP
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "lciPadre3"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(392, 24)
        Me.LayoutControlItem6.Text = "LayoutControlItem3"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(234, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtNumeroInterior
        Me.LayoutControlItem5.CustomizationFormText = "lciPadre2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "lciPadre2"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(724, 23)
        Me.LayoutControlItem5.Text = "lciPadre2"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "lciEspacio3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 281)
        Me.EmptySpaceItem3.Name = "lciEspacio3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(724, 30)
        Me.EmptySpaceItem3.Text = "lciEspacio3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "lciEspacio4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(392, 72)
        Me.EmptySpaceItem4.Name = "lciEspacio4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(332, 24)
        Me.EmptySpaceItem4.Text = "lciEspacio4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciUpcEAN
        '
        Me.lciUpcEAN.Control = Me.txtRFC
        Me.lciUpcEAN.CustomizationFormText = "lciUpcEAN"
        Me.lciUpcEAN.Location = New System.Drawing.Point(0, 189)
        Me.lciUpcEAN.Name = "lciUpcEAN"
        Me.lciUpcEAN.Size = New System.Drawing.Size(724, 23)
        Me.lciUpcEAN.Text = "lciUpcEAN"
        Me.lciUpcEAN.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUpcEAN.TextToControlDistance = 0
        Me.lciUpcEAN.TextVisible = False
        '
        'lciShoeSize
        '
        Me.lciShoeSize.Control = Me.chkMatriz
        Me.lciShoeSize.CustomizationFormText = "lciShoeSize"
        Me.lciShoeSize.Location = New System.Drawing.Point(0, 212)
        Me.lciShoeSize.Name = "lciShoeSize"
        Me.lciShoeSize.Size = New System.Drawing.Size(724, 23)
        Me.lciShoeSize.Text = "lciShoeSize"
        Me.lciShoeSize.TextSize = New System.Drawing.Size(0, 0)
        Me.lciShoeSize.TextToControlDistance = 0
        Me.lciShoeSize.TextVisible = False
        '
        'lciEncargadoString
        '
        Me.lciEncargadoString.Control = Me.txtNumeroSucursal
        Me.lciEncargadoString.CustomizationFormText = "lciEncargadoString"
        Me.lciEncargadoString.Location = New System.Drawing.Point(0, 235)
        Me.lciEncargadoString.Name = "lciEncargadoString"
        Me.lciEncargadoString.Size = New System.Drawing.Size(724, 23)
        Me.lciEncargadoString.Text = "lciEncargadoString"
        Me.lciEncargadoString.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEncargadoString.TextToControlDistance = 0
        Me.lciEncargadoString.TextVisible = False
        '
        'lciListPrice
        '
        Me.lciListPrice.Control = Me.cmbRegimen
        Me.lciListPrice.CustomizationFormText = "lciListPrice"
        Me.lciListPrice.Location = New System.Drawing.Point(0, 48)
        Me.lciListPrice.Name = "lciListPrice"
        Me.lciListPrice.Size = New System.Drawing.Size(724, 24)
        Me.lciListPrice.Text = "Calle"
        Me.lciListPrice.TextSize = New System.Drawing.Size(234, 13)
        '
        'lciBodegero
        '
        Me.lciBodegero.Control = Me.txtNumero
        Me.lciBodegero.CustomizationFormText = "lciBodegero"
        Me.lciBodegero.Location = New System.Drawing.Point(0, 143)
        Me.lciBodegero.Name = "lciBodegero"
        Me.lciBodegero.Size = New System.Drawing.Size(724, 23)
        Me.lciBodegero.Text = "lciBodegero"
        Me.lciBodegero.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBodegero.TextToControlDistance = 0
        Me.lciBodegero.TextVisible = False
        '
        'lciCustomerCategory
        '
        Me.lciCustomerCategory.Control = Me.edtNumeroInterior
        Me.lciCustomerCategory.CustomizationFormText = "lciCustomerCategory"
        Me.lciCustomerCategory.Location = New System.Drawing.Point(0, 166)
        Me.lciCustomerCategory.Name = "lciCustomerCategory"
        Me.lciCustomerCategory.Size = New System.Drawing.Size(724, 23)
        Me.lciCustomerCategory.Text = "lciCustomerCategory"
        Me.lciCustomerCategory.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCustomerCategory.TextToControlDistance = 0
        Me.lciCustomerCategory.TextVisible = False
        '
        'lciSaleWarehouse
        '
        Me.lciSaleWarehouse.Control = Me.chkSucursal
        Me.lciSaleWarehouse.CustomizationFormText = "lciSaleWarehouse"
        Me.lciSaleWarehouse.Location = New System.Drawing.Point(0, 96)
        Me.lciSaleWarehouse.Name = "lciSaleWarehouse"
        Me.lciSaleWarehouse.Size = New System.Drawing.Size(242, 24)
        Me.lciSaleWarehouse.Text = "lciSaleWarehouse"
        Me.lciSaleWarehouse.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSaleWarehouse.TextToControlDistance = 0
        Me.lciSaleWarehouse.TextVisible = False
        '
        'lciRazonSocial
        '
        Me.lciRazonSocial.Control = Me.txtNombreRazonSocial
        Me.lciRazonSocial.CustomizationFormText = "Razón Social"
        Me.lciRazonSocial.Location = New System.Drawing.Point(242, 96)
        Me.lciRazonSocial.Name = "lciRazonSocial"
        Me.lciRazonSocial.Size = New System.Drawing.Size(482, 24)
        Me.lciRazonSocial.Text = "Razón Social"
        Me.lciRazonSocial.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciRazonSocial.TextSize = New System.Drawing.Size(50, 20)
        Me.lciRazonSocial.TextToControlDistance = 5
        '
        'lciPrincipal
        '
        Me.lciPrincipal.Control = Me.chkPrincipal
        Me.lciPrincipal.CustomizationFormText = "lciPrincipal"
        Me.lciPrincipal.Location = New System.Drawing.Point(0, 258)
        Me.lciPrincipal.Name = "lciPrincipal"
        Me.lciPrincipal.Size = New System.Drawing.Size(724, 23)
        Me.lciPrincipal.Text = "lciPrincipal"
        Me.lciPrincipal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrincipal.TextToControlDistance = 0
        Me.lciPrincipal.TextVisible = False
        '
        'WizardPage4
        '
        Me.WizardPage4.Controls.Add(Me.lnArchivosEnvio)
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Size = New System.Drawing.Size(563, 366)
        '
        'lnArchivosEnvio
        '
        Me.lnArchivosEnvio.AutoSize = True
        Me.lnArchivosEnvio.Location = New System.Drawing.Point(3, 23)
        Me.lnArchivosEnvio.Name = "lnArchivosEnvio"
        Me.lnArchivosEnvio.Size = New System.Drawing.Size(248, 13)
        Me.lnArchivosEnvio.TabIndex = 0
        Me.lnArchivosEnvio.TabStop = True
        Me.lnArchivosEnvio.Text = "Se ha finalizado la configuración de sucursales."
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.BookHeaderXtraUserControl1)
        Me.WizardPage2.DescriptionText = "Datos generales del eBook"
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(748, 354)
        Me.WizardPage2.Text = "eBook predeterminado de sucursales"
        '
        'BookHeaderXtraUserControl1
        '
        Me.BookHeaderXtraUserControl1.Book = Nothing
        Me.BookHeaderXtraUserControl1.BookBindingSource = Nothing
        Me.BookHeaderXtraUserControl1.BookDataset = Nothing
        Me.BookHeaderXtraUserControl1.BookId = 0
        Me.BookHeaderXtraUserControl1.ComplementaryTemplateControls = Nothing
        Me.BookHeaderXtraUserControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BookHeaderXtraUserControl1.Fields = Nothing
        Me.BookHeaderXtraUserControl1.frmNotes = Nothing
        Me.BookHeaderXtraUserControl1.Location = New System.Drawing.Point(0, 0)
        Me.BookHeaderXtraUserControl1.Name = "BookHeaderXtraUserControl1"
        Me.BookHeaderXtraUserControl1.objDocumentUI = Nothing
        Me.BookHeaderXtraUserControl1.Pages = Nothing
        Me.BookHeaderXtraUserControl1.PredefinedFilter = String.Empty
        Me.BookHeaderXtraUserControl1.ProgramMessageStaticBarItem = Nothing
        Me.BookHeaderXtraUserControl1.Size = New System.Drawing.Size(748, 354)
        Me.BookHeaderXtraUserControl1.TabIndex = 1
        Me.BookHeaderXtraUserControl1.TemplateId = 0
        '
        'xFEC670012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC670012"
        Me.Text = "Configuración de sucursales"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreRazonSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatriz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRegimen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroInterior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtNumeroInterior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAsistenteSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btAsistente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDatosGenerales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUpcEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciShoeSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEncargadoString, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBodegero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCustomerCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaleWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRazonSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage4.ResumeLayout(False)
        Me.WizardPage4.PerformLayout()
        Me.WizardPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPage4 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grpDatosGenerales As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btAsistente As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAsistenteSAT As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCP As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lciListPrice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSucursal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumeroInterior As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNumero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciBodegero As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSaleWarehouse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUpcEAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents edtNumeroInterior As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciShoeSize As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents BookHeaderXtraUserControl1 As LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl
    Friend WithEvents cmbRegimen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCustomerCategory As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtRFC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciEncargadoString As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkMatriz As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNombreRazonSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciRazonSocial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPrincipal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPrincipal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumeroSucursal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lnArchivosEnvio As System.Windows.Forms.LinkLabel
End Class
