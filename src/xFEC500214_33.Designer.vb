<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC500214_33
    Inherits LORVAVEX.MINETRA.WinForms.MinetraBaseXtraForm1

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500214_33))
        Me.SmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GeneralBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BottomStatusBar = New DevExpress.XtraBars.Bar()
        Me.FormNameBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.VersionBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.UserNameBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ProgramMessageBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ProgressBarEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl()
        Me.GenerarFacturaBarLargeButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.repositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repositoryItemTextEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GeneralDefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GenerarFacturaSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KilosSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PedidoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PedidoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.KilosLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GenerarFacturaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CachedRpt_Fctrk_Retencion1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CachedRpt_Fctrk_Retencion()
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemTextEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.KilosSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PedidoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PedidoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KilosLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenerarFacturaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SmallImageCollection
        '
        Me.SmallImageCollection.ImageStream = CType(resources.GetObject("SmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'GeneralBarManager
        '
        Me.GeneralBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BottomStatusBar})
        Me.GeneralBarManager.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Ayuda", New System.Guid("c62f79cf-ba99-43d2-9f4f-5f4148be8ee8"))})
        Me.GeneralBarManager.DockControls.Add(Me.BarDockControl5)
        Me.GeneralBarManager.DockControls.Add(Me.BarDockControl6)
        Me.GeneralBarManager.DockControls.Add(Me.BarDockControl7)
        Me.GeneralBarManager.DockControls.Add(Me.BarDockControl8)
        Me.GeneralBarManager.Form = Me
        Me.GeneralBarManager.Images = Me.SmallImageCollection
        Me.GeneralBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FormNameBarStaticItem, Me.VersionBarStaticItem, Me.UserNameBarStaticItem, Me.ProgramMessageBarStaticItem, Me.ProgressBarEditItem, Me.GenerarFacturaBarLargeButtonItem})
        Me.GeneralBarManager.LargeImages = Me.LargeImageCollection
        Me.GeneralBarManager.MaxItemId = 35
        Me.GeneralBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.repositoryItemCheckEdit2, Me.repositoryItemTextEdit5, Me.repositoryItemTextEdit1, Me.repositoryItemTextEdit2, Me.repositoryItemTextEdit3, Me.repositoryItemTextEdit8, Me.repositoryItemTextEdit9, Me.repositoryItemTextEdit11})
        Me.GeneralBarManager.StatusBar = Me.BottomStatusBar
        '
        'BottomStatusBar
        '
        Me.BottomStatusBar.BarName = "Barra de estado"
        Me.BottomStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomStatusBar.DockCol = 0
        Me.BottomStatusBar.DockRow = 0
        Me.BottomStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FormNameBarStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.VersionBarStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UserNameBarStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgramMessageBarStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressBarEditItem)})
        Me.BottomStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomStatusBar.OptionsBar.DrawDragBorder = False
        Me.BottomStatusBar.OptionsBar.UseWholeRow = True
        Me.BottomStatusBar.Text = "Barra de estado"
        '
        'FormNameBarStaticItem
        '
        Me.FormNameBarStaticItem.Caption = "Nombre de la forma"
        Me.FormNameBarStaticItem.Description = "Nombre de la forma"
        Me.FormNameBarStaticItem.Id = 0
        Me.FormNameBarStaticItem.ImageIndex = 0
        Me.FormNameBarStaticItem.ImageIndexDisabled = 0
        Me.FormNameBarStaticItem.Name = "FormNameBarStaticItem"
        Me.FormNameBarStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.FormNameBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'VersionBarStaticItem
        '
        Me.VersionBarStaticItem.Caption = "Versión"
        Me.VersionBarStaticItem.Description = "Versión del programa"
        Me.VersionBarStaticItem.Id = 1
        Me.VersionBarStaticItem.Name = "VersionBarStaticItem"
        Me.VersionBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'UserNameBarStaticItem
        '
        Me.UserNameBarStaticItem.Caption = "Nombre de usuario"
        Me.UserNameBarStaticItem.Description = "Nombre de usuario"
        Me.UserNameBarStaticItem.Id = 2
        Me.UserNameBarStaticItem.ImageIndex = 1
        Me.UserNameBarStaticItem.ItemAppearance.Normal.Options.UseImage = True
        Me.UserNameBarStaticItem.Name = "UserNameBarStaticItem"
        Me.UserNameBarStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.UserNameBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ProgramMessageBarStaticItem
        '
        Me.ProgramMessageBarStaticItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.ProgramMessageBarStaticItem.Caption = "Mensaje de error"
        Me.ProgramMessageBarStaticItem.Description = "Mensaje de error"
        Me.ProgramMessageBarStaticItem.Id = 3
        Me.ProgramMessageBarStaticItem.ImageIndex = 2
        Me.ProgramMessageBarStaticItem.ItemAppearance.Normal.Options.UseImage = True
        Me.ProgramMessageBarStaticItem.Name = "ProgramMessageBarStaticItem"
        Me.ProgramMessageBarStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ProgramMessageBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        Me.ProgramMessageBarStaticItem.Width = 32
        '
        'ProgressBarEditItem
        '
        Me.ProgressBarEditItem.Caption = "Progreso"
        Me.ProgressBarEditItem.Description = "Progreso"
        Me.ProgressBarEditItem.Edit = Me.RepositoryItemProgressBar1
        Me.ProgressBarEditItem.Id = 5
        Me.ProgressBarEditItem.Name = "ProgressBarEditItem"
        Me.ProgressBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.ProgressBarEditItem.Width = 100
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl5.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl5.Size = New System.Drawing.Size(333, 0)
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl6.Location = New System.Drawing.Point(0, 109)
        Me.BarDockControl6.Size = New System.Drawing.Size(333, 25)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl7.Size = New System.Drawing.Size(0, 109)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl8.Location = New System.Drawing.Point(333, 0)
        Me.BarDockControl8.Size = New System.Drawing.Size(0, 109)
        '
        'GenerarFacturaBarLargeButtonItem
        '
        Me.GenerarFacturaBarLargeButtonItem.Caption = "Generar Factura"
        Me.GenerarFacturaBarLargeButtonItem.Id = 9
        Me.GenerarFacturaBarLargeButtonItem.LargeImageIndex = 0
        Me.GenerarFacturaBarLargeButtonItem.Name = "GenerarFacturaBarLargeButtonItem"
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'repositoryItemCheckEdit2
        '
        Me.repositoryItemCheckEdit2.AutoHeight = False
        Me.repositoryItemCheckEdit2.DisplayValueUnchecked = "No"
        Me.repositoryItemCheckEdit2.Name = "repositoryItemCheckEdit2"
        '
        'repositoryItemTextEdit5
        '
        Me.repositoryItemTextEdit5.AutoHeight = False
        Me.repositoryItemTextEdit5.Name = "repositoryItemTextEdit5"
        '
        'repositoryItemTextEdit1
        '
        Me.repositoryItemTextEdit1.AutoHeight = False
        Me.repositoryItemTextEdit1.Name = "repositoryItemTextEdit1"
        '
        'repositoryItemTextEdit2
        '
        Me.repositoryItemTextEdit2.AutoHeight = False
        Me.repositoryItemTextEdit2.Name = "repositoryItemTextEdit2"
        '
        'repositoryItemTextEdit3
        '
        Me.repositoryItemTextEdit3.AutoHeight = False
        Me.repositoryItemTextEdit3.Name = "repositoryItemTextEdit3"
        '
        'repositoryItemTextEdit8
        '
        Me.repositoryItemTextEdit8.AutoHeight = False
        Me.repositoryItemTextEdit8.Name = "repositoryItemTextEdit8"
        '
        'repositoryItemTextEdit9
        '
        Me.repositoryItemTextEdit9.AutoHeight = False
        Me.repositoryItemTextEdit9.Name = "repositoryItemTextEdit9"
        '
        'repositoryItemTextEdit11
        '
        Me.repositoryItemTextEdit11.AutoHeight = False
        Me.repositoryItemTextEdit11.MaxLength = 50
        Me.repositoryItemTextEdit11.Name = "repositoryItemTextEdit11"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GenerarFacturaSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.KilosSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.PedidoTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(333, 109)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GenerarFacturaSimpleButton
        '
        Me.GenerarFacturaSimpleButton.Location = New System.Drawing.Point(178, 60)
        Me.GenerarFacturaSimpleButton.Name = "GenerarFacturaSimpleButton"
        Me.GenerarFacturaSimpleButton.Size = New System.Drawing.Size(143, 22)
        Me.GenerarFacturaSimpleButton.StyleController = Me.LayoutControl1
        Me.GenerarFacturaSimpleButton.TabIndex = 9
        Me.GenerarFacturaSimpleButton.Text = "Generar Factura"
        '
        'KilosSpinEdit
        '
        Me.KilosSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.KilosSpinEdit.Location = New System.Drawing.Point(88, 36)
        Me.KilosSpinEdit.MenuManager = Me.GeneralBarManager
        Me.KilosSpinEdit.Name = "KilosSpinEdit"
        Me.KilosSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.KilosSpinEdit.Properties.Mask.EditMask = "n"
        Me.KilosSpinEdit.Size = New System.Drawing.Size(233, 20)
        Me.KilosSpinEdit.StyleController = Me.LayoutControl1
        Me.KilosSpinEdit.TabIndex = 7
        '
        'PedidoTextEdit
        '
        Me.PedidoTextEdit.Location = New System.Drawing.Point(88, 12)
        Me.PedidoTextEdit.MenuManager = Me.GeneralBarManager
        Me.PedidoTextEdit.Name = "PedidoTextEdit"
        Me.PedidoTextEdit.Size = New System.Drawing.Size(233, 20)
        Me.PedidoTextEdit.StyleController = Me.LayoutControl1
        Me.PedidoTextEdit.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PedidoLayoutControlItem, Me.KilosLayoutControlItem, Me.GenerarFacturaLayoutControlItem, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(333, 109)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'PedidoLayoutControlItem
        '
        Me.PedidoLayoutControlItem.Control = Me.PedidoTextEdit
        Me.PedidoLayoutControlItem.CustomizationFormText = "Pedido:"
        Me.PedidoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.PedidoLayoutControlItem.Name = "PedidoLayoutControlItem"
        Me.PedidoLayoutControlItem.Size = New System.Drawing.Size(313, 24)
        Me.PedidoLayoutControlItem.Text = "Pedido:"
        Me.PedidoLayoutControlItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'KilosLayoutControlItem
        '
        Me.KilosLayoutControlItem.Control = Me.KilosSpinEdit
        Me.KilosLayoutControlItem.CustomizationFormText = "Kilos:"
        Me.KilosLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.KilosLayoutControlItem.Name = "KilosLayoutControlItem"
        Me.KilosLayoutControlItem.Size = New System.Drawing.Size(313, 24)
        Me.KilosLayoutControlItem.Text = "Kilos:"
        Me.KilosLayoutControlItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'GenerarFacturaLayoutControlItem
        '
        Me.GenerarFacturaLayoutControlItem.Control = Me.GenerarFacturaSimpleButton
        Me.GenerarFacturaLayoutControlItem.CustomizationFormText = "GenerarFacturaLayoutControlItem"
        Me.GenerarFacturaLayoutControlItem.Location = New System.Drawing.Point(166, 48)
        Me.GenerarFacturaLayoutControlItem.Name = "GenerarFacturaLayoutControlItem"
        Me.GenerarFacturaLayoutControlItem.Size = New System.Drawing.Size(147, 41)
        Me.GenerarFacturaLayoutControlItem.Text = "GenerarFacturaLayoutControlItem"
        Me.GenerarFacturaLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GenerarFacturaLayoutControlItem.TextToControlDistance = 0
        Me.GenerarFacturaLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(166, 41)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'xFEC500214_33
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(333, 134)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BarDockControl7)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl6)
        Me.Controls.Add(Me.BarDockControl5)
        Me.Name = "xFEC500214_33"
        Me.Text = "Retención de Tira de Aserraderos"
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemTextEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.KilosSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PedidoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PedidoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KilosLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenerarFacturaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents SmallImageCollection As DevExpress.Utils.ImageCollection
    Public WithEvents GeneralBarManager As DevExpress.XtraBars.BarManager
    Public WithEvents BottomStatusBar As DevExpress.XtraBars.Bar
    Public WithEvents FormNameBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Public WithEvents VersionBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Public WithEvents UserNameBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Public WithEvents ProgramMessageBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Public WithEvents ProgressBarEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents repositoryItemTextEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl6 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl7 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl8 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GenerarFacturaBarLargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents repositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repositoryItemTextEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repositoryItemTextEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public WithEvents GeneralDefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GenerarFacturaSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KilosSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PedidoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PedidoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents KilosLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GenerarFacturaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CachedRpt_Fctrk_Retencion1 As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CachedRpt_Fctrk_Retencion
End Class
