<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC700010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de componentes 
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de componentes necesita el siguiente procedimiento 
    'Se puede modificar usando el Diseñador de componentes. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC700010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgGeneral = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.butNew = New DevExpress.XtraBars.BarButtonItem()
        Me.butEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.butDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.rpgExports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.butPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.butExcelExport = New DevExpress.XtraBars.BarButtonItem()
        Me.butSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me._SmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._SmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.butNew, Me.butEdit, Me.butDelete, Me.butPrintPreview, Me.butExcelExport, Me.butSearch})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(776, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(776, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Add_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Edit_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Remove_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Magnifier_16x16.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgGeneral, Me.rpgExports})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rpgGeneral
        '
        Me.rpgGeneral.ItemLinks.Add(Me.butNew)
        Me.rpgGeneral.ItemLinks.Add(Me.butEdit)
        Me.rpgGeneral.ItemLinks.Add(Me.butDelete)
        Me.rpgGeneral.Name = "rpgGeneral"
        Me.rpgGeneral.Text = "Editar:"
        '
        'butNew
        '
        Me.butNew.Caption = "Agregar plantilla"
        Me.butNew.Id = 7
        Me.butNew.LargeImageIndex = 0
        Me.butNew.Name = "butNew"
        '
        'butEdit
        '
        Me.butEdit.Caption = "Editar plantilla"
        Me.butEdit.Id = 8
        Me.butEdit.LargeImageIndex = 28
        Me.butEdit.Name = "butEdit"
        '
        'butDelete
        '
        Me.butDelete.Caption = "Eliminar plantilla"
        Me.butDelete.Id = 9
        Me.butDelete.LargeImageIndex = 4
        Me.butDelete.Name = "butDelete"
        '
        'rpgExports
        '
        Me.rpgExports.ItemLinks.Add(Me.butPrintPreview)
        Me.rpgExports.ItemLinks.Add(Me.butExcelExport)
        Me.rpgExports.ItemLinks.Add(Me.butSearch)
        Me.rpgExports.Name = "rpgExports"
        Me.rpgExports.Text = "Exportar:"
        '
        'butPrintPreview
        '
        Me.butPrintPreview.Caption = "Vista previa"
        Me.butPrintPreview.Id = 10
        Me.butPrintPreview.LargeImageIndex = 30
        Me.butPrintPreview.Name = "butPrintPreview"
        '
        'butExcelExport
        '
        Me.butExcelExport.Caption = "Exportar Excel"
        Me.butExcelExport.Id = 11
        Me.butExcelExport.LargeImageIndex = 29
        Me.butExcelExport.Name = "butExcelExport"
        '
        'butSearch
        '
        Me.butSearch.Caption = "Búsqueda"
        Me.butSearch.Id = 12
        Me.butSearch.LargeImageIndex = 31
        Me.butSearch.Name = "butSearch"
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "Add.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "FileTypeAccess.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "FileTypeReportBuilder.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(3, "FileTypeText.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(4, "Delete.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(5, "FileTypeXml.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(6, "FileTypeXsl.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(7, "Х")
        Me.GeneralLargeImageCollection.Images.SetKeyName(8, "FileTypePDF.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(9, "Flag Red.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(10, "Flag Yellow.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(11, "Flag Green.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(12, "Filter.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(13, "Filter All.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(14, "Filter None.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(15, "Filter Criteria.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(16, "Filter Remove.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(17, "Magnifier.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(18, "Save.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(19, "Cancel.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(20, "Document Email.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(21, "Heart.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(22, "Cursor Arrow.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(23, "FileTypeWord.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(24, "FileTypeHTML.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(25, "FileTypeRTF.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(26, "FileTypeDocClear.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(27, "FileTypeExcel.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(28, "Edit.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(29, "Preview.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(30, "Exports Excel.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(31, "Search.png")
        '
        '_SmallImageCollection
        '
        Me._SmallImageCollection.ImageSize = New System.Drawing.Size(12, 12)
        Me._SmallImageCollection.ImageStream = CType(resources.GetObject("_SmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me._SmallImageCollection.Images.SetKeyName(0, "SmallRemove.png")
        Me._SmallImageCollection.Images.SetKeyName(1, "FileTypePDF.png")
        Me._SmallImageCollection.Images.SetKeyName(2, "FileTypeRTF.png")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(776, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Nombre"
        Me.GridColumn1.FieldName = "Nombre"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Descripción"
        Me.GridColumn6.FieldName = "Descripcion"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Tamaño"
        Me.GridColumn7.FieldName = "Size"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'xFEC700010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 579)
        Me.Name = "xFEC700010"
        Me.Text = "Configuración de formato páginas web que admiten facturas electrónicas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._SmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents butNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgGeneral As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents butDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents _SmallImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butExcelExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgExports As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
