<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC1160010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1160010))
        Me.NH_FacturasGridControl = New DevExpress.XtraGrid.GridControl()
        Me.NH_FacturasGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarBtnBtnGuardar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnBtnEditar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnBtnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ProgressBarLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NH_FacturasGridLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NH_FacturasGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NH_FacturasGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NH_FacturasGridLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarBtnBtnGuardar, Me.BarBtnBtnEditar, Me.BarBtnHelp, Me.BarBtnBtnAdd})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(778, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(778, 421)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "update_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "save_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "clean_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "about_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "question_16x16.png")
        '
        'NH_FacturasGridControl
        '
        GridLevelNode1.RelationName = "NH_Facturas"
        Me.NH_FacturasGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.NH_FacturasGridControl.Location = New System.Drawing.Point(12, 12)
        Me.NH_FacturasGridControl.MainView = Me.NH_FacturasGridView
        Me.NH_FacturasGridControl.MenuManager = Me.RibbonControl
        Me.NH_FacturasGridControl.Name = "NH_FacturasGridControl"
        Me.NH_FacturasGridControl.Size = New System.Drawing.Size(754, 375)
        Me.NH_FacturasGridControl.TabIndex = 0
        Me.NH_FacturasGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.NH_FacturasGridView})
        '
        'NH_FacturasGridView
        '
        Me.NH_FacturasGridView.GridControl = Me.NH_FacturasGridControl
        Me.NH_FacturasGridView.Name = "NH_FacturasGridView"
        Me.NH_FacturasGridView.OptionsBehavior.Editable = False
        Me.NH_FacturasGridView.OptionsBehavior.ReadOnly = True
        Me.NH_FacturasGridView.OptionsFind.AlwaysVisible = True
        Me.NH_FacturasGridView.OptionsPrint.PrintPreview = True
        Me.NH_FacturasGridView.OptionsView.ColumnAutoWidth = False
        Me.NH_FacturasGridView.OptionsView.ShowFooter = True
        Me.NH_FacturasGridView.OptionsView.ShowPreview = True
        Me.NH_FacturasGridView.PreviewFieldName = "Mensaje"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "General"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnBtnGuardar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnBtnEditar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnBtnAdd)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnHelp)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Datos Cliente"
        '
        'BarBtnBtnGuardar
        '
        Me.BarBtnBtnGuardar.Caption = "Cargar"
        Me.BarBtnBtnGuardar.Id = 9
        Me.BarBtnBtnGuardar.ImageOptions.LargeImageIndex = 1
        Me.BarBtnBtnGuardar.Name = "BarBtnBtnGuardar"
        ToolTipTitleItem1.Text = "Cargar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Carga datos de las facturas en el grid"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Atajos: Alt + C"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarBtnBtnGuardar.SuperTip = SuperToolTip1
        '
        'BarBtnBtnEditar
        '
        Me.BarBtnBtnEditar.Caption = "Grabar"
        Me.BarBtnBtnEditar.Id = 10
        Me.BarBtnBtnEditar.ImageOptions.LargeImageIndex = 2
        Me.BarBtnBtnEditar.Name = "BarBtnBtnEditar"
        ToolTipTitleItem3.Text = "Grabar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Grabar información contenida en el grid en el sistema"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Atajos: Alt + C"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarBtnBtnEditar.SuperTip = SuperToolTip2
        '
        'BarBtnBtnAdd
        '
        Me.BarBtnBtnAdd.Caption = "Limpiar"
        Me.BarBtnBtnAdd.Id = 12
        Me.BarBtnBtnAdd.ImageOptions.LargeImageIndex = 2
        Me.BarBtnBtnAdd.Name = "BarBtnBtnAdd"
        '
        'BarBtnHelp
        '
        Me.BarBtnHelp.Caption = "Ayuda"
        Me.BarBtnHelp.Id = 11
        Me.BarBtnHelp.ImageOptions.LargeImageIndex = 3
        Me.BarBtnHelp.Name = "BarBtnHelp"
        ToolTipTitleItem5.Text = "Ayuda"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Muestra la ayuda de esta página"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Atajos: Alt + C"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarBtnHelp.SuperTip = SuperToolTip3
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "Synchronize.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "Save.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "Edit.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(3, "Help_16x16.png")
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Iniciando Carga Automatica"
        Me.NotifyIcon.BalloonTipTitle = "eFacturasWinForms"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Carga Automatica de Facturas"
        Me.NotifyIcon.Visible = True
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(12, 391)
        Me.ProgressBarControl.MenuManager = Me.RibbonControl
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(754, 18)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 1
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NH_FacturasGridControl)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl.Root = Me.LayoutControlGroup
        Me.LayoutControl.Size = New System.Drawing.Size(778, 421)
        Me.LayoutControl.TabIndex = 2
        Me.LayoutControl.Text = "LayoutControl"
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ProgressBarLayoutControlItem, Me.NH_FacturasGridLayoutControlItem})
        Me.LayoutControlGroup.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(778, 421)
        Me.LayoutControlGroup.TextVisible = False
        '
        'ProgressBarLayoutControlItem
        '
        Me.ProgressBarLayoutControlItem.Control = Me.ProgressBarControl
        Me.ProgressBarLayoutControlItem.Location = New System.Drawing.Point(0, 379)
        Me.ProgressBarLayoutControlItem.Name = "ProgressBarLayoutControlItem"
        Me.ProgressBarLayoutControlItem.Size = New System.Drawing.Size(758, 22)
        Me.ProgressBarLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProgressBarLayoutControlItem.TextVisible = False
        '
        'NH_FacturasGridLayoutControlItem
        '
        Me.NH_FacturasGridLayoutControlItem.Control = Me.NH_FacturasGridControl
        Me.NH_FacturasGridLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.NH_FacturasGridLayoutControlItem.Name = "NH_FacturasGridLayoutControlItem"
        Me.NH_FacturasGridLayoutControlItem.Size = New System.Drawing.Size(758, 379)
        Me.NH_FacturasGridLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NH_FacturasGridLayoutControlItem.TextVisible = False
        '
        'xFEC1160010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 582)
        Me.Name = "xFEC1160010"
        Me.Text = "Carga de Facturas Cliente"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NH_FacturasGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NH_FacturasGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NH_FacturasGridLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NH_FacturasGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents NH_FacturasGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarBtnBtnGuardar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnBtnEditar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ProgressBarLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NH_FacturasGridLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarBtnBtnAdd As DevExpress.XtraBars.BarButtonItem
End Class
