<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1150010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1150010))
        Me.ceRibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ceGeneralPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ceSaveBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ceGeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ceLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ceTxtTextEdit26 = New DevExpress.XtraEditors.MemoEdit()
        Me.ceChkCheckEdit180 = New DevExpress.XtraEditors.CheckEdit()
        Me.ceLayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ceLayoutControlItem214 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ceEmptySpaceItem218 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ceLayoutControlItem216 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ceChkCheckEdit179 = New DevExpress.XtraEditors.CheckEdit()
        Me.ceLayoutControlItem219 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ceChkCheckEdit177 = New DevExpress.XtraEditors.CheckEdit()
        Me.ceLayoutControlItem220 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ceChkCheckEdit178 = New DevExpress.XtraEditors.CheckEdit()
        Me.ceLayoutControlItem217 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ceChkCheckEdit181 = New DevExpress.XtraEditors.CheckEdit()
        Me.ceLayoutControlItem215 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceGeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ceLayoutControl.SuspendLayout()
        CType(Me.ceTxtTextEdit26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChkCheckEdit180.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem214, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEmptySpaceItem218, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem216, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChkCheckEdit179.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem219, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChkCheckEdit177.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem220, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChkCheckEdit178.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem217, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChkCheckEdit181.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceLayoutControlItem215, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ceSaveBarButtonItem})
        Me.RibbonControl.LargeImages = Me.ceGeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ceRibbonPage})
        Me.RibbonControl.Size = New System.Drawing.Size(590, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ceLayoutControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(590, 318)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "down.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "up.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "help.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "create.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "gear3.png")
        '
        'ceRibbonPage
        '
        Me.ceRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ceGeneralPageGroup})
        Me.ceRibbonPage.Name = "ceRibbonPage"
        Me.ceRibbonPage.Text = "Inicio"
        '
        'ceGeneralPageGroup
        '
        Me.ceGeneralPageGroup.ItemLinks.Add(Me.ceSaveBarButtonItem)
        Me.ceGeneralPageGroup.Name = "ceGeneralPageGroup"
        Me.ceGeneralPageGroup.Text = "General"
        '
        'ceSaveBarButtonItem
        '
        Me.ceSaveBarButtonItem.Caption = "Aplicar"
        Me.ceSaveBarButtonItem.Id = 9
        Me.ceSaveBarButtonItem.ImageOptions.LargeImageIndex = 0
        Me.ceSaveBarButtonItem.Name = "ceSaveBarButtonItem"
        '
        'ceGeneralLargeImageCollection
        '
        Me.ceGeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ceGeneralLargeImageCollection.ImageStream = CType(resources.GetObject("ceGeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ceGeneralLargeImageCollection.Images.SetKeyName(0, "save.png")
        '
        'ceLayoutControl
        '
        Me.ceLayoutControl.Controls.Add(Me.ceChkCheckEdit181)
        Me.ceLayoutControl.Controls.Add(Me.ceChkCheckEdit178)
        Me.ceLayoutControl.Controls.Add(Me.ceChkCheckEdit177)
        Me.ceLayoutControl.Controls.Add(Me.ceChkCheckEdit179)
        Me.ceLayoutControl.Controls.Add(Me.ceTxtTextEdit26)
        Me.ceLayoutControl.Controls.Add(Me.ceChkCheckEdit180)
        Me.ceLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ceLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.ceLayoutControl.Name = "ceLayoutControl"
        Me.ceLayoutControl.OptionsView.UseDefaultDragAndDropRendering = False
        Me.ceLayoutControl.Root = Me.ceLayoutControlGroup1
        Me.ceLayoutControl.Size = New System.Drawing.Size(590, 318)
        Me.ceLayoutControl.TabIndex = 0
        Me.ceLayoutControl.Text = "ceLayoutControl"
        '
        'ceTxtTextEdit26
        '
        Me.ceTxtTextEdit26.Location = New System.Drawing.Point(12, 158)
        Me.ceTxtTextEdit26.MenuManager = Me.RibbonControl
        Me.ceTxtTextEdit26.Name = "ceTxtTextEdit26"
        Me.ceTxtTextEdit26.Properties.ReadOnly = True
        Me.ceTxtTextEdit26.Size = New System.Drawing.Size(566, 148)
        Me.ceTxtTextEdit26.StyleController = Me.ceLayoutControl
        Me.ceTxtTextEdit26.TabIndex = 5
        '
        'ceChkCheckEdit180
        '
        Me.ceChkCheckEdit180.Location = New System.Drawing.Point(12, 12)
        Me.ceChkCheckEdit180.MenuManager = Me.RibbonControl
        Me.ceChkCheckEdit180.Name = "ceChkCheckEdit180"
        Me.ceChkCheckEdit180.Properties.Caption = "Validar del complemento de comercio exterior (100%)"
        Me.ceChkCheckEdit180.Size = New System.Drawing.Size(566, 19)
        Me.ceChkCheckEdit180.StyleController = Me.ceLayoutControl
        Me.ceChkCheckEdit180.TabIndex = 4
        '
        'ceLayoutControlGroup1
        '
        Me.ceLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.ceLayoutControlGroup1.GroupBordersVisible = False
        Me.ceLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ceLayoutControlItem214, Me.ceEmptySpaceItem218, Me.ceLayoutControlItem216, Me.ceLayoutControlItem219, Me.ceLayoutControlItem220, Me.ceLayoutControlItem217, Me.ceLayoutControlItem215})
        Me.ceLayoutControlGroup1.Name = "ceLayoutControlGroup1"
        Me.ceLayoutControlGroup1.Size = New System.Drawing.Size(590, 318)
        Me.ceLayoutControlGroup1.TextVisible = False
        '
        'ceLayoutControlItem214
        '
        Me.ceLayoutControlItem214.Control = Me.ceChkCheckEdit180
        Me.ceLayoutControlItem214.Location = New System.Drawing.Point(0, 0)
        Me.ceLayoutControlItem214.Name = "ceLayoutControlItem214"
        Me.ceLayoutControlItem214.Size = New System.Drawing.Size(570, 23)
        Me.ceLayoutControlItem214.TextSize = New System.Drawing.Size(0, 0)
        Me.ceLayoutControlItem214.TextVisible = False
        '
        'ceEmptySpaceItem218
        '
        Me.ceEmptySpaceItem218.AllowHotTrack = False
        Me.ceEmptySpaceItem218.Location = New System.Drawing.Point(0, 115)
        Me.ceEmptySpaceItem218.Name = "ceEmptySpaceItem218"
        Me.ceEmptySpaceItem218.Size = New System.Drawing.Size(570, 15)
        Me.ceEmptySpaceItem218.TextSize = New System.Drawing.Size(0, 0)
        '
        'ceLayoutControlItem216
        '
        Me.ceLayoutControlItem216.Control = Me.ceTxtTextEdit26
        Me.ceLayoutControlItem216.Location = New System.Drawing.Point(0, 130)
        Me.ceLayoutControlItem216.Name = "ceLayoutControlItem216"
        Me.ceLayoutControlItem216.Size = New System.Drawing.Size(570, 168)
        Me.ceLayoutControlItem216.Text = "Notas"
        Me.ceLayoutControlItem216.TextLocation = DevExpress.Utils.Locations.Top
        Me.ceLayoutControlItem216.TextSize = New System.Drawing.Size(107, 13)
        '
        'ceChkCheckEdit179
        '
        Me.ceChkCheckEdit179.Enabled = False
        Me.ceChkCheckEdit179.Location = New System.Drawing.Point(12, 35)
        Me.ceChkCheckEdit179.MenuManager = Me.RibbonControl
        Me.ceChkCheckEdit179.Name = "ceChkCheckEdit179"
        Me.ceChkCheckEdit179.Properties.Caption = "Validar reglas del cálculo de importes"
        Me.ceChkCheckEdit179.Size = New System.Drawing.Size(566, 19)
        Me.ceChkCheckEdit179.StyleController = Me.ceLayoutControl
        Me.ceChkCheckEdit179.TabIndex = 6
        '
        'ceLayoutControlItem219
        '
        Me.ceLayoutControlItem219.Control = Me.ceChkCheckEdit179
        Me.ceLayoutControlItem219.Location = New System.Drawing.Point(0, 23)
        Me.ceLayoutControlItem219.Name = "ceLayoutControlItem219"
        Me.ceLayoutControlItem219.Size = New System.Drawing.Size(570, 23)
        Me.ceLayoutControlItem219.TextSize = New System.Drawing.Size(0, 0)
        Me.ceLayoutControlItem219.TextVisible = False
        '
        'ceChkCheckEdit177
        '
        Me.ceChkCheckEdit177.Enabled = False
        Me.ceChkCheckEdit177.Location = New System.Drawing.Point(12, 58)
        Me.ceChkCheckEdit177.MenuManager = Me.RibbonControl
        Me.ceChkCheckEdit177.Name = "ceChkCheckEdit177"
        Me.ceChkCheckEdit177.Properties.Caption = "Validar reglas del cálculo de importes"
        Me.ceChkCheckEdit177.Size = New System.Drawing.Size(566, 19)
        Me.ceChkCheckEdit177.StyleController = Me.ceLayoutControl
        Me.ceChkCheckEdit177.TabIndex = 7
        '
        'ceLayoutControlItem220
        '
        Me.ceLayoutControlItem220.Control = Me.ceChkCheckEdit177
        Me.ceLayoutControlItem220.Location = New System.Drawing.Point(0, 46)
        Me.ceLayoutControlItem220.Name = "ceLayoutControlItem220"
        Me.ceLayoutControlItem220.Size = New System.Drawing.Size(570, 23)
        Me.ceLayoutControlItem220.TextSize = New System.Drawing.Size(0, 0)
        Me.ceLayoutControlItem220.TextVisible = False
        '
        'ceChkCheckEdit178
        '
        Me.ceChkCheckEdit178.Enabled = False
        Me.ceChkCheckEdit178.Location = New System.Drawing.Point(12, 81)
        Me.ceChkCheckEdit178.MenuManager = Me.RibbonControl
        Me.ceChkCheckEdit178.Name = "ceChkCheckEdit178"
        Me.ceChkCheckEdit178.Properties.Caption = "Validar reglas del cálculo de importes"
        Me.ceChkCheckEdit178.Size = New System.Drawing.Size(566, 19)
        Me.ceChkCheckEdit178.StyleController = Me.ceLayoutControl
        Me.ceChkCheckEdit178.TabIndex = 8
        '
        'ceLayoutControlItem217
        '
        Me.ceLayoutControlItem217.Control = Me.ceChkCheckEdit178
        Me.ceLayoutControlItem217.Location = New System.Drawing.Point(0, 69)
        Me.ceLayoutControlItem217.Name = "ceLayoutControlItem217"
        Me.ceLayoutControlItem217.Size = New System.Drawing.Size(570, 23)
        Me.ceLayoutControlItem217.TextSize = New System.Drawing.Size(0, 0)
        Me.ceLayoutControlItem217.TextVisible = False
        '
        'ceChkCheckEdit181
        '
        Me.ceChkCheckEdit181.Enabled = False
        Me.ceChkCheckEdit181.Location = New System.Drawing.Point(12, 104)
        Me.ceChkCheckEdit181.MenuManager = Me.RibbonControl
        Me.ceChkCheckEdit181.Name = "ceChkCheckEdit181"
        Me.ceChkCheckEdit181.Properties.Caption = "Validar reglas del cálculo de importes"
        Me.ceChkCheckEdit181.Size = New System.Drawing.Size(566, 19)
        Me.ceChkCheckEdit181.StyleController = Me.ceLayoutControl
        Me.ceChkCheckEdit181.TabIndex = 9
        '
        'ceLayoutControlItem215
        '
        Me.ceLayoutControlItem215.Control = Me.ceChkCheckEdit181
        Me.ceLayoutControlItem215.Location = New System.Drawing.Point(0, 92)
        Me.ceLayoutControlItem215.Name = "ceLayoutControlItem215"
        Me.ceLayoutControlItem215.Size = New System.Drawing.Size(570, 23)
        Me.ceLayoutControlItem215.TextSize = New System.Drawing.Size(0, 0)
        Me.ceLayoutControlItem215.TextVisible = False
        '
        'xFEC1150010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 479)
        Me.Name = "xFEC1150010"
        Me.Text = "Validaciones internas - Complementos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceGeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ceLayoutControl.ResumeLayout(False)
        CType(Me.ceTxtTextEdit26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChkCheckEdit180.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem214, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEmptySpaceItem218, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem216, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChkCheckEdit179.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem219, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChkCheckEdit177.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem220, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChkCheckEdit178.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem217, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChkCheckEdit181.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceLayoutControlItem215, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#Region "Toolbar Bar Items"
    Friend WithEvents ceSaveBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ceGeneralLargeImageCollection As DevExpress.Utils.ImageCollection
#End Region

#Region "Toolbar Tab Pages"
    Friend WithEvents ceRibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
#End Region

#Region "Toolbar Tab Groups"
    Friend WithEvents ceGeneralPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
#End Region

    Friend WithEvents ceLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceTxtTextEdit26 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ceChkCheckEdit180 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceLayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ceLayoutControlItem214 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceEmptySpaceItem218 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ceLayoutControlItem216 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceChkCheckEdit179 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceChkCheckEdit177 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceChkCheckEdit178 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceChkCheckEdit181 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceLayoutControlItem219 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceLayoutControlItem220 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceLayoutControlItem217 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceLayoutControlItem215 As DevExpress.XtraLayout.LayoutControlItem
End Class
