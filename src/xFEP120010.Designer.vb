<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEP120010
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarMgr_Actualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMgr_Enviar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage_Main As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup_Main As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LargeImageCollection_Origin As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel_Main As DevExpress.LookAndFeel.DefaultLookAndFeel
#End Region

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEP120010))
        Me.RibbonPage_Main = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup_Main = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarMgr_Actualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMgr_Enviar = New DevExpress.XtraBars.BarButtonItem()
        Me.TipoRespuesta = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LargeImageCollection_Origin = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel_Main = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl_Main = New DevExpress.XtraLayout.LayoutControl()
        Me.Memo_RespuestaReceptor = New DevExpress.XtraEditors.MemoEdit()
        Me.WebBrowser_Main = New System.Windows.Forms.WebBrowser()
        Me.LayoutControlGroup_Main = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem_Display = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem_RespuestaReceptor = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection_Origin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl_Main.SuspendLayout()
        CType(Me.Memo_RespuestaReceptor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem_RespuestaReceptor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarMgr_Actualizar, Me.BarMgr_Enviar, Me.TipoRespuesta})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage_Main})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.RibbonControl.Size = New System.Drawing.Size(776, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl_Main)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(776, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "report_edit_24.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Trabajo_16x16.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "save_24.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "HandShake_24.png")
        '
        'RibbonPage_Main
        '
        Me.RibbonPage_Main.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup_Main})
        Me.RibbonPage_Main.Name = "RibbonPage_Main"
        Me.RibbonPage_Main.Text = "Menú Principal"
        '
        'RibbonPageGroup_Main
        '
        Me.RibbonPageGroup_Main.ItemLinks.Add(Me.BarMgr_Actualizar)
        Me.RibbonPageGroup_Main.ItemLinks.Add(Me.BarMgr_Enviar)
        Me.RibbonPageGroup_Main.ItemLinks.Add(Me.TipoRespuesta, True)
        Me.RibbonPageGroup_Main.Name = "RibbonPageGroup_Comprobante"
        '
        'BarMgr_Actualizar
        '
        Me.BarMgr_Actualizar.Caption = "Visualización"
        Me.BarMgr_Actualizar.Id = 7
        Me.BarMgr_Actualizar.LargeImageIndex = 14
        Me.BarMgr_Actualizar.Name = "BarMgr_Actualizar"
        '
        'BarMgr_Enviar
        '
        Me.BarMgr_Enviar.Caption = "Enviar respuesta al Proveedor"
        Me.BarMgr_Enviar.Id = 8
        Me.BarMgr_Enviar.LargeImageIndex = 10
        Me.BarMgr_Enviar.Name = "BarMgr_Enviar"
        '
        'TipoRespuesta
        '
        Me.TipoRespuesta.Caption = "Tipo de Respuesta"
        Me.TipoRespuesta.Edit = Me.RepositoryItemComboBox1
        Me.TipoRespuesta.EditValue = "Producción"
        Me.TipoRespuesta.Id = 9
        Me.TipoRespuesta.Name = "TipoRespuesta"
        Me.TipoRespuesta.Width = 100
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"PRODUCCIÓN", "PRUEBAS"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'LargeImageCollection_Origin
        '
        Me.LargeImageCollection_Origin.ImageStream = CType(resources.GetObject("LargeImageCollection_Origin.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection_Origin.Images.SetKeyName(0, "delete.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "jpeg_24.png")
        Me.ImageCollection1.Images.SetKeyName(1, "gif_24.png")
        Me.ImageCollection1.Images.SetKeyName(2, "png_24.png")
        Me.ImageCollection1.Images.SetKeyName(3, "file_jpg.png")
        Me.ImageCollection1.Images.SetKeyName(4, "pdf_32.png")
        Me.ImageCollection1.Images.SetKeyName(5, "pdf_24.png")
        Me.ImageCollection1.Images.SetKeyName(6, "xls_24.png")
        Me.ImageCollection1.Images.SetKeyName(7, "xls_32.png")
        Me.ImageCollection1.Images.SetKeyName(8, "xls_16.png")
        Me.ImageCollection1.Images.SetKeyName(9, "doc_32.png")
        Me.ImageCollection1.Images.SetKeyName(10, "doc_24.png")
        Me.ImageCollection1.Images.SetKeyName(11, "doc_32.gif")
        Me.ImageCollection1.Images.SetKeyName(12, "doc_20.gif")
        Me.ImageCollection1.Images.SetKeyName(13, "doc_16.gif")
        Me.ImageCollection1.Images.SetKeyName(14, "delete.png")
        '
        'LayoutControl_Main
        '
        Me.LayoutControl_Main.Controls.Add(Me.Memo_RespuestaReceptor)
        Me.LayoutControl_Main.Controls.Add(Me.WebBrowser_Main)
        Me.LayoutControl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl_Main.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl_Main.Name = "LayoutControl_Main"
        Me.LayoutControl_Main.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl_Main.Root = Me.LayoutControlGroup_Main
        Me.LayoutControl_Main.Size = New System.Drawing.Size(776, 417)
        Me.LayoutControl_Main.TabIndex = 0
        Me.LayoutControl_Main.Text = "LayoutControl_Main"
        '
        'Memo_RespuestaReceptor
        '
        Me.Memo_RespuestaReceptor.Location = New System.Drawing.Point(12, 291)
        Me.Memo_RespuestaReceptor.MenuManager = Me.RibbonControl
        Me.Memo_RespuestaReceptor.Name = "Memo_RespuestaReceptor"
        Me.Memo_RespuestaReceptor.Size = New System.Drawing.Size(752, 114)
        Me.Memo_RespuestaReceptor.StyleController = Me.LayoutControl_Main
        Me.Memo_RespuestaReceptor.TabIndex = 5
        '
        'WebBrowser_Main
        '
        Me.WebBrowser_Main.Location = New System.Drawing.Point(12, 27)
        Me.WebBrowser_Main.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Main.Name = "WebBrowser_Main"
        Me.WebBrowser_Main.Size = New System.Drawing.Size(752, 245)
        Me.WebBrowser_Main.TabIndex = 4
        '
        'LayoutControlGroup_Main
        '
        Me.LayoutControlGroup_Main.CustomizationFormText = "LayoutControlGroup_Main"
        Me.LayoutControlGroup_Main.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup_Main.GroupBordersVisible = False
        Me.LayoutControlGroup_Main.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem_Display, Me.LayoutControlItem_RespuestaReceptor})
        Me.LayoutControlGroup_Main.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup_Main.Name = "LayoutControlGroup_Main"
        Me.LayoutControlGroup_Main.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup_Main.Size = New System.Drawing.Size(776, 417)
        Me.LayoutControlGroup_Main.Text = "LayoutControlGroup_Main"
        Me.LayoutControlGroup_Main.TextVisible = False
        '
        'LayoutControlItem_Display
        '
        Me.LayoutControlItem_Display.Control = Me.WebBrowser_Main
        Me.LayoutControlItem_Display.CustomizationFormText = "Despliegue"
        Me.LayoutControlItem_Display.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem_Display.Name = "LayoutControlItem_Display"
        Me.LayoutControlItem_Display.Size = New System.Drawing.Size(756, 264)
        Me.LayoutControlItem_Display.Text = "Comprobante a desplegar"
        Me.LayoutControlItem_Display.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem_Display.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem_RespuestaReceptor
        '
        Me.LayoutControlItem_RespuestaReceptor.Control = Me.Memo_RespuestaReceptor
        Me.LayoutControlItem_RespuestaReceptor.CustomizationFormText = "Respuesta a envío recepción"
        Me.LayoutControlItem_RespuestaReceptor.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem_RespuestaReceptor.Name = "LayoutControlItem_RespuestaReceptor"
        Me.LayoutControlItem_RespuestaReceptor.Size = New System.Drawing.Size(756, 133)
        Me.LayoutControlItem_RespuestaReceptor.Text = "Respuesta a recepción"
        Me.LayoutControlItem_RespuestaReceptor.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem_RespuestaReceptor.TextSize = New System.Drawing.Size(129, 13)
        '
        'xFEP120010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 579)
        Me.Name = "xFEP120010"
        Me.Text = "Envío de Respuesta al Proveedor"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection_Origin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl_Main.ResumeLayout(False)
        CType(Me.Memo_RespuestaReceptor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem_Display, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem_RespuestaReceptor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TipoRespuesta As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControl_Main As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup_Main As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents WebBrowser_Main As System.Windows.Forms.WebBrowser
    Friend WithEvents LayoutControlItem_Display As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Memo_RespuestaReceptor As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem_RespuestaReceptor As DevExpress.XtraLayout.LayoutControlItem

End Class
