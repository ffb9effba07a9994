<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEV100010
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
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEV100010))
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
    Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
    Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
    Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
    Me.ConfiguracionBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ccConfiguracion = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ClientPanel.SuspendLayout()
    CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControl1.SuspendLayout()
    CType(Me.ccConfiguracion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RibbonControl
    '
    Me.RibbonControl.ExpandCollapseItem.Id = 0
    Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ConfiguracionBarButtonItem})
    Me.RibbonControl.MaxItemId = 10
    Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
    Me.RibbonControl.Size = New System.Drawing.Size(526, 130)
    Me.RibbonControl.Toolbar.ShowCustomizeItem = False
    '
    'ClientPanel
    '
    Me.ClientPanel.Controls.Add(Me.XtraTabControl1)
    Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
    Me.ClientPanel.Size = New System.Drawing.Size(526, 421)
    '
    'GeneralSmallImageCollection
    '
    Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    Me.GeneralSmallImageCollection.Images.SetKeyName(0, "settings-icon.png")
    Me.GeneralSmallImageCollection.Images.SetKeyName(1, "SettingsHS.png")
    Me.GeneralSmallImageCollection.Images.SetKeyName(2, "SettingsCHK.png")
    Me.GeneralSmallImageCollection.Images.SetKeyName(3, "asistente.png")
    Me.GeneralSmallImageCollection.Images.SetKeyName(4, "logo_minetra_20x20.png")
    '
    'XtraTabControl1
    '
    Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
    Me.XtraTabControl1.Name = "XtraTabControl1"
    Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
    Me.XtraTabControl1.Size = New System.Drawing.Size(526, 421)
    Me.XtraTabControl1.TabIndex = 0
    Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
    '
    'XtraTabPage1
    '
    Me.XtraTabPage1.Name = "XtraTabPage1"
    Me.XtraTabPage1.Size = New System.Drawing.Size(520, 393)
    Me.XtraTabPage1.Text = "Configuración"
    '
    'RibbonPage1
    '
    Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
    Me.RibbonPage1.Name = "RibbonPage1"
    Me.RibbonPage1.Text = "Configuración"
    '
    'RibbonPageGroup1
    '
    Me.RibbonPageGroup1.ItemLinks.Add(Me.ConfiguracionBarButtonItem)
    Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
    Me.RibbonPageGroup1.Text = "Configuración"
    '
    'ConfiguracionBarButtonItem
    '
    Me.ConfiguracionBarButtonItem.Caption = "Actualizar"
    Me.ConfiguracionBarButtonItem.Id = 9
    Me.ConfiguracionBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ConfiguracionBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
    Me.ConfiguracionBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ConfiguracionBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.ConfiguracionBarButtonItem.Name = "ConfiguracionBarButtonItem"
    ToolTipTitleItem1.Text = "Actualizar"
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "Guarda y Actualiza la información del comprobante, cuando se Actualiza el Archivo" & " XML del comprobante también se Actualiza."
    ToolTipTitleItem2.LeftIndent = 6
    ToolTipTitleItem2.Text = "Tecla de Acceso: <b>F5</b>"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    SuperToolTip1.Items.Add(ToolTipTitleItem2)
    Me.ConfiguracionBarButtonItem.SuperTip = SuperToolTip1
    '
    'ccConfiguracion
    '
    Me.ccConfiguracion.Location = New System.Drawing.Point(117, 12)
    Me.ccConfiguracion.MenuManager = Me.RibbonControl
    Me.ccConfiguracion.Name = "ccConfiguracion"
    Me.ccConfiguracion.Size = New System.Drawing.Size(391, 20)
    Me.ccConfiguracion.TabIndex = 4
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 393)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 349)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'xFEV100010
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(526, 582)
    Me.DescripcionFormulario = "Configuración de bases de datos de Facturas Elecrónicas"
    Me.FechaCreacionFormulario = New Date(2019, 10, 10, 12, 48, 26, 0)
    Me.KeyPreview = True
    Me.Name = "xFEV100010"
    Me.ProgramadorAutor = "JLOPEZ"
    Me.Text = "Configuración General"
    CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ClientPanel.ResumeLayout(False)
    CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabControl1.ResumeLayout(False)
    CType(Me.ccConfiguracion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
  Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents ConfiguracionBarButtonItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
  Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents ccConfiguracion As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

End Class
