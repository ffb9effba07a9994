<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEP130010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Los formularios reemplazan a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GeneralListImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GeneralOKBarLargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FormNameBarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GeneralCloseBarLargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ZoomEditBarEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents LayoutEditBarEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GeneralSaveAsBarLargeButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents TextoMemoEdit As DevExpress.XtraEditors.MemoEdit

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEP130010))
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GeneralListImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.FormNameBarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.GeneralCloseBarLargeButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.GeneralOKBarLargeButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ZoomEditBarEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.LayoutEditBarEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GeneralSaveAsBarLargeButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.TextoMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralListImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = String.Empty
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem})
        Me.RibbonControl.LargeImages = Me.GeneralListImageCollection
        Me.RibbonControl.MaxItemId = 8
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage})
        Me.RibbonControl.Size = New System.Drawing.Size(776, 145)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.RichEditControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 145)
        Me.ClientPanel.Size = New System.Drawing.Size(776, 399)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Close.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Preview.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "OK.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Print.bmp")
        '
        'RibbonPage
        '
        Me.RibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage.Name = "RibbonPage"
        Me.RibbonPage.Text = "Facturación Electrónica"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "CFDI 4.0"
        '
        'BarButtonItem
        '
        Me.BarButtonItem.Caption = "Ver XML"
        Me.BarButtonItem.Id = 7
        Me.BarButtonItem.LargeImageIndex = 15
        Me.BarButtonItem.Name = "BarButtonItem"
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "test.ico")
        '
        'GeneralListImageCollection
        '
        Me.GeneralListImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralListImageCollection.ImageStream = CType(resources.GetObject("GeneralListImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralListImageCollection.Images.SetKeyName(0, "LookandFeel1.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(1, "LookandFeel2.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(2, "LookandFeel3.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(3, "LookandFeel4.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(4, "LookandFeel5.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(5, "LookandFeel6.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(6, "LookandFeel7.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(7, "LookandFeel8.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(8, "LookandFeel9.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(9, "LookandFeel10.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(10, "LookandFeel11.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(11, "LookandFeel12.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(12, "LookandFeel13.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(13, "LookandFeel14.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(14, "OK.bmp")
        Me.GeneralListImageCollection.Images.SetKeyName(15, "test.ico")
        '
        'DefaultLookAndFeel
        '
        Me.DefaultLookAndFeel.LookAndFeel.SkinName = "VS2010"
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.GeneralLargeImageCollection
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FormNameBarStaticItem1, Me.GeneralCloseBarLargeButtonItem, Me.BarStaticItem4, Me.GeneralOKBarLargeButtonItem, Me.ZoomEditBarEditItem, Me.LayoutEditBarEditItem, Me.GeneralSaveAsBarLargeButtonItem, Me.BarLargeButtonItem1})
        Me.BarManager.LargeImages = Me.GeneralListImageCollection
        Me.BarManager.MaxItemId = 28
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemComboBox1})
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(776, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 579)
        Me.BarDockControl2.Size = New System.Drawing.Size(776, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 579)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(776, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 579)
        '
        'FormNameBarStaticItem1
        '
        Me.FormNameBarStaticItem1.Caption = "Code"
        Me.FormNameBarStaticItem1.Id = 0
        Me.FormNameBarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormNameBarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.FormNameBarStaticItem1.LargeImageIndex = 0
        Me.FormNameBarStaticItem1.Name = "FormNameBarStaticItem"
        Me.FormNameBarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.FormNameBarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GeneralCloseBarLargeButtonItem
        '
        Me.GeneralCloseBarLargeButtonItem.Caption = "Estatus"
        Me.GeneralCloseBarLargeButtonItem.Id = 1
        Me.GeneralCloseBarLargeButtonItem.LargeImageIndex = 0
        Me.GeneralCloseBarLargeButtonItem.Name = "GeneralCloseBarLargeButtonItem"
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem4.Caption = "Mensaje Sistema..."
        Me.BarStaticItem4.Id = 2
        Me.BarStaticItem4.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Center
        Me.BarStaticItem4.Width = 32
        '
        'GeneralOKBarLargeButtonItem
        '
        Me.GeneralOKBarLargeButtonItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GeneralOKBarLargeButtonItem.Caption = "OK"
        Me.GeneralOKBarLargeButtonItem.Id = 16
        Me.GeneralOKBarLargeButtonItem.LargeImageIndex = 3
        Me.GeneralOKBarLargeButtonItem.Name = "GeneralOKBarLargeButtonItem"
        ToolTipTitleItem2.Text = "OK"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cerrar Ventana de Consulta"
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Cerrar"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        Me.GeneralOKBarLargeButtonItem.SuperTip = SuperToolTip2
        '
        'ZoomEditBarEditItem
        '
        Me.ZoomEditBarEditItem.Caption = "Zoom"
        Me.ZoomEditBarEditItem.Edit = Me.RepositoryItemSpinEdit1
        Me.ZoomEditBarEditItem.Id = 21
        Me.ZoomEditBarEditItem.Name = "ZoomEditBarEditItem"
        Me.ZoomEditBarEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ZoomEditBarEditItem.Width = 75
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'LayoutEditBarEditItem
        '
        Me.LayoutEditBarEditItem.Caption = "Diseño"
        Me.LayoutEditBarEditItem.Edit = Me.RepositoryItemComboBox1
        Me.LayoutEditBarEditItem.Id = 22
        Me.LayoutEditBarEditItem.Name = "LayoutEditBarEditItem"
        Me.LayoutEditBarEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.LayoutEditBarEditItem.Width = 100
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"Normal", "Board Layout", "", "", "", "", "", "", "", "", "", ""})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'GeneralSaveAsBarLargeButtonItem
        '
        Me.GeneralSaveAsBarLargeButtonItem.Caption = "Ver XML"
        Me.GeneralSaveAsBarLargeButtonItem.Id = 23
        Me.GeneralSaveAsBarLargeButtonItem.ImageIndex = 0
        Me.GeneralSaveAsBarLargeButtonItem.Name = "GeneralSaveAsBarLargeButtonItem"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Ver XML"
        Me.BarLargeButtonItem1.Id = 25
        Me.BarLargeButtonItem1.LargeImageIndex = 15
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RichEditControl1
        '
        Me.RichEditControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditControl1.Location = New System.Drawing.Point(0, 0)
        Me.RichEditControl1.MenuManager = Me.RibbonControl
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Size = New System.Drawing.Size(776, 399)
        Me.RichEditControl1.TabIndex = 0
        Me.RichEditControl1.Text = "RichEditControl1"
        '
        'TextoMemoEdit
        '
        Me.TextoMemoEdit.Location = New System.Drawing.Point(300, 47)
        Me.TextoMemoEdit.MenuManager = Me.RibbonControl
        Me.TextoMemoEdit.Name = "TextoMemoEdit"
        Me.TextoMemoEdit.Size = New System.Drawing.Size(100, 96)
        Me.TextoMemoEdit.TabIndex = 9
        '
        'xFEP130010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 579)
        Me.Controls.Add(Me.TextoMemoEdit)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "xFEP130010"
        Me.Text = "Datos Fiscales Factura-e"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.TextoMemoEdit, 0)
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralListImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
