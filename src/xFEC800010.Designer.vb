<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC800010
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC800010))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavBarItem2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavBarItem3 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavBarItem4 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavBarItem5 = New DevExpress.XtraNavBar.NavBarItem
        Me.XtraMinetraToolBar1 = New LORVAVEX.MINETRA.WinForms.XtraMinetraToolBar
        Me.NavBarItem6 = New DevExpress.XtraNavBar.NavBarItem
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 7
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl.Size = New System.Drawing.Size(841, 49)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Salir"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeImageIndex = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Cerrar Ventanas"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.LargeImageIndex = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Acerca de..."
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.LargeImageIndex = 18
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Principal"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.LargeImageIndex = 0
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Empresas"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.LargeImageIndex = 3
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Series"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.LargeImageIndex = 4
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Home.png")
        Me.ImageCollection1.Images.SetKeyName(1, "close.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Eclipse.png")
        Me.ImageCollection1.Images.SetKeyName(3, "office_building.png")
        Me.ImageCollection1.Images.SetKeyName(4, "Preferences.png")
        Me.ImageCollection1.Images.SetKeyName(5, "groups.png")
        Me.ImageCollection1.Images.SetKeyName(6, "guest.png")
        Me.ImageCollection1.Images.SetKeyName(7, "business_contacts.png")
        Me.ImageCollection1.Images.SetKeyName(8, "rol.png")
        Me.ImageCollection1.Images.SetKeyName(9, "business-user-confirmed-icon.png")
        Me.ImageCollection1.Images.SetKeyName(10, "accept.png")
        Me.ImageCollection1.Images.SetKeyName(11, "coding.png")
        Me.ImageCollection1.Images.SetKeyName(12, "data_view.png")
        Me.ImageCollection1.Images.SetKeyName(13, "money_abc.png")
        Me.ImageCollection1.Images.SetKeyName(14, "money_stack.png")
        Me.ImageCollection1.Images.SetKeyName(15, "flat_box.png")
        Me.ImageCollection1.Images.SetKeyName(16, "factory_house.png")
        Me.ImageCollection1.Images.SetKeyName(17, "blog_write.png")
        Me.ImageCollection1.Images.SetKeyName(18, "business_license.png")
        Me.ImageCollection1.Images.SetKeyName(19, "insert_table.png")
        Me.ImageCollection1.Images.SetKeyName(20, "Folder_php.png")
        Me.ImageCollection1.Images.SetKeyName(21, "Folder_linux.png")
        Me.ImageCollection1.Images.SetKeyName(22, "Invoice.png")
        Me.ImageCollection1.Images.SetKeyName(23, "flat_rounded_add.png")
        Me.ImageCollection1.Images.SetKeyName(24, "flat_add.png")
        Me.ImageCollection1.Images.SetKeyName(25, "flat_multiply.png")
        Me.ImageCollection1.Images.SetKeyName(26, "flat_rounded_minus.png")
        Me.ImageCollection1.Images.SetKeyName(27, "flat_rounded_multiply.png")
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.ContentButtonHint = Nothing
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1, Me.NavBarItem2, Me.NavBarItem5, Me.NavBarItem3, Me.NavBarItem4, Me.NavBarItem6})
        Me.NavBarControl1.LargeImages = Me.ImageCollection1
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 49)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 140
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(140, 568)
        Me.NavBarControl1.StoreDefaultPaintStyleName = True
        Me.NavBarControl1.TabIndex = 3
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Menú"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem3), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem4), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem5), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem6)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "Principal"
        Me.NavBarItem1.LargeImageIndex = 0
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "Cerrar Ventanas"
        Me.NavBarItem2.Hint = "Elimina las ventanas hijas abiertas"
        Me.NavBarItem2.LargeImageIndex = 1
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'NavBarItem3
        '
        Me.NavBarItem3.Caption = "Seguridad"
        Me.NavBarItem3.Hint = "Menú de Mantenimiento"
        Me.NavBarItem3.LargeImageIndex = 2
        Me.NavBarItem3.Name = "NavBarItem3"
        '
        'NavBarItem4
        '
        Me.NavBarItem4.Caption = "Empresas"
        Me.NavBarItem4.LargeImageIndex = 3
        Me.NavBarItem4.Name = "NavBarItem4"
        '
        'NavBarItem5
        '
        Me.NavBarItem5.Caption = "Series"
        Me.NavBarItem5.Hint = "Series de Facturación"
        Me.NavBarItem5.LargeImageIndex = 4
        Me.NavBarItem5.Name = "NavBarItem5"
        '
        'XtraMinetraToolBar1
        '
        Me.XtraMinetraToolBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.XtraMinetraToolBar1.keyDescriptions = New String() {"Copiar", "Cortar", "Pegar", "Deshacer", "Rehacer", "Buscar", "Guardar", "Imprimir"}
        Me.XtraMinetraToolBar1.keyNames = New String() {"^{c}", "^{x}", "^{p}", "^{z}", "^{y}", "^{b}", "^{g}", "^{m}"}
        Me.XtraMinetraToolBar1.Location = New System.Drawing.Point(794, 49)
        Me.XtraMinetraToolBar1.Name = "XtraMinetraToolBar1"
        Me.XtraMinetraToolBar1.Size = New System.Drawing.Size(47, 568)
        Me.XtraMinetraToolBar1.TabIndex = 6
        '
        'NavBarItem6
        '
        Me.NavBarItem6.Caption = "Acerca de..."
        Me.NavBarItem6.Hint = "Devexpress"
        Me.NavBarItem6.LargeImageIndex = 18
        Me.NavBarItem6.Name = "NavBarItem6"
        '
        'toolTipTitleItem2
        '
        toolTipTitleItem2.Text = "Acerca de..."
        '
        'ToolTipItem1
        '
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Devexpress"
        '
        'toolTipTitleItem1
        '
        toolTipTitleItem1.LeftIndent = 6
        toolTipTitleItem1.Text = "Información"
        '
        'SuperToolTip1
        '
        SuperToolTip1.Items.Add(toolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(toolTipTitleItem1)
        Me.NavBarItem6.SuperTip = SuperToolTip1
        '
        'xFEC800010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(841, 617)
        Me.Controls.Add(Me.XtraMinetraToolBar1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.RibbonControl)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "xFEC800010"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eFacturak Enterprise"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem5 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents XtraMinetraToolBar1 As LORVAVEX.MINETRA.WinForms.XtraMinetraToolBar
    Friend WithEvents NavBarItem6 As DevExpress.XtraNavBar.NavBarItem

End Class
