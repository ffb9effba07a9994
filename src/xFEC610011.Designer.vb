Partial Class xFEC610011
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC610011))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SuperToolTip1, SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4, ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        ToolTipTitleItem2 = New DevExpress.Utils.ToolTipTitleItem()
        SuperToolTip1 = New DevExpress.Utils.SuperToolTip()
        ToolTipTitleItem4 = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem3 = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        ToolTipTitleItem5 = New DevExpress.Utils.ToolTipTitleItem()
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        ToolTipTitleItem6 = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem4 = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        ToolTipTitleItem7 = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.lblHerramienta = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFinalizar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.cmbConsecutivo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.cmbSeries = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage4 = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.gridConceptosAP = New DevExpress.XtraGrid.GridControl()
        Me.gridViwConceptoAP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.btnOK1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Root4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.item6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.item8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.item7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBuscarArchivos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRutaCOI = New DevExpress.XtraEditors.ButtonEdit()
        Me.grdListadoArchivos = New DevExpress.XtraGrid.GridControl()
        Me.gridViewL = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repChkPreCargo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoChkCargo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.Root2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.item5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.item1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.item2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCOGUID = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.item3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.item4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage4.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.gridConceptosAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViwConceptoAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtRutaCOI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoArchivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repChkPreCargo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoChkCargo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.cmbCOGUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'StatusMinetraXtraStatusBar
        Me.StatusMinetraXtraStatusBar.Version = ""
        'ImageCollection1
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "if_folder_search_14563.png")
        'ImageCollection2
        Me.ImageCollection2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "mail_32.png")
        Me.ImageCollection2.Images.SetKeyName(1, "export_to_xls_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(2, "mail_send_32_g.png")
        Me.ImageCollection2.Images.SetKeyName(3, "Funnel_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(4, "db_add_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(5, "db_remove_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(6, "edit_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(7, "functionstype_outer_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(8, "changestable_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(9, "bo_task_changestatus_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(10, "bo_list_report_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(11, "print_contents_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(12, "delete_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(13, "printpreview_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(14, "bookmark_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(15, "incident_32.png")
        'BarManager1
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblHerramienta, Me.btnFinalizar, Me.lblEmpresa, Me.cmbConsecutivo, Me.cmbSeries, Me.BarButtonItem1})
        Me.BarManager1.LargeImages = Me.ImageCollection2
        Me.BarManager1.MaxItemId = 27
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemComboBox1})
        'BarDockControlTop
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(774, 0)
        'BarDockControlBottom
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 544)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(774, 0)
        'BarDockControlLeft
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 544)
        'BarDockControlRight
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(774, 0)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 544)
        'lblHerramienta
        Me.lblHerramienta.Caption = "Herramienta:"
        Me.lblHerramienta.Id = 0
        Me.lblHerramienta.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHerramienta.ItemAppearance.Normal.Options.UseFont = True
        Me.lblHerramienta.LargeImageIndex = 0
        Me.lblHerramienta.Name = "lblHerramienta"
        Me.lblHerramienta.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.lblHerramienta.TextAlignment = System.Drawing.StringAlignment.Center
        'btnFinalizar
        Me.btnFinalizar.Caption = "Controles"
        Me.btnFinalizar.Id = 1
        Me.btnFinalizar.LargeImageIndex = 0
        Me.btnFinalizar.Name = "btnFinalizar"
        'lblEmpresa
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.lblEmpresa.Caption = "lblEmpresa"
        Me.lblEmpresa.Id = 2
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblEmpresa.Width = 32
        'cmbConsecutivo
        Me.cmbConsecutivo.Caption = "Folio inicial:"
        Me.cmbConsecutivo.Edit = Me.RepositoryItemSpinEdit1
        Me.cmbConsecutivo.Id = 21
        Me.cmbConsecutivo.Name = "cmbConsecutivo"
        Me.cmbConsecutivo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.cmbConsecutivo.Width = 75
        'RepositoryItemSpinEdit1
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        'cmbSeries
        Me.cmbSeries.Caption = "Serie Factura:"
        Me.cmbSeries.Edit = Me.RepositoryItemComboBox1
        Me.cmbSeries.Id = 22
        Me.cmbSeries.Name = "cmbSeries"
        Me.cmbSeries.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.cmbSeries.Width = 100
        'RepositoryItemComboBox1
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 23
        Me.BarButtonItem1.ImageIndex = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'RepositoryItemTextEdit1
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        'WizardControl1
        Me.WizardControl1.CancelText = "&Cancelar"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage4)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Finalizar"
        Me.WizardControl1.HeaderImage = CType(resources.GetObject("WizardControl1.HeaderImage"), System.Drawing.Image)
        Me.WizardControl1.HelpText = "Ayuda"
        Me.WizardControl1.Image = CType(resources.GetObject("WizardControl1.Image"), System.Drawing.Image)
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "S&iguiente"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage4, Me.WizardPage2, Me.WizardPage3, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "&Regresar"
        Me.WizardControl1.Size = New System.Drawing.Size(774, 517)
        Me.WizardControl1.Text = " "
        'WelcomeWizardPage1
        Me.WelcomeWizardPage1.IntroductionText = " "
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "&Siguiente"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(557, 384)
        Me.WelcomeWizardPage1.Text = " "
        'WizardPage4
        Me.WizardPage4.Controls.Add(Me.LayoutControl4)
        Me.WizardPage4.DescriptionText = resources.GetString("WizardPage4.DescriptionText")
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Size = New System.Drawing.Size(742, 372)
        Me.WizardPage4.Text = "Conceptos pendientes "
        'LayoutControl4
        Me.LayoutControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl4.Controls.Add(Me.gridConceptosAP)
        Me.LayoutControl4.Controls.Add(Me.btnOK1)
        Me.LayoutControl4.Controls.Add(Me.btnCancelar1)
        Me.LayoutControl4.Location = New System.Drawing.Point(62, 24)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.Root4
        Me.LayoutControl4.Size = New System.Drawing.Size(615, 315)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        'gridConceptosAP
        Me.gridConceptosAP.Location = New System.Drawing.Point(12, 38)
        Me.gridConceptosAP.MainView = Me.gridViwConceptoAP
        Me.gridConceptosAP.Name = "gridConceptosAP"
        Me.gridConceptosAP.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit2})
        Me.gridConceptosAP.Size = New System.Drawing.Size(591, 265)
        Me.gridConceptosAP.TabIndex = 5
        Me.gridConceptosAP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViwConceptoAP})
        'gridViwConceptoAP
        Me.gridViwConceptoAP.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20})
        Me.gridViwConceptoAP.GridControl = Me.gridConceptosAP
        Me.gridViwConceptoAP.Name = "gridViwConceptoAP"
        Me.gridViwConceptoAP.OptionsView.ShowGroupPanel = False
        'GridColumn19
        Me.GridColumn19.Caption = "Factura"
        Me.GridColumn19.FieldName = "Factura"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        'GridColumn20
        Me.GridColumn20.Caption = "Serie"
        Me.GridColumn20.FieldName = "Serie"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 584
        'RepositoryItemHyperLinkEdit2
        Me.RepositoryItemHyperLinkEdit2.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit2.Name = "RepositoryItemHyperLinkEdit2"
        Me.RepositoryItemHyperLinkEdit2.SingleClick = True
        'btnOK1
        Me.btnOK1.Location = New System.Drawing.Point(94, 12)
        Me.btnOK1.Name = "btnOK1"
        Me.btnOK1.Size = New System.Drawing.Size(76, 22)
        Me.btnOK1.StyleController = Me.LayoutControl4
        Me.btnOK1.TabIndex = 7
        Me.btnOK1.Text = "&Actualizar"
        'btnCancelar1
        Me.btnCancelar1.Location = New System.Drawing.Point(12, 12)
        Me.btnCancelar1.Name = "btnCancelar1"
        Me.btnCancelar1.Size = New System.Drawing.Size(78, 22)
        Me.btnCancelar1.StyleController = Me.LayoutControl4
        Me.btnCancelar1.TabIndex = 6
        Me.btnCancelar1.Text = "&Obtener"
        'Root4
        Me.Root4.CustomizationFormText = "Root"
        Me.Root4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root4.GroupBordersVisible = False
        Me.Root4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item6, Me.item8, Me.EmptySpaceItem4, Me.item7})
        Me.Root4.Location = New System.Drawing.Point(0, 0)
        Me.Root4.Name = "Root"
        Me.Root4.OptionsItemText.TextToControlDistance = 2
        Me.Root4.Size = New System.Drawing.Size(615, 315)
        Me.Root4.Text = "Root"
        Me.Root4.TextVisible = False
        'item6
        Me.item6.Control = Me.btnCancelar1
        Me.item6.CustomizationFormText = "item6"
        Me.item6.Location = New System.Drawing.Point(0, 0)
        Me.item6.Name = "item6"
        Me.item6.Size = New System.Drawing.Size(82, 26)
        Me.item6.Text = "item6"
        Me.item6.TextSize = New System.Drawing.Size(0, 0)
        Me.item6.TextToControlDistance = 0
        Me.item6.TextVisible = False
        'item8
        Me.item8.Control = Me.btnOK1
        Me.item8.CustomizationFormText = "item8"
        Me.item8.Location = New System.Drawing.Point(82, 0)
        Me.item8.Name = "item8"
        Me.item8.Size = New System.Drawing.Size(80, 26)
        Me.item8.Text = "item8"
        Me.item8.TextSize = New System.Drawing.Size(0, 0)
        Me.item8.TextToControlDistance = 0
        Me.item8.TextVisible = False
        'EmptySpaceItem4
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(162, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(433, 26)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        'item7
        Me.item7.Control = Me.gridConceptosAP
        Me.item7.CustomizationFormText = "item7"
        Me.item7.Location = New System.Drawing.Point(0, 26)
        Me.item7.Name = "item7"
        Me.item7.Size = New System.Drawing.Size(595, 269)
        Me.item7.Text = "item7"
        Me.item7.TextSize = New System.Drawing.Size(0, 0)
        Me.item7.TextToControlDistance = 0
        Me.item7.TextVisible = False
        'CompletionWizardPage1
        Me.CompletionWizardPage1.FinishText = " "
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = " "
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(557, 384)
        Me.CompletionWizardPage1.Text = " "
        'WizardPage2
        Me.WizardPage2.Controls.Add(Me.LayoutControl2)
        Me.WizardPage2.DescriptionText = " "
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(742, 372)
        Me.WizardPage2.Text = "Generar Comprobantes electrónicos"
        'LayoutControl2
        Me.LayoutControl2.Controls.Add(Me.btnBuscarArchivos)
        Me.LayoutControl2.Controls.Add(Me.txtRutaCOI)
        Me.LayoutControl2.Controls.Add(Me.grdListadoArchivos)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.Root2
        Me.LayoutControl2.Size = New System.Drawing.Size(742, 372)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        'btnBuscarArchivos
        Me.btnBuscarArchivos.Location = New System.Drawing.Point(12, 36)
        Me.btnBuscarArchivos.Name = "btnBuscarArchivos"
        Me.btnBuscarArchivos.Size = New System.Drawing.Size(74, 22)
        Me.btnBuscarArchivos.StyleController = Me.LayoutControl2
        Me.btnBuscarArchivos.TabIndex = 1
        Me.btnBuscarArchivos.Text = "Buscar Ruta"
        'txtRutaCOI
        Me.txtRutaCOI.Location = New System.Drawing.Point(76, 12)
        Me.txtRutaCOI.MenuManager = Me.BarManager1
        Me.txtRutaCOI.Name = "txtRutaCOI"
        Me.txtRutaCOI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtRutaCOI.Size = New System.Drawing.Size(654, 20)
        Me.txtRutaCOI.StyleController = Me.LayoutControl2
        ToolTipTitleItem1.Text = "Ruta::"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ruta donde se encuentra el archivo generado por Diferencias cambiarias."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Ayuda personalizada..."
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem1)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        Me.txtRutaCOI.SuperTip = SuperToolTip3
        Me.txtRutaCOI.TabIndex = 6
        'grdListadoArchivos
        Me.grdListadoArchivos.Location = New System.Drawing.Point(12, 62)
        Me.grdListadoArchivos.MainView = Me.gridViewL
        Me.grdListadoArchivos.Name = "grdListadoArchivos"
        Me.grdListadoArchivos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.repChkPreCargo, Me.repoChkCargo, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit6})
        Me.grdListadoArchivos.Size = New System.Drawing.Size(718, 298)
        Me.grdListadoArchivos.TabIndex = 6
        Me.grdListadoArchivos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewL})
        'gridViewL
        Me.gridViewL.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn21, Me.GridColumn6, Me.GridColumn1})
        Me.gridViewL.GridControl = Me.grdListadoArchivos
        Me.gridViewL.Name = "gridViewL"
        Me.gridViewL.OptionsView.ColumnAutoWidth = False
        Me.gridViewL.OptionsView.ShowGroupPanel = False
        'GridColumn4
        Me.GridColumn4.Caption = "Factura"
        Me.GridColumn4.FieldName = "Factura"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        'GridColumn9
        Me.GridColumn9.Caption = "Serie"
        Me.GridColumn9.FieldName = "Serie"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 323
        'GridColumn10
        Me.GridColumn10.Caption = "F. Pre"
        Me.GridColumn10.ColumnEdit = Me.repChkPreCargo
        Me.GridColumn10.FieldName = "F. Pre"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 58
        'repChkPreCargo
        Me.repChkPreCargo.AutoHeight = False
        Me.repChkPreCargo.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.repChkPreCargo.Name = "repChkPreCargo"
        Me.repChkPreCargo.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.repChkPreCargo.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.repChkPreCargo.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn11
        Me.GridColumn11.Caption = "F. Cargo"
        Me.GridColumn11.ColumnEdit = Me.repoChkCargo
        Me.GridColumn11.FieldName = "F. Cargo"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        Me.GridColumn11.Width = 58
        'repoChkCargo
        Me.repoChkCargo.AutoHeight = False
        Me.repoChkCargo.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.repoChkCargo.Name = "repoChkCargo"
        Me.repoChkCargo.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.repoChkCargo.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.repoChkCargo.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn12
        Me.GridColumn12.Caption = "F. BD"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn12.FieldName = "F. BD"
        Me.GridColumn12.Name = "F. BD"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 3
        Me.GridColumn12.Width = 58
        'RepositoryItemCheckEdit3
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.RepositoryItemCheckEdit3.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.RepositoryItemCheckEdit3.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.RepositoryItemCheckEdit3.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn13
        Me.GridColumn13.Caption = "COI"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn13.FieldName = "COI"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 58
        'RepositoryItemCheckEdit4
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        Me.RepositoryItemCheckEdit4.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.RepositoryItemCheckEdit4.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.RepositoryItemCheckEdit4.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn14
        Me.GridColumn14.Caption = "CB"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.GridColumn14.FieldName = "CB"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        Me.GridColumn14.Width = 58
        'RepositoryItemCheckEdit5
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        Me.RepositoryItemCheckEdit5.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.RepositoryItemCheckEdit5.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.RepositoryItemCheckEdit5.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn21
        Me.GridColumn21.Caption = "CT"
        Me.GridColumn21.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.GridColumn21.FieldName = "CT"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        Me.GridColumn21.Width = 58
        'RepositoryItemCheckEdit6
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        Me.RepositoryItemCheckEdit6.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Checked16x161
        Me.RepositoryItemCheckEdit6.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x161
        Me.RepositoryItemCheckEdit6.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Unchecked16x16
        'GridColumn6
        Me.GridColumn6.Caption = "F. Pago"
        Me.GridColumn6.FieldName = "Fecha de Pago"
        Me.GridColumn6.MaxWidth = 60
        Me.GridColumn6.MinWidth = 60
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 6
        Me.GridColumn6.Width = 60
        'GridColumn1
        Me.GridColumn1.Caption = "Ruta CFD"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemHyperLinkEdit1
        Me.GridColumn1.FieldName = "HLK_RutasArchivos"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 7
        Me.GridColumn1.Width = 154
        'RepositoryItemHyperLinkEdit1
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        'Root2
        Me.Root2.CustomizationFormText = "Root"
        Me.Root2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root2.GroupBordersVisible = False
        Me.Root2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item1, Me.item2, Me.item5, Me.EmptySpaceItem2})
        Me.Root2.Location = New System.Drawing.Point(0, 0)
        Me.Root2.Name = "Root"
        Me.Root2.OptionsItemText.TextToControlDistance = 2
        Me.Root2.Size = New System.Drawing.Size(742, 372)
        Me.Root2.Text = "Root"
        Me.Root2.TextVisible = False
        'item5
        Me.item5.Control = Me.grdListadoArchivos
        Me.item5.CustomizationFormText = "item5"
        Me.item5.Location = New System.Drawing.Point(0, 50)
        Me.item5.Name = "item5"
        Me.item5.Size = New System.Drawing.Size(722, 302)
        Me.item5.Text = "item5"
        Me.item5.TextSize = New System.Drawing.Size(0, 0)
        Me.item5.TextToControlDistance = 0
        Me.item5.TextVisible = False
        'item1
        Me.item1.Control = Me.txtRutaCOI
        Me.item1.CustomizationFormText = "item1"
        Me.item1.Location = New System.Drawing.Point(0, 0)
        Me.item1.Name = "item1"
        Me.item1.Size = New System.Drawing.Size(722, 24)
        Me.item1.Text = "item1"
        Me.item1.TextSize = New System.Drawing.Size(62, 13)
        Me.item1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'item2
        Me.item2.Control = Me.btnBuscarArchivos
        Me.item2.CustomizationFormText = "item2"
        Me.item2.Location = New System.Drawing.Point(0, 24)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(78, 26)
        Me.item2.Text = "item2"
        Me.item2.TextSize = New System.Drawing.Size(0, 0)
        Me.item2.TextToControlDistance = 0
        Me.item2.TextVisible = False
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(78, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(644, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'WizardPage3
        Me.WizardPage3.Controls.Add(Me.LayoutControl3)
        Me.WizardPage3.DescriptionText = " "
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Size = New System.Drawing.Size(742, 372)
        Me.WizardPage3.Text = "Generar Recibos Electrónicos"
        'LayoutControl3
        Me.LayoutControl3.Controls.Add(Me.btnOK)
        Me.LayoutControl3.Controls.Add(Me.btnCancelar)
        Me.LayoutControl3.Controls.Add(Me.cmbCOGUID)
        Me.LayoutControl3.Controls.Add(Me.GridControl1)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.Root3
        Me.LayoutControl3.Size = New System.Drawing.Size(742, 372)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        'btnOK
        Me.btnOK.Location = New System.Drawing.Point(78, 36)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(63, 22)
        Me.btnOK.StyleController = Me.LayoutControl3
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&Actualizar"
        'btnCancelar
        Me.btnCancelar.Location = New System.Drawing.Point(12, 36)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 22)
        Me.btnCancelar.StyleController = Me.LayoutControl3
        ToolTipTitleItem4.Text = "Buscar Ruta"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Fecha Timbrado Inicio: Fecha Inicial de Timbrado"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Ayuda personalizada..."
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        SuperToolTip1.Items.Add(ToolTipItem3)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        Me.btnCancelar.SuperTip = SuperToolTip1
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Buscar Ruta"
        'cmbCOGUID
        Me.cmbCOGUID.Location = New System.Drawing.Point(75, 12)
        Me.cmbCOGUID.MenuManager = Me.BarManager1
        Me.cmbCOGUID.Name = "cmbCOGUID"
        Me.cmbCOGUID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCOGUID.Size = New System.Drawing.Size(655, 20)
        Me.cmbCOGUID.StyleController = Me.LayoutControl3
        ToolTipTitleItem6.Text = "Empresa Seleccionada:"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Empresa Seleccionada:Se escoge dentro del combo una de las empresas para generar " &
    "los CFD"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Ayuda personalizada..."
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        SuperToolTip2.Items.Add(ToolTipItem4)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        Me.cmbCOGUID.SuperTip = SuperToolTip2
        Me.cmbCOGUID.TabIndex = 5
        'GridControl1
        Me.GridControl1.Location = New System.Drawing.Point(12, 62)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(718, 298)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn16, Me.GridColumn17, Me.GridColumn37, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        'GridColumn7
        Me.GridColumn7.Caption = "Empresa"
        Me.GridColumn7.FieldName = "Empresa"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        'GridColumn8
        Me.GridColumn8.Caption = "Tipo Recibo"
        Me.GridColumn8.FieldName = "Tipo_Recibo"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        'GridColumn16
        Me.GridColumn16.Caption = "Serie Factura"
        Me.GridColumn16.FieldName = "Serie_Factura"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        'GridColumn17
        Me.GridColumn17.Caption = "Inicio Folio"
        Me.GridColumn17.FieldName = "Inicio_Folio"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        'GridColumn37
        Me.GridColumn37.Caption = "Total Recibos"
        Me.GridColumn37.FieldName = "Total_Recibos"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.OptionsColumn.AllowFocus = False
        Me.GridColumn37.OptionsColumn.ReadOnly = True
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 4
        'GridColumn22
        Me.GridColumn22.Caption = "Fecha Timbrado"
        Me.GridColumn22.FieldName = "Fecha Timbrado"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 5
        'GridColumn23
        Me.GridColumn23.Caption = "Fecha Recibo"
        Me.GridColumn23.FieldName = "Fecha Recibo"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 6
        'GridColumn24
        Me.GridColumn24.Caption = "Forma Pago"
        Me.GridColumn24.FieldName = "Forma Pago"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 7
        'GridColumn25
        Me.GridColumn25.Caption = "Dolar"
        Me.GridColumn25.DisplayFormat.FormatString = "$###,###,##0.00"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn25.FieldName = "Dolar"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.OptionsColumn.ReadOnly = True
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 8
        'GridColumn26
        Me.GridColumn26.Caption = "Euro"
        Me.GridColumn26.DisplayFormat.FormatString = "$###,###,##0.00"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "Euro"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.OptionsColumn.ReadOnly = True
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 9
        'GridColumn27
        Me.GridColumn27.Caption = "Libra"
        Me.GridColumn27.DisplayFormat.FormatString = "$###,###,##0.00"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "Libra"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        Me.GridColumn27.OptionsColumn.ReadOnly = True
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 10
        'GridColumn28
        Me.GridColumn28.Caption = "libra"
        Me.GridColumn28.FieldName = "Fecha de Pago"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 11
        'GridColumn29
        Me.GridColumn29.Caption = "Ruta CFD"
        Me.GridColumn29.FieldName = "Ruta CFD"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 12
        'GridColumn30
        Me.GridColumn30.Caption = "Origen"
        Me.GridColumn30.FieldName = "Origen"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.AllowFocus = False
        Me.GridColumn30.OptionsColumn.ReadOnly = True
        'GridColumn31
        Me.GridColumn31.Caption = "&Obtener"
        Me.GridColumn31.FieldName = "Estado"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsColumn.AllowFocus = False
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        'Root3
        Me.Root3.CustomizationFormText = "Root"
        Me.Root3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root3.GroupBordersVisible = False
        Me.Root3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item4, Me.item3, Me.layoutControlItem1, Me.EmptySpaceItem1, Me.layoutControlItem2})
        Me.Root3.Location = New System.Drawing.Point(0, 0)
        Me.Root3.Name = "Root"
        Me.Root3.OptionsItemText.TextToControlDistance = 2
        Me.Root3.Size = New System.Drawing.Size(742, 372)
        Me.Root3.Text = "Root"
        Me.Root3.TextVisible = False
        'item3
        Me.item3.Control = Me.cmbCOGUID
        Me.item3.CustomizationFormText = "item3"
        Me.item3.Location = New System.Drawing.Point(0, 0)
        Me.item3.Name = "item3"
        Me.item3.Size = New System.Drawing.Size(722, 24)
        Me.item3.Text = "item3"
        Me.item3.TextSize = New System.Drawing.Size(61, 13)
        'item4
        Me.item4.Control = Me.GridControl1
        Me.item4.CustomizationFormText = "layoutControlItem1"
        Me.item4.Location = New System.Drawing.Point(0, 50)
        Me.item4.Name = "item4"
        Me.item4.Size = New System.Drawing.Size(722, 302)
        Me.item4.Text = "item4"
        Me.item4.TextSize = New System.Drawing.Size(0, 0)
        Me.item4.TextToControlDistance = 0
        Me.item4.TextVisible = False
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(133, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(589, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'layoutControlItem1
        Me.layoutControlItem1.Control = Me.btnCancelar
        Me.layoutControlItem1.CustomizationFormText = "layoutControlItem1"
        Me.layoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.layoutControlItem1.Name = "layoutControlItem1"
        Me.layoutControlItem1.Size = New System.Drawing.Size(66, 26)
        Me.layoutControlItem1.Text = "layoutControlItem1"
        Me.layoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItem1.TextToControlDistance = 0
        Me.layoutControlItem1.TextVisible = False
        'layoutControlItem2
        Me.layoutControlItem2.Control = Me.btnOK
        Me.layoutControlItem2.CustomizationFormText = "layoutControlItem2"
        Me.layoutControlItem2.Location = New System.Drawing.Point(66, 24)
        Me.layoutControlItem2.Name = "layoutControlItem2"
        Me.layoutControlItem2.Size = New System.Drawing.Size(67, 26)
        Me.layoutControlItem2.Text = "layoutControlItem2"
        Me.layoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItem2.TextToControlDistance = 0
        Me.layoutControlItem2.TextVisible = False
        'xFEC610011
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.WizardControl1)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Name = "xFEC610011"
        Me.Controls.SetChildIndex(Me.BarDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.BarDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.WizardControl1, 0)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage4.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.gridConceptosAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViwConceptoAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtRutaCOI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoArchivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repChkPreCargo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoChkCargo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.cmbCOGUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        'Importación de XML: carpeta de archivos y comprobantes leídos (controles que usa el código)
        Me.wxImportXML = Me.WizardControl1
        Me.wpDirFolder = New DevExpress.XtraWizard.WizardPage()
        Me.wpDirFolder.Text = "Archivos XML"
        Me.wpDirFolder.DescriptionText = "Seleccione la carpeta o los archivos XML de los comprobantes recibidos."
        Me.btnCargarXMLDirFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnCargarXMLDirFolder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCargarXMLDirFolder.Text = "Carpeta de archivos XML"
        Me.btnCargarXMLDirFolder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCargarXMLdirectory = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCargarXMLdirectory.Text = "Agregar archivo XML"
        Me.btnCargarXMLdirectory.AutoSize = True
        Me.ImportarXML = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportarXML.Text = "Importar XML"
        Me.ImportarXML.AutoSize = True
        Me.gridDirFolder = New DevExpress.XtraGrid.GridControl()
        Me.gridViewDirFolder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnArchivoFile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnArchivoFile.Caption = "Archivo"
        Me.gridColumnArchivoFile.FieldName = "XMLPath"
        Me.gridColumnArchivoFile.Visible = True
        Me.gridColumnArchivoFile.Width = 500
        Me.gridColumnCFDTVersion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnCFDTVersion.Caption = "Versión"
        Me.gridColumnCFDTVersion.FieldName = "Version"
        Me.gridColumnCFDTVersion.Visible = True
        Me.gridViewDirFolder.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnArchivoFile, Me.gridColumnCFDTVersion})
        Me.gridViewDirFolder.OptionsView.ShowGroupPanel = False
        Me.gridViewDirFolder.GridControl = Me.gridDirFolder
        Me.gridDirFolder.MainView = Me.gridViewDirFolder
        Me.gridDirFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDirFolder = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlDirFolder.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDirFolder.AutoSize = True
        Me.pnlDirFolder.Controls.Add(Me.btnCargarXMLdirectory)
        Me.pnlDirFolder.Controls.Add(Me.ImportarXML)
        Me.wpDirFolder.Controls.Add(Me.gridDirFolder)
        Me.wpDirFolder.Controls.Add(Me.pnlDirFolder)
        Me.wpDirFolder.Controls.Add(Me.btnCargarXMLDirFolder)
        Me.wpDatabaseTables = New DevExpress.XtraWizard.WizardPage()
        Me.wpDatabaseTables.Text = "Comprobantes"
        Me.wpDatabaseTables.DescriptionText = "Comprobantes leídos de los archivos seleccionados."
        Me.ImportXML = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportXML.Text = "Leer XML seleccionados"
        Me.ImportXML.AutoSize = True
        Me.btnSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectAll.Text = "Seleccionar todos"
        Me.btnSelectAll.AutoSize = True
        Me.btnDocs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDocs.Text = "Procesar"
        Me.btnDocs.AutoSize = True
        Me.gridDatabaseTables = New DevExpress.XtraGrid.GridControl()
        Me.gridViewDatabaseTables = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumEmisorRFC = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "RFC Emisor", .FieldName = "EmisorRFC", .Visible = True}
        Me.gridColumEmisorNombre = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Emisor", .FieldName = "EmisorNombre", .Visible = True}
        Me.gridColumReceptorRFC = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "RFC Receptor", .FieldName = "ReceptorRFC", .Visible = True}
        Me.gridColumReceptorNombre = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Receptor", .FieldName = "ReceptorNombre", .Visible = True}
        Me.gridColumSerie = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Serie", .FieldName = "Serie", .Visible = True}
        Me.gridColumFolioCFDI = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Folio", .FieldName = "Folio", .Visible = True}
        Me.gridColumFecha = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Fecha", .FieldName = "Fecha", .Visible = True}
        Me.gridColumTotalCFD = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Total", .FieldName = "TotalCFD", .Visible = True}
        Me.gridColumImpuesto = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Impuestos", .FieldName = "Impuesto", .Visible = True}
        Me.gridColumnTotal = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Comprobante", .FieldName = "Comprobante", .Visible = False}
        Me.gridColumPathFileCFDArchivo = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "XML", .FieldName = "XML", .Visible = False}
        Me.gridColumnArchivo = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Archivo", .FieldName = "Archivo", .Visible = True}
        Me.gridColumnIsInvoice = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Factura", .FieldName = "IsInvoice", .Visible = False}
        Me.gridColumnCFDTVersionTabla = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Versión", .FieldName = "Version", .Visible = True}
        Me.gridViewDatabaseTables.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnCFDTVersionTabla, Me.gridColumEmisorRFC, Me.gridColumEmisorNombre, Me.gridColumReceptorRFC, Me.gridColumReceptorNombre, Me.gridColumSerie, Me.gridColumFolioCFDI, Me.gridColumFecha, Me.gridColumTotalCFD, Me.gridColumImpuesto, Me.gridColumnTotal, Me.gridColumPathFileCFDArchivo, Me.gridColumnArchivo, Me.gridColumnIsInvoice})
        Me.gridViewDatabaseTables.OptionsView.ShowGroupPanel = False
        Me.gridViewDatabaseTables.GridControl = Me.gridDatabaseTables
        Me.gridDatabaseTables.MainView = Me.gridViewDatabaseTables
        Me.gridDatabaseTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDatabaseTables = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlDatabaseTables.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDatabaseTables.AutoSize = True
        Me.pnlDatabaseTables.Controls.Add(Me.ImportXML)
        Me.pnlDatabaseTables.Controls.Add(Me.btnSelectAll)
        Me.pnlDatabaseTables.Controls.Add(Me.btnDocs)
        Me.wpDatabaseTables.Controls.Add(Me.gridDatabaseTables)
        Me.wpDatabaseTables.Controls.Add(Me.pnlDatabaseTables)
        Me.WizardControl1.Controls.Add(Me.wpDirFolder)
        Me.WizardControl1.Controls.Add(Me.wpDatabaseTables)
        Me.WizardControl1.Pages.Insert(Me.WizardControl1.Pages.IndexOf(Me.WizardPage3), Me.wpDirFolder)
        Me.WizardControl1.Pages.Insert(Me.WizardControl1.Pages.IndexOf(Me.WizardPage3), Me.wpDatabaseTables)
        'Importación de conceptos desde Excel (controles que usa el código)
        Me.cbeVendedor = New DevExpress.XtraGrid.GridControl()
        Me.cbeRepresentante = New DevExpress.XtraGrid.GridControl()
        Me.gvRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSeleccionado = New DevExpress.XtraGrid.Columns.GridColumn() With {.Caption = "Seleccionado", .FieldName = "Seleccionado", .Visible = True}
        Me.gvRepresentante.Columns.Add(Me.colSeleccionado)
        Me.gvRepresentante.GridControl = Me.cbeRepresentante
        Me.cbeRepresentante.MainView = Me.gvRepresentante
        Me.dgcComprobantes = New DevExpress.XtraGrid.GridControl()
        Me.gvComprobantes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvComprobantes.GridControl = Me.dgcComprobantes
        Me.dgcComprobantes.MainView = Me.gvComprobantes
        Me.cboDireccionCFD = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFilePlantilla = New DevExpress.XtraEditors.ButtonEdit()

    End Sub

    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Root3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Root4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents WizardPage4 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnBuscarArchivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFinalizar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCOGUID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbConsecutivo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents cmbSeries As DevExpress.XtraBars.BarEditItem
    Friend WithEvents grdListadoArchivos As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridConceptosAP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewL As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridViwConceptoAP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents item1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblHerramienta As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents repChkPreCargo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repoChkCargo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents txtRutaCOI As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents wxImportXML As DevExpress.XtraWizard.WizardControl
    Friend WithEvents wpDirFolder As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnCargarXMLDirFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnCargarXMLdirectory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportarXML As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridDirFolder As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewDirFolder As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridColumnArchivoFile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnCFDTVersion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDirFolder As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents wpDatabaseTables As DevExpress.XtraWizard.WizardPage
    Friend WithEvents ImportXML As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridDatabaseTables As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewDatabaseTables As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridColumnCFDTVersionTabla As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumEmisorRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumEmisorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumReceptorRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumReceptorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumFolioCFDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumTotalCFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumImpuesto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumPathFileCFDArchivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnArchivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnIsInvoice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDatabaseTables As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbeVendedor As DevExpress.XtraGrid.GridControl
    Friend WithEvents cbeRepresentante As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSeleccionado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dgcComprobantes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvComprobantes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboDireccionCFD As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtFilePlantilla As DevExpress.XtraEditors.ButtonEdit

End Class
