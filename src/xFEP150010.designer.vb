<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEP150010
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEP150010))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.bbiImportar = New DevExpress.XtraBars.BarLargeButtonItem
        Me.bbiStop = New DevExpress.XtraBars.BarLargeButtonItem
        Me.bbiClose = New DevExpress.XtraBars.BarLargeButtonItem
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.bsiSegundero = New DevExpress.XtraBars.BarStaticItem
        Me.bsiVersion = New DevExpress.XtraBars.BarStaticItem
        Me.bsiProcnasaVersion = New DevExpress.XtraBars.BarStaticItem
        Me.bsiLoginName = New DevExpress.XtraBars.BarStaticItem
        Me.bsiLoginType = New DevExpress.XtraBars.BarStaticItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.teaImportRepository = New DevExpress.XtraEditors.TextEdit
        Me.teaImportDirectory = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciImportados = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciRepositorio = New DevExpress.XtraLayout.LayoutControlItem
        Me.rhlFile = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.rchParsed = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchValidated = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchExists = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchSAT = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchImported = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchStampAvaliable = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchGeneratePDFFile = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.rchSendEmailToSupplier = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.meeResult = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.XtraImportCFDGrid1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.XtraImportCFDGrid
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.teaImportRepository.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teaImportDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImportados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rhlFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchParsed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchValidated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchExists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchSAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchImported, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchStampAvaliable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchGeneratePDFFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchSendEmailToSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meeResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiImportar, Me.bbiStop, Me.bbiClose, Me.bsiVersion, Me.bsiSegundero, Me.bsiLoginName, Me.bsiLoginType, Me.bsiProcnasaVersion})
        Me.BarManager1.LargeImages = Me.ImageCollection1
        Me.BarManager1.MaxItemId = 9
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main toolbar"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiImportar), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiStop), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiClose)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main toolbar"
        '
        'bbiImportar
        '
        Me.bbiImportar.Caption = "&Importar"
        Me.bbiImportar.Id = 0
        Me.bbiImportar.LargeImageIndex = 0
        Me.bbiImportar.Name = "mayImportarXMLCFD"
        '
        'bbiStop
        '
        Me.bbiStop.Caption = "&Detener"
        Me.bbiStop.Id = 1
        Me.bbiStop.LargeImageIndex = 1
        Me.bbiStop.Name = "maySTOP"
        '
        'bbiClose
        '
        Me.bbiClose.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbiClose.Caption = "&Cerrar"
        Me.bbiClose.Id = 2
        Me.bbiClose.LargeImageIndex = 2
        Me.bbiClose.Name = "mayClose"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiSegundero), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiProcnasaVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiLoginName), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiLoginType)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'bsiSegundero
        '
        Me.bsiSegundero.Caption = "0:00:00"
        Me.bsiSegundero.Id = 4
        Me.bsiSegundero.Name = "maySegundero"
        Me.bsiSegundero.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiVersion
        '
        Me.bsiVersion.Caption = "eFacturas v3.3"
        Me.bsiVersion.Id = 3
        Me.bsiVersion.Name = "mayVersion"
        Me.bsiVersion.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiProcnasaVersion
        '
        Me.bsiProcnasaVersion.Caption = "PROCNASA v5.1.0.36"
        Me.bsiProcnasaVersion.Id = 8
        Me.bsiProcnasaVersion.Name = "mayProcnasaVersion"
        Me.bsiProcnasaVersion.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiLoginName
        '
        Me.bsiLoginName.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiLoginName.Caption = "LATITUDE500"
        Me.bsiLoginName.Id = 6
        Me.bsiLoginName.Name = "mayLoginName"
        Me.bsiLoginName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiLoginType
        '
        Me.bsiLoginType.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiLoginType.Caption = "24HS"
        Me.bsiLoginType.Id = 7
        Me.bsiLoginType.Name = "mayLoginType"
        Me.bsiLoginType.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(774, 63)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 513)
        Me.barDockControlBottom.Size = New System.Drawing.Size(774, 29)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 63)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 450)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(774, 63)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 450)
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("mat.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "card_blue.ico")
        Me.ImageCollection1.Images.SetKeyName(1, "fail.png")
        Me.ImageCollection1.Images.SetKeyName(2, "cancel5.png")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "El sistema continua funcionando. Da click sobre el icono para restaurar la ventan" & _
            "a."
        Me.NotifyIcon1.BalloonTipTitle = "Aviso importante"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("mau.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "LORVAVEX eFacturas v3.3"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(774, 74)
        Me.PanelControl1.TabIndex = 4
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.teaImportRepository)
        Me.LayoutControl1.Controls.Add(Me.teaImportDirectory)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(770, 70)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'teaImportRepository
        '
        Me.teaImportRepository.Location = New System.Drawing.Point(120, 36)
        Me.teaImportRepository.MenuManager = Me.BarManager1
        Me.teaImportRepository.Name = "teaImportRepository"
        Me.teaImportRepository.Properties.ReadOnly = True
        Me.teaImportRepository.Size = New System.Drawing.Size(638, 20)
        Me.teaImportRepository.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Repositorio"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ubicación del repositorio de archivos de CFDs"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "www.lorvavex.com.mx"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.teaImportRepository.SuperTip = SuperToolTip1
        Me.teaImportRepository.TabIndex = 5
        '
        'teaImportDirectory
        '
        Me.teaImportDirectory.Location = New System.Drawing.Point(120, 12)
        Me.teaImportDirectory.MenuManager = Me.BarManager1
        Me.teaImportDirectory.Name = "teaImportDirectory"
        Me.teaImportDirectory.Properties.ReadOnly = True
        Me.teaImportDirectory.Size = New System.Drawing.Size(638, 20)
        Me.teaImportDirectory.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Importados"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Archivos importados"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "www.lorvavex.com.mx"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.teaImportDirectory.SuperTip = SuperToolTip2
        Me.teaImportDirectory.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciImportados, Me.lciRepositorio})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(770, 70)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciImportados
        '
        Me.lciImportados.Control = Me.teaImportDirectory
        Me.lciImportados.CustomizationFormText = "Importados"
        Me.lciImportados.Location = New System.Drawing.Point(0, 0)
        Me.lciImportados.Name = "lciImportados"
        Me.lciImportados.Size = New System.Drawing.Size(750, 24)
        Me.lciImportados.Text = "Importados"
        Me.lciImportados.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciRepositorio
        '
        Me.lciRepositorio.Control = Me.teaImportRepository
        Me.lciRepositorio.CustomizationFormText = "Repositorio"
        Me.lciRepositorio.Location = New System.Drawing.Point(0, 24)
        Me.lciRepositorio.Name = "lciRepositorio"
        Me.lciRepositorio.Size = New System.Drawing.Size(750, 26)
        Me.lciRepositorio.Text = "Repositorio"
        Me.lciRepositorio.TextSize = New System.Drawing.Size(106, 13)
        '
        'rhlFile
        '
        Me.rhlFile.AutoHeight = False
        Me.rhlFile.Name = "rhlFile"
        Me.rhlFile.SingleClick = True
        '
        'rchParsed
        '
        Me.rchParsed.AutoHeight = False
        Me.rchParsed.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchParsed.Name = "rchParsed"
        '
        'rchValidated
        '
        Me.rchValidated.AutoHeight = False
        Me.rchValidated.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchValidated.Name = "rchValidated"
        '
        'rchExists
        '
        Me.rchExists.AutoHeight = False
        Me.rchExists.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchExists.Name = "rchExists"
        '
        'rchSAT
        '
        Me.rchSAT.AutoHeight = False
        Me.rchSAT.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchSAT.Name = "rchSAT"
        '
        'rchImported
        '
        Me.rchImported.AutoHeight = False
        Me.rchImported.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchImported.Name = "rchImported"
        '
        'rchStampAvaliable
        '
        Me.rchStampAvaliable.AutoHeight = False
        Me.rchStampAvaliable.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchStampAvaliable.Name = "rchStampAvaliable"
        '
        'rchGeneratePDFFile
        '
        Me.rchGeneratePDFFile.AutoHeight = False
        Me.rchGeneratePDFFile.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchGeneratePDFFile.Name = "rchGeneratePDFFile"
        '
        'rchSendEmailToSupplier
        '
        Me.rchSendEmailToSupplier.AutoHeight = False
        Me.rchSendEmailToSupplier.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.rchSendEmailToSupplier.Name = "rchSendEmailToSupplier"
        '
        'meeResult
        '
        Me.meeResult.Name = "meeResult"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRestore, Me.mnuClose})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(214, 48)
        '
        'mnuRestore
        '
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(213, 22)
        Me.mnuRestore.Text = "&Restaurar"
        '
        'mnuClose
        '
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Size = New System.Drawing.Size(213, 22)
        Me.mnuClose.Text = "&Cerrar"
        '
        'XtraImportCFDGrid1
        '
        Me.XtraImportCFDGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraImportCFDGrid1.Location = New System.Drawing.Point(0, 137)
        Me.XtraImportCFDGrid1.Name = "XtraImportCFDGrid1"
        Me.XtraImportCFDGrid1.ShowValidationColums = True
        Me.XtraImportCFDGrid1.Size = New System.Drawing.Size(774, 376)
        Me.XtraImportCFDGrid1.TabIndex = 5
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Darkroom"
        '
        'xFEP150010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 542)
        Me.Controls.Add(Me.XtraImportCFDGrid1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEP150010"
        Me.Text = "xFEP150010"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.teaImportRepository.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teaImportDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImportados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rhlFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchParsed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchValidated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchExists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchSAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchImported, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchStampAvaliable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchGeneratePDFFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchSendEmailToSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meeResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bbiImportar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiStop As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents bsiSegundero As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiVersion As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiProcnasaVersion As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiLoginName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiLoginType As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rhlFile As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents rchParsed As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchValidated As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchExists As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchSAT As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchImported As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchStampAvaliable As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchGeneratePDFFile As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rchSendEmailToSupplier As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents meeResult As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents teaImportDirectory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciImportados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teaImportRepository As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciRepositorio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraImportCFDGrid1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.XtraImportCFDGrid
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
