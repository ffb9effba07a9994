Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.VisualComponents.CLS_Template_Utilerias
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls
Imports LORVAVEX.MINETRA.WinForms.eBook.Controls

Partial Class xFEC790010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Windows Form Designer generated code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC790010))
        Dim CLS_SerieInfo1 As CLS_SerieInfo = New CLS_SerieInfo()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.xWzard = New DevExpress.XtraWizard.WizardControl()
        Me.xWPgIntroduccion = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.xWPgDatosPrincipales = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.xBoddHeader = New LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl()
        Me.xWPgFin = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.xWPgAgregarSerieSucursal = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ControlLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.chkEmisorForzar = New DevExpress.XtraEditors.CheckEdit()
        Me.cboEmisorSucursales = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CtrlSerie_Relacion = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.xWPgSeriesBD = New DevExpress.XtraWizard.WizardPage()
        Me.btnRecargar = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.xCrtfcdsInfoGeneral = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados()
        Me.BtnEditarFolios = New DevExpress.XtraEditors.SimpleButton()
        Me.xWPgAgregarCertificado = New DevExpress.XtraWizard.WizardPage()
        Me.xCrtfcdsNuevo = New AgregarCertificados()
        Me.xWPgAgregarSerie = New DevExpress.XtraWizard.WizardPage()
        Me.AgregarSerie_Folios1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.AgregarSerie_Folios()
        Me.xWPgEditarFolios = New DevExpress.XtraWizard.WizardPage()
        Me.xFolios1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xFolios()
        Me.btnGuardar_EditarSerie = New DevExpress.XtraEditors.SimpleButton()
        Me.xWPgEditarFoliosUsuario = New DevExpress.XtraWizard.WizardPage()
        Me.xFolios2 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xFolios()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.xWPgVerFoliosUsuario = New DevExpress.XtraWizard.WizardPage()
        Me.xWPgVerFolios = New DevExpress.XtraWizard.WizardPage()
        Me.btnDescargar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCargar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GDV_Series = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtFactorFolios = New DevExpress.XtraEditors.TextEdit()
        Me.txtFolio_I = New DevExpress.XtraEditors.TextEdit()
        Me.txtSerie_I = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtUsoCFDI = New DevExpress.XtraEditors.TextEdit()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.chkUsarSeriesDefault = New DevExpress.XtraEditors.CheckEdit()
        Me.cboSerie_I = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.xfdArchivo = New System.Windows.Forms.OpenFileDialog()
        Me.xfdPropiedadesCertificado = New System.Windows.Forms.OpenFileDialog()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xWzard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xWzard.SuspendLayout()
        Me.xWPgDatosPrincipales.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.xWPgFin.SuspendLayout()
        Me.xWPgAgregarSerieSucursal.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ControlLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ControlLayout.SuspendLayout()
        CType(Me.chkEmisorForzar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmisorSucursales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtrlSerie_Relacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xWPgSeriesBD.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xWPgAgregarCertificado.SuspendLayout()
        Me.xWPgAgregarSerie.SuspendLayout()
        Me.xWPgEditarFolios.SuspendLayout()
        Me.xWPgEditarFoliosUsuario.SuspendLayout()
        Me.xWPgVerFolios.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GDV_Series, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtFactorFolios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolio_I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerie_I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsarSeriesDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie_I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New System.Drawing.Size(788, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.xWzard)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(788, 499)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Screenshot_1.jpg")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "logo.jpg")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Smiley.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Screenshot_1 - Copy (2).jpg")
        '
        'xWzard
        '
        Me.xWzard.Controls.Add(Me.xWPgIntroduccion)
        Me.xWzard.Controls.Add(Me.xWPgDatosPrincipales)
        Me.xWzard.Controls.Add(Me.xWPgFin)
        Me.xWzard.Controls.Add(Me.xWPgAgregarSerieSucursal)
        Me.xWzard.Controls.Add(Me.xWPgSeriesBD)
        Me.xWzard.Controls.Add(Me.xWPgAgregarCertificado)
        Me.xWzard.Controls.Add(Me.xWPgAgregarSerie)
        Me.xWzard.Controls.Add(Me.xWPgEditarFolios)
        Me.xWzard.Controls.Add(Me.xWPgEditarFoliosUsuario)
        Me.xWzard.Controls.Add(Me.xWPgVerFoliosUsuario)
        Me.xWzard.Controls.Add(Me.xWPgVerFolios)
        Me.xWzard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xWzard.FinishText = "Finalizar configuración de series"
        Me.xWzard.HelpText = "Ayuda"
        Me.xWzard.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Screenshot_1___Copy__2_
        Me.xWzard.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xWzard.Location = New System.Drawing.Point(0, 0)
        Me.xWzard.Name = "xWzard"
        Me.xWzard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.xWPgIntroduccion, Me.xWPgDatosPrincipales, Me.xWPgAgregarSerieSucursal, Me.xWPgSeriesBD, Me.xWPgAgregarCertificado, Me.xWPgEditarFolios, Me.xWPgAgregarSerie, Me.xWPgEditarFoliosUsuario, Me.xWPgVerFoliosUsuario, Me.xWPgVerFolios, Me.xWPgFin})
        Me.xWzard.PreviousText = "Regresar"
        Me.xWzard.Size = New System.Drawing.Size(788, 499)
        '
        'xWPgIntroduccion
        '
        Me.xWPgIntroduccion.IntroductionText = "Estas usando el asistente para configurar las Series a utilizar en nuestros mens" &
    "ajes de datos."
        Me.xWPgIntroduccion.Name = "xWPgIntroduccion"
        Me.xWPgIntroduccion.ProceedText = "Continuar"
        Me.xWPgIntroduccion.Size = New System.Drawing.Size(571, 366)
        Me.xWPgIntroduccion.Text = "Bienvenido al Asistente Series"
        '
        'xWPgDatosPrincipales
        '
        Me.xWPgDatosPrincipales.Controls.Add(Me.GroupControl2)
        Me.xWPgDatosPrincipales.DescriptionText = "Por favor configure y modifique las caracteristicas de su Sereis"
        Me.xWPgDatosPrincipales.Name = "xWPgDatosPrincipales"
        Me.xWPgDatosPrincipales.Size = New System.Drawing.Size(756, 354)
        Me.xWPgDatosPrincipales.Text = "Datos Principales del Asistente"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.xBoddHeader)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(756, 354)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Datos Principales del Asistente"
        '
        'xBoddHeader
        '
        Me.xBoddHeader.Book = Nothing
        Me.xBoddHeader.BookBindingSource = Nothing
        Me.xBoddHeader.BookDataset = Nothing
        Me.xBoddHeader.BookId = 0
        Me.xBoddHeader.ComplementaryTemplateControls = Nothing
        Me.xBoddHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xBoddHeader.Fields = Nothing
        Me.xBoddHeader.frmNotes = Nothing
        Me.xBoddHeader.Location = New System.Drawing.Point(2, 21)
        Me.xBoddHeader.Name = "xBoddHeader"
        Me.xBoddHeader.objDocumentUI = Nothing
        Me.xBoddHeader.Pages = Nothing
        Me.xBoddHeader.PredefinedFilter = String.Empty
        Me.xBoddHeader.ProgramMessageStaticBarItem = Nothing
        Me.xBoddHeader.Size = New System.Drawing.Size(752, 331)
        Me.xBoddHeader.TabIndex = 0
        Me.xBoddHeader.TemplateId = 0
        '
        'xWPgFin
        '
        Me.xWPgFin.AllowCancel = False
        Me.xWPgFin.Controls.Add(Me.LinkLabel2)
        Me.xWPgFin.Controls.Add(Me.LinkLabel1)
        Me.xWPgFin.FinishText = "Se han aplicado los ajustes para el service"
        Me.xWPgFin.Name = "xWPgFin"
        Me.xWPgFin.ProceedText = "Ajustes Aplicados"
        Me.xWPgFin.Size = New System.Drawing.Size(571, 366)
        Me.xWPgFin.Text = "Cambios Aplicados con Exito"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(31, 86)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(161, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Si esta usando un certificad"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 66)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(464, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.Text = "Es recomendable cerrar y abrir las empresas que utilizan este service para que se" &
    " apliquen los ajustes realizados"
        '
        'xWPgAgregarSerieSucursal
        '
        Me.xWPgAgregarSerieSucursal.Controls.Add(Me.GroupControl1)
        Me.xWPgAgregarSerieSucursal.DescriptionText = "Edite el RFC, Serial Key, y Certificado para la Serie Seleccionada"
        Me.xWPgAgregarSerieSucursal.Name = "xWPgAgregarSerieSucursal"
        Me.xWPgAgregarSerieSucursal.Size = New System.Drawing.Size(756, 354)
        Me.xWPgAgregarSerieSucursal.Text = "Series"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ControlLayout)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(756, 354)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'ControlLayout
        '
        Me.ControlLayout.Controls.Add(Me.chkEmisorForzar)
        Me.ControlLayout.Controls.Add(Me.cboEmisorSucursales)
        Me.ControlLayout.Controls.Add(Me.CtrlSerie_Relacion)
        Me.ControlLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ControlLayout.Location = New System.Drawing.Point(2, 21)
        Me.ControlLayout.Name = "ControlLayout"
        Me.ControlLayout.OptionsView.UseDefaultDragAndDropRendering = False
        Me.ControlLayout.Root = Me.LayoutControlGroup1
        Me.ControlLayout.Size = New System.Drawing.Size(752, 331)
        Me.ControlLayout.TabIndex = 0
        Me.ControlLayout.Text = "ControlLayout"
        '
        'chkEmisorForzar
        '
        Me.chkEmisorForzar.Location = New System.Drawing.Point(379, 12)
        Me.chkEmisorForzar.MenuManager = Me.RibbonControl
        Me.chkEmisorForzar.Name = "chkEmisorForzar"
        Me.chkEmisorForzar.Properties.Caption = "chkEmisorForzar"
        Me.chkEmisorForzar.Size = New System.Drawing.Size(209, 19)
        Me.chkEmisorForzar.StyleController = Me.ControlLayout
        Me.chkEmisorForzar.TabIndex = 25
        '
        'cboEmisorSucursales
        '
        Me.cboEmisorSucursales.Location = New System.Drawing.Point(103, 12)
        Me.cboEmisorSucursales.Name = "cboEmisorSucursales"
        Me.cboEmisorSucursales.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmisorSucursales.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEmisorSucursales.Size = New System.Drawing.Size(272, 20)
        Me.cboEmisorSucursales.StyleController = Me.ControlLayout
        ToolTipTitleItem1.Text = "ToolTipTitleItem1"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "ToolTipItem1"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "ToolTipTitleItem2"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.cboEmisorSucursales.SuperTip = SuperToolTip1
        Me.cboEmisorSucursales.TabIndex = 23
        '
        'CtrlSerie_Relacion
        '
        Me.CtrlSerie_Relacion.Location = New System.Drawing.Point(103, 36)
        Me.CtrlSerie_Relacion.Name = "CtrlSerie_Relacion"
        Me.CtrlSerie_Relacion.Properties.MaxLength = 500
        Me.CtrlSerie_Relacion.Size = New System.Drawing.Size(485, 20)
        Me.CtrlSerie_Relacion.StyleController = Me.ControlLayout
        ToolTipTitleItem3.Text = "ToolTipTitleItem3"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "ToolTipItem2"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "ToolTipTitleItem2"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.CtrlSerie_Relacion.SuperTip = SuperToolTip2
        Me.CtrlSerie_Relacion.TabIndex = 24
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(752, 331)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CtrlSerie_Relacion
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(580, 24)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.cboEmisorSucursales
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(367, 24)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkEmisorForzar
        Me.LayoutControlItem4.CustomizationFormText = "chkEmisorForzar"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(367, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItem4.Text = "chkEmisorForzar"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(580, 263)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(580, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(152, 311)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'xWPgSeriesBD
        '
        Me.xWPgSeriesBD.Controls.Add(Me.btnRecargar)
        Me.xWPgSeriesBD.Controls.Add(Me.xCrtfcdsInfoGeneral)
        Me.xWPgSeriesBD.Controls.Add(Me.BtnEditarFolios)
        Me.xWPgSeriesBD.DescriptionText = "Edite el RFC, Serial Key, y Certificado para la Serie Seleccionada"
        Me.xWPgSeriesBD.Name = "xWPgSeriesBD"
        Me.xWPgSeriesBD.Size = New System.Drawing.Size(756, 354)
        Me.xWPgSeriesBD.Text = "Series"
        '
        'btnRecargar
        '
        Me.btnRecargar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnRecargar.Appearance.Options.UseBackColor = True
        Me.btnRecargar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnRecargar.ImageIndex = 3
        Me.btnRecargar.ImageList = Me.ImageCollection1
        Me.btnRecargar.Location = New System.Drawing.Point(106, 4)
        Me.btnRecargar.Name = "btnRecargar"
        Me.btnRecargar.Size = New System.Drawing.Size(96, 51)
        Me.btnRecargar.TabIndex = 8
        Me.btnRecargar.Text = "Reiniciar"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "png_50x50_gradient_buttons_cylinder_check.png")
        Me.ImageCollection1.Images.SetKeyName(1, "png_50x50_gradient_buttons_cylinder_plus.png")
        Me.ImageCollection1.Images.SetKeyName(2, "png_50x50_gradient_buttons_cylinder_trash_bin.png")
        Me.ImageCollection1.Images.SetKeyName(3, "png_50x50_gradient_buttons_cylinder_delete.png")
        Me.ImageCollection1.Images.SetKeyName(4, "png_50x50_gradient_buttons_cylinder_error_ok.png")
        Me.ImageCollection1.Images.SetKeyName(5, "png_50x50_gradient_buttons_cylinder_search.png")
        Me.ImageCollection1.Images.SetKeyName(6, "png_50x50_gradient_buttons_cylinder_download.png")
        Me.ImageCollection1.Images.SetKeyName(7, "png_50x50_gradient_buttons_cylinder_upload.png")
        '
        'xCrtfcdsInfoGeneral
        '
        Me.xCrtfcdsInfoGeneral.Location = New System.Drawing.Point(0, 61)
        Me.xCrtfcdsInfoGeneral.Name = "xCrtfcdsInfoGeneral"
        Me.xCrtfcdsInfoGeneral.Size = New System.Drawing.Size(747, 287)
        Me.xCrtfcdsInfoGeneral.TabIndex = 7
        '
        'BtnEditarFolios
        '
        Me.BtnEditarFolios.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BtnEditarFolios.Appearance.Options.UseBackColor = True
        Me.BtnEditarFolios.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnEditarFolios.ImageIndex = 0
        Me.BtnEditarFolios.ImageList = Me.ImageCollection1
        Me.BtnEditarFolios.Location = New System.Drawing.Point(4, 4)
        Me.BtnEditarFolios.Name = "BtnEditarFolios"
        Me.BtnEditarFolios.Size = New System.Drawing.Size(96, 51)
        Me.BtnEditarFolios.TabIndex = 1
        Me.BtnEditarFolios.Text = "Editar"
        '
        'xWPgAgregarCertificado
        '
        Me.xWPgAgregarCertificado.Controls.Add(Me.xCrtfcdsNuevo)
        Me.xWPgAgregarCertificado.DescriptionText = "Por favor agrege informacion del Certificado"
        Me.xWPgAgregarCertificado.Name = "xWPgAgregarCertificado"
        Me.xWPgAgregarCertificado.Size = New System.Drawing.Size(756, 354)
        Me.xWPgAgregarCertificado.Text = "Series"
        Me.xWPgAgregarCertificado.Visible = False
        '
        'xCrtfcdsNuevo
        '
        Me.xCrtfcdsNuevo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.xCrtfcdsNuevo.Appearance.Options.UseForeColor = True
        Me.xCrtfcdsNuevo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xCrtfcdsNuevo.Location = New System.Drawing.Point(0, 0)
        Me.xCrtfcdsNuevo.Name = "xCrtfcdsNuevo"
        Me.xCrtfcdsNuevo.Size = New System.Drawing.Size(756, 354)
        Me.xCrtfcdsNuevo.TabIndex = 9
        '
        'xWPgAgregarSerie
        '
        Me.xWPgAgregarSerie.Controls.Add(Me.AgregarSerie_Folios1)
        Me.xWPgAgregarSerie.DescriptionText = "Por favor seleccione el Serie "
        Me.xWPgAgregarSerie.Name = "xWPgAgregarSerie"
        Me.xWPgAgregarSerie.Size = New System.Drawing.Size(756, 354)
        Me.xWPgAgregarSerie.Text = "Editar Folios de la Serie"
        Me.xWPgAgregarSerie.Visible = False
        '
        'AgregarSerie_Folios1
        '
        Me.AgregarSerie_Folios1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AgregarSerie_Folios1.Location = New System.Drawing.Point(0, 0)
        Me.AgregarSerie_Folios1.Name = "AgregarSerie_Folios1"
        CLS_SerieInfo1.Active = True
        CLS_SerieInfo1.ApprovalNumber = 0
        CLS_SerieInfo1.ApprovalYear = 0
        CLS_SerieInfo1.BookId = 0
        CLS_SerieInfo1.FirstFolio = CType(0, Long)
        CLS_SerieInfo1.Id = 0
        CLS_SerieInfo1.IsRetencion = False
        CLS_SerieInfo1.LastFolio = CType(0, Long)
        CLS_SerieInfo1.NextFolio = CType(0, Long)
        CLS_SerieInfo1.OmitirFactura = False
        CLS_SerieInfo1.Rfc = String.Empty
        CLS_SerieInfo1.SerialKey = String.Empty
        CLS_SerieInfo1.Serie = String.Empty
        CLS_SerieInfo1.TimbraFactura = String.Empty
        CLS_SerieInfo1.XmlFolios = Nothing
        Me.AgregarSerie_Folios1.SerieInfo = CLS_SerieInfo1
        Me.AgregarSerie_Folios1.Size = New System.Drawing.Size(756, 354)
        Me.AgregarSerie_Folios1.TabIndex = 0
        '
        'xWPgEditarFolios
        '
        Me.xWPgEditarFolios.Controls.Add(Me.xFolios1)
        Me.xWPgEditarFolios.Controls.Add(Me.btnGuardar_EditarSerie)
        Me.xWPgEditarFolios.DescriptionText = "Agrege, Elimine o Edite los datos del servicio"
        Me.xWPgEditarFolios.Name = "xWPgEditarFolios"
        Me.xWPgEditarFolios.Size = New System.Drawing.Size(756, 354)
        Me.xWPgEditarFolios.Text = "Editar Folios de la Serie"
        '
        'xFolios1
        '
        Me.xFolios1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xFolios1.Location = New System.Drawing.Point(0, 60)
        Me.xFolios1.Name = "xFolios1"
        Me.xFolios1.Size = New System.Drawing.Size(756, 294)
        Me.xFolios1.TabIndex = 11
        '
        'btnGuardar_EditarSerie
        '
        Me.btnGuardar_EditarSerie.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnGuardar_EditarSerie.Appearance.Options.UseBackColor = True
        Me.btnGuardar_EditarSerie.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnGuardar_EditarSerie.ImageIndex = 0
        Me.btnGuardar_EditarSerie.ImageList = Me.ImageCollection1
        Me.btnGuardar_EditarSerie.Location = New System.Drawing.Point(3, 3)
        Me.btnGuardar_EditarSerie.Name = "btnGuardar_EditarSerie"
        Me.btnGuardar_EditarSerie.Size = New System.Drawing.Size(96, 51)
        Me.btnGuardar_EditarSerie.TabIndex = 9
        Me.btnGuardar_EditarSerie.Text = "Editar"
        '
        'xWPgEditarFoliosUsuario
        '
        Me.xWPgEditarFoliosUsuario.Controls.Add(Me.xFolios2)
        Me.xWPgEditarFoliosUsuario.Controls.Add(Me.btnAceptar)
        Me.xWPgEditarFoliosUsuario.DescriptionText = "Agrege, Elimine o Edite los datos del servicio"
        Me.xWPgEditarFoliosUsuario.Name = "xWPgEditarFoliosUsuario"
        Me.xWPgEditarFoliosUsuario.Size = New System.Drawing.Size(756, 354)
        Me.xWPgEditarFoliosUsuario.Text = "Editar Folios de la Serie"
        '
        'xFolios2
        '
        Me.xFolios2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xFolios2.Location = New System.Drawing.Point(0, 60)
        Me.xFolios2.Name = "xFolios2"
        Me.xFolios2.Size = New System.Drawing.Size(756, 294)
        Me.xFolios2.TabIndex = 13
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.Appearance.Options.UseBackColor = True
        Me.btnAceptar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAceptar.ImageIndex = 0
        Me.btnAceptar.ImageList = Me.ImageCollection1
        Me.btnAceptar.Location = New System.Drawing.Point(3, 2)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(96, 51)
        Me.btnAceptar.TabIndex = 12
        Me.btnAceptar.Text = "Editar"
        '
        'xWPgVerFoliosUsuario
        '
        Me.xWPgVerFoliosUsuario.DescriptionText = "Por favor seleccione el Serie "
        Me.xWPgVerFoliosUsuario.Name = "xWPgVerFoliosUsuario"
        Me.xWPgVerFoliosUsuario.Size = New System.Drawing.Size(756, 354)
        Me.xWPgVerFoliosUsuario.Text = "Ver los Folios de la Serie"
        '
        'xWPgVerFolios
        '
        Me.xWPgVerFolios.Controls.Add(Me.btnDescargar)
        Me.xWPgVerFolios.Controls.Add(Me.btnCargar)
        Me.xWPgVerFolios.Controls.Add(Me.PanelControl1)
        Me.xWPgVerFolios.Controls.Add(Me.PanelControl2)
        Me.xWPgVerFolios.DescriptionText = "Agrege, Elimine o Edite los datos del servicio"
        Me.xWPgVerFolios.Name = "xWPgVerFolios"
        Me.xWPgVerFolios.Size = New System.Drawing.Size(756, 354)
        Me.xWPgVerFolios.Text = "Ver los Folios de la Serie"
        '
        'btnDescargar
        '
        Me.btnDescargar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDescargar.Appearance.Options.UseBackColor = True
        Me.btnDescargar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDescargar.ImageIndex = 6
        Me.btnDescargar.ImageList = Me.ImageCollection1
        Me.btnDescargar.Location = New System.Drawing.Point(143, 3)
        Me.btnDescargar.Name = "btnDescargar"
        Me.btnDescargar.Size = New System.Drawing.Size(131, 51)
        Me.btnDescargar.TabIndex = 14
        Me.btnDescargar.Text = "Descargar"
        '
        'btnCargar
        '
        Me.btnCargar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCargar.Appearance.Options.UseBackColor = True
        Me.btnCargar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCargar.ImageIndex = 7
        Me.btnCargar.ImageList = Me.ImageCollection1
        Me.btnCargar.Location = New System.Drawing.Point(3, 3)
        Me.btnCargar.Name = "btnCargar"
        Me.btnCargar.Size = New System.Drawing.Size(134, 51)
        Me.btnCargar.TabIndex = 13
        Me.btnCargar.Text = "Cargar"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GDV_Series)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 127)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(753, 224)
        Me.PanelControl1.TabIndex = 3
        '
        'GDV_Series
        '
        Me.GDV_Series.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GDV_Series.Location = New System.Drawing.Point(2, 2)
        Me.GDV_Series.MainView = Me.GridView1
        Me.GDV_Series.MenuManager = Me.RibbonControl
        Me.GDV_Series.Name = "GDV_Series"
        Me.GDV_Series.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit1})
        Me.GDV_Series.Size = New System.Drawing.Size(749, 220)
        Me.GDV_Series.TabIndex = 1
        Me.GDV_Series.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.GridView1.GridControl = Me.GDV_Series
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Serie"
        Me.GridColumn23.DisplayFormat.FormatString = "#,###"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn23.FieldName = "Serie"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        Me.GridColumn23.Width = 20
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "FolioI"
        Me.GridColumn24.FieldName = "FolioI"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 1
        Me.GridColumn24.Width = 20
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "FolioF"
        Me.GridColumn25.FieldName = "FolioF"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.ReadOnly = True
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 2
        Me.GridColumn25.Width = 20
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55})
        Me.GridView3.GridControl = Me.GDV_Series
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Serie"
        Me.GridColumn52.FieldName = "Serie"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.OptionsColumn.ReadOnly = True
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 1
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Serie_Id"
        Me.GridColumn53.FieldName = "Serie_Id"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        Me.GridColumn53.OptionsColumn.ReadOnly = True
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 0
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "NumAutorizacion"
        Me.GridColumn54.FieldName = "NumAutorizacion"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.OptionsColumn.ReadOnly = True
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 2
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "aprobacionAnio"
        Me.GridColumn55.FieldName = "aprobacionAnio"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        Me.GridColumn55.OptionsColumn.ReadOnly = True
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 3
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.txtFactorFolios)
        Me.PanelControl2.Controls.Add(Me.txtFolio_I)
        Me.PanelControl2.Controls.Add(Me.txtSerie_I)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(21, 54)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(702, 74)
        Me.PanelControl2.TabIndex = 2
        '
        'txtFactorFolios
        '
        Me.txtFactorFolios.EditValue = "500"
        Me.txtFactorFolios.Enabled = False
        Me.txtFactorFolios.Location = New System.Drawing.Point(12, 33)
        Me.txtFactorFolios.MenuManager = Me.RibbonControl
        Me.txtFactorFolios.Name = "txtFactorFolios"
        Me.txtFactorFolios.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFactorFolios.Properties.Appearance.Options.UseFont = True
        Me.txtFactorFolios.Properties.DisplayFormat.FormatString = "#,###"
        Me.txtFactorFolios.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFactorFolios.Properties.EditFormat.FormatString = "#,###"
        Me.txtFactorFolios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFactorFolios.Size = New System.Drawing.Size(167, 26)
        Me.txtFactorFolios.TabIndex = 5
        '
        'txtFolio_I
        '
        Me.txtFolio_I.Enabled = False
        Me.txtFolio_I.Location = New System.Drawing.Point(504, 31)
        Me.txtFolio_I.MenuManager = Me.RibbonControl
        Me.txtFolio_I.Name = "txtFolio_I"
        Me.txtFolio_I.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolio_I.Properties.Appearance.Options.UseFont = True
        Me.txtFolio_I.Size = New System.Drawing.Size(167, 26)
        Me.txtFolio_I.TabIndex = 4
        '
        'txtSerie_I
        '
        Me.txtSerie_I.Enabled = False
        Me.txtSerie_I.Location = New System.Drawing.Point(277, 33)
        Me.txtSerie_I.MenuManager = Me.RibbonControl
        Me.txtSerie_I.Name = "txtSerie_I"
        Me.txtSerie_I.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie_I.Properties.Appearance.Options.UseFont = True
        Me.txtSerie_I.Size = New System.Drawing.Size(167, 26)
        Me.txtSerie_I.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Location = New System.Drawing.Point(528, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(120, 25)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Folio Final"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(294, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(127, 25)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Serie Inicial"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(152, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Factor de Folios"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.CustomizationFormText = "<b><color=196,43,28>Tienes folios Registrarods </color></b>"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(587, 24)
        Me.LayoutControlItem1.Text = "<b><color=196,43,28>Tienes folios Registrarods </color></b>"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(212, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.CustomizationFormText = "<b><color=96,96,96> Asistente de Series: Seleccione un  Service por favor. <" &
    "/color></b>"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(334, 24)
        Me.LayoutControlItem2.Text = "<b><color=96,96,96> Asistente de Series: Seleccione un  Service por favor. <" &
    "/color></b>"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.CustomizationFormText = "<b><color=96,96,96> Asistente de Series: Seleccione un  Service por favor. <" &
    "/color></b>"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem6.Name = "LayoutControlItem2"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(334, 24)
        Me.LayoutControlItem6.Text = "<b><color=96,96,96> Asistente de Series: Seleccione un  Service por favor. <" &
    "/color></b>"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'txtUsoCFDI
        '
        Me.txtUsoCFDI.Location = New System.Drawing.Point(0, 0)
        Me.txtUsoCFDI.MenuManager = Me.RibbonControl
        Me.txtUsoCFDI.Name = "txtUsoCFDI"
        Me.txtUsoCFDI.Size = New System.Drawing.Size(100, 20)
        Me.txtUsoCFDI.TabIndex = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(688, 164)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.BackColor = System.Drawing.Color.LightGray
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseBackColor = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem1.CustomizationFormText = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(728, 20)
        Me.SimpleLabelItem1.Text = "SimpleLabelItem1"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(212, 16)
        '
        'chkUsarSeriesDefault
        '
        Me.chkUsarSeriesDefault.Location = New System.Drawing.Point(12, 60)
        Me.chkUsarSeriesDefault.Name = "chkUsarSeriesDefault"
        Me.chkUsarSeriesDefault.Properties.Caption = "chkUsarSeriesDefault"
        Me.chkUsarSeriesDefault.Size = New System.Drawing.Size(727, 19)
        Me.chkUsarSeriesDefault.TabIndex = 16
        '
        'cboSerie_I
        '
        Me.cboSerie_I.Location = New System.Drawing.Point(212, 60)
        Me.cboSerie_I.Name = "cboSerie_I"
        Me.cboSerie_I.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie_I.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSerie_I.Size = New System.Drawing.Size(527, 20)
        ToolTipTitleItem5.Text = "ToolTipTitleItem5"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "ToolTipItem3"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "ToolTipTitleItem2"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.cboSerie_I.SuperTip = SuperToolTip3
        Me.cboSerie_I.TabIndex = 15
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(376, 66)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(355, 24)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(513, 66)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 159)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(740, 153)
        Me.SimpleLabelItem2.Text = "SimpleLabelItem2"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(198, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(721, 42)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 90)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "GridColumn9"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 25
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.FieldName = "GridColumn10"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 250
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemComboBox2
        Me.GridColumn11.FieldName = "GridColumn11"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Items.AddRange(New Object() {"Item1", "Item2"})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        Me.RepositoryItemComboBox2.NullText = "Item1"
        Me.RepositoryItemComboBox2.NullValuePromptShowForEmptyValue = True
        Me.RepositoryItemComboBox2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemButtonEdit2
        Me.GridColumn12.FieldName = "GridColumn12"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 3
        Me.GridColumn12.Width = 225
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        Me.RepositoryItemButtonEdit2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "idSalt"
        Me.GridColumn13.FieldName = "GridColumn13"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Width = 25
        '
        'xfdArchivo
        '
        Me.xfdArchivo.FileName = "openFileDialog1"
        '
        'xfdPropiedadesCertificado
        '
        Me.xfdPropiedadesCertificado.FileName = "openFileDialog1"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(486, 192)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(235, 48)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(721, 42)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 260)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(251, 27)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 27)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(251, 35)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.EmptySpaceItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(456, 192)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(275, 110)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(721, 150)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 152)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'xFEC790010
        '
        Me.Appearance.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(788, 579)
        Me.Controls.Add(Me.chkUsarSeriesDefault)
        Me.Controls.Add(Me.cboSerie_I)
        Me.Controls.Add(Me.txtUsoCFDI)
        Me.Name = "xFEC790010"
        Me.Text = "Asistente de Series"
        Me.Controls.SetChildIndex(Me.txtUsoCFDI, 0)
        Me.Controls.SetChildIndex(Me.cboSerie_I, 0)
        Me.Controls.SetChildIndex(Me.chkUsarSeriesDefault, 0)
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xWzard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xWzard.ResumeLayout(False)
        Me.xWPgDatosPrincipales.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.xWPgFin.ResumeLayout(False)
        Me.xWPgFin.PerformLayout()
        Me.xWPgAgregarSerieSucursal.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ControlLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ControlLayout.ResumeLayout(False)
        CType(Me.chkEmisorForzar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmisorSucursales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtrlSerie_Relacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xWPgSeriesBD.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xWPgAgregarCertificado.ResumeLayout(False)
        Me.xWPgAgregarSerie.ResumeLayout(False)
        Me.xWPgEditarFolios.ResumeLayout(False)
        Me.xWPgEditarFoliosUsuario.ResumeLayout(False)
        Me.xWPgVerFolios.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GDV_Series, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtFactorFolios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolio_I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerie_I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUsarSeriesDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie_I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents xWzard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents xWPgIntroduccion As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents xWPgDatosPrincipales As DevExpress.XtraWizard.WizardPage
    Friend WithEvents xBoddHeader As LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl
    Friend WithEvents xWPgFin As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents xWPgAgregarSerieSucursal As DevExpress.XtraWizard.WizardPage
    Friend WithEvents ControlLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkEmisorForzar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboEmisorSucursales As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CtrlSerie_Relacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xWPgSeriesBD As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnRecargar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xCrtfcdsInfoGeneral As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados
    Friend WithEvents BtnEditarFolios As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xWPgAgregarCertificado As DevExpress.XtraWizard.WizardPage
    Friend WithEvents xCrtfcdsNuevo As AgregarCertificados
    Friend WithEvents xWPgAgregarSerie As DevExpress.XtraWizard.WizardPage
    Friend WithEvents AgregarSerie_Folios1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.AgregarSerie_Folios
    Friend WithEvents xWPgEditarFolios As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnGuardar_EditarSerie As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xWPgEditarFoliosUsuario As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xWPgVerFoliosUsuario As DevExpress.XtraWizard.WizardPage
    Friend WithEvents xWPgVerFolios As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnDescargar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCargar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GDV_Series As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFactorFolios As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFolio_I As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSerie_I As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUsoCFDI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkUsarSeriesDefault As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboSerie_I As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xfdArchivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents xfdPropiedadesCertificado As System.Windows.Forms.OpenFileDialog

    ' Controles que usa el código de las piezas .2 y .3 y que ningún InitializeComponent crea: se
    ' declaran y crean aquí tal cual.
    Friend WithEvents wzFacturaTasaCero As New DevExpress.XtraWizard.WizardControl()
    Friend WithEvents wpIntroduccion As New DevExpress.XtraWizard.WelcomeWizardPage()
    Friend WithEvents wpConfiguracion As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpNomina As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpPAC As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpPACCertificados As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpRegistroCSD As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpFinalizacion As New DevExpress.XtraWizard.WizardPage()
    Friend WithEvents wpTerminado As New DevExpress.XtraWizard.CompletionWizardPage()
    Friend WithEvents m_ctrlGenerales As New LORVAVEX.MINETRA.WinForms.eBook.Controls.BookHeaderXtraUserControl()
    Friend WithEvents CatalogoTimbresGeneralConfig1 As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados()
    Friend WithEvents ctrlCertificado As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados()
    Friend WithEvents EmisorPACGeneralConfig1 As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xCertificados()
    Friend WithEvents EmisorNominaLib1 As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.xFolios()
    Friend WithEvents dtPasswordCSD1 As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.dtPasswordCSD()
    Friend WithEvents ctrlArchivoCertificado As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Controls.CTRL_ArchivoCertificado()
    Friend WithEvents GeneralInitialConfig2 As New DevExpress.XtraEditors.XtraUserControl()
    Friend WithEvents TemplatesDocuments1 As New DevExpress.XtraEditors.XtraUserControl()
    Friend WithEvents cboCFDVersion As New DevExpress.XtraEditors.ComboBoxEdit()
    Friend WithEvents chkCFDIProduccion As New DevExpress.XtraEditors.CheckEdit()
    Friend WithEvents chkCFDIEnProduccion As New DevExpress.XtraEditors.CheckEdit()
    Friend WithEvents tbRegimenFiscal As New DevExpress.XtraEditors.TextEdit()
    Friend WithEvents tbxRegimenFiscal As New DevExpress.XtraEditors.TextEdit()
    Friend WithEvents tbxFoliosComprados As New DevExpress.XtraEditors.TextEdit()
    Friend WithEvents tbxFoliosConsumidos As New DevExpress.XtraEditors.TextEdit()
    Friend WithEvents tbxFoliosDisponibles As New DevExpress.XtraEditors.TextEdit()
    Friend WithEvents xtraGrnDatosFiscales As New DevExpress.XtraEditors.GroupControl()
    Friend WithEvents xtraGrnCertificado As New DevExpress.XtraEditors.GroupControl()
    Friend WithEvents xtraGrnCertificado33 As New DevExpress.XtraEditors.GroupControl()
    Friend WithEvents grpRegimenFis As New DevExpress.XtraEditors.GroupControl()
    Friend WithEvents grpDatosFiscales33 As New DevExpress.XtraEditors.GroupControl()
    Friend WithEvents grdFolios As New DevExpress.XtraGrid.GridControl()
    Friend WithEvents colFechaFolio As New DevExpress.XtraGrid.Columns.GridColumn()

    ' Los nombres con que las piezas .2 y .3 leen controles que este InitializeComponent crea con otro
    ' nombre: los datos de la empresa, la serie que se agrega, los folios de la página que le sigue y
    ' la versión del comprobante.
    Private ReadOnly Property controlWizard As BookHeaderXtraUserControl
        Get
            Return xBoddHeader
        End Get
    End Property
    Private ReadOnly Property ctrlSeries As AgregarSerie_Folios
        Get
            Return AgregarSerie_Folios1
        End Get
    End Property
    Private ReadOnly Property ctrlFoliosControl As xFolios
        Get
            Return xFolios2
        End Get
    End Property
    Private ReadOnly Property cmbCFDVersion As DevExpress.XtraEditors.ComboBoxEdit
        Get
            Return cboCFDVersion
        End Get
    End Property
End Class
