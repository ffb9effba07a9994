Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC220012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC220012))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.semLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.semBCProcesses = New DevExpress.Utils.ImageCollection()
        Me.semMessagesIcons = New DevExpress.Utils.ImageCollection()
        Me.semRibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.semRibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbtNew = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.semRibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.semBBItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.semRibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbtPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtExportar = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtImportar = New DevExpress.XtraBars.BarButtonItem()
        Me.semGrid = New DevExpress.XtraGrid.GridControl()
        Me.semView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.semColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.semColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.semRepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.semColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.semColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.semColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.semBCProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.semMessagesIcons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.semGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.semView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.semRepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbtNew, Me.bbtEdit, Me.bbtDelete, Me.bbtPrint, Me.bbtExportar, Me.bbtImportar, Me.semBBItem1})
        Me.RibbonControl.LargeImages = Me.semBCProcesses
        Me.RibbonControl.MaxItemId = 14
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.semRibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.semGrid)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "save_02_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "delete_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Cancel")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "comments_16x16.png")
        '
        'semBCProcesses
        '
        Me.semBCProcesses.ImageSize = New System.Drawing.Size(32, 32)
        Me.semBCProcesses.ImageStream = CType(resources.GetObject("semBCProcesses.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.semBCProcesses.Images.SetKeyName(0, "Add_Itm_N08.png")
        Me.semBCProcesses.Images.SetKeyName(1, "Edit_Itm_N08.png")
        Me.semBCProcesses.Images.SetKeyName(2, "Del_Itm_N08.png")
        Me.semBCProcesses.Images.SetKeyName(3, "Asg_VAT_No_16.png")
        Me.semBCProcesses.Images.SetKeyName(4, "Bookmark_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(5, "Cancel_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(6, "CheckBox_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(7, "printpreview_32x32.png")
        Me.semBCProcesses.Images.SetKeyName(8, "ImageUpload_16x16_n.png")
        Me.semBCProcesses.Images.SetKeyName(9, "ImperativeMood_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(10, "Info_16x16_n.png")
        Me.semBCProcesses.Images.SetKeyName(11, "Mail_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(12, "Money_Bag_16x16n.png")
        Me.semBCProcesses.Images.SetKeyName(13, "Notes_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(14, "Home_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(15, "EditVariable_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(16, "Delete2_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(17, "cancelled_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(18, "apply_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(19, "comments_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(20, "Search_16x16.png")
        Me.semBCProcesses.Images.SetKeyName(21, "printpreview_32x32.png")
        Me.semBCProcesses.Images.SetKeyName(22, "Microsoft_Excel_2013_32x32.png")
        Me.semBCProcesses.Images.SetKeyName(23, "Upload_16x16.png")
        '
        'semMessagesIcons
        '
        Me.semMessagesIcons.ImageStream = CType(resources.GetObject("semMessagesIcons.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.semMessagesIcons.Images.SetKeyName(0, "Microsoft_Excel_2013_32x32.png")
        '
        'semRibbonPage1
        '
        Me.semRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.semRibbonPageGroup1, Me.semRibbonPageGroup5, Me.semRibbonPageGroup3})
        Me.semRibbonPage1.Name = "semRibbonPage1"
        Me.semRibbonPage1.Text = "Gestión"
        '
        'semRibbonPageGroup1
        '
        Me.semRibbonPageGroup1.ItemLinks.Add(Me.bbtNew)
        Me.semRibbonPageGroup1.ItemLinks.Add(Me.bbtEdit)
        Me.semRibbonPageGroup1.ItemLinks.Add(Me.bbtDelete)
        Me.semRibbonPageGroup1.Name = "semRibbonPageGroup1"
        Me.semRibbonPageGroup1.Text = "Opciones Básicas"
        '
        'bbtNew
        '
        Me.bbtNew.Caption = "&Nuevo"
        Me.bbtNew.Id = 7
        Me.bbtNew.LargeImageIndex = 17
        Me.bbtNew.Name = "bbtNew"
        ToolTipTitleItem1.Text = "&Nuevo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Crea una nueva entidad"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Atajo de teclado - Ctrl + N"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbtNew.SuperTip = SuperToolTip1
        '
        'bbtEdit
        '
        Me.bbtEdit.Caption = "&Modificar"
        Me.bbtEdit.Id = 8
        Me.bbtEdit.LargeImageIndex = 18
        Me.bbtEdit.Name = "bbtEdit"
        ToolTipTitleItem3.Text = "Modificar Entidad Seleccionada"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica la entidad seleccionada actualmente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en la tabla."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Atajo de teclado - Ctrl + N"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bbtEdit.SuperTip = SuperToolTip2
        '
        'bbtDelete
        '
        Me.bbtDelete.Caption = "&Borrar"
        Me.bbtDelete.Id = 9
        Me.bbtDelete.LargeImageIndex = 16
        Me.bbtDelete.Name = "bbtDelete"
        ToolTipTitleItem5.Text = "Borrado de Entidad Seleccionada"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Borrado físico del registro asociado a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la entidad."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Atajo de teclado - Ctrl + N"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.bbtDelete.SuperTip = SuperToolTip3
        '
        'semRibbonPageGroup5
        '
        Me.semRibbonPageGroup5.ItemLinks.Add(Me.semBBItem1)
        Me.semRibbonPageGroup5.Name = "semRibbonPageGroup5"
        Me.semRibbonPageGroup5.Text = "Plantillas"
        Me.semRibbonPageGroup5.Visible = False
        '
        'semBBItem1
        '
        Me.semBBItem1.Caption = "Enviar Mail Con Plantilla"
        Me.semBBItem1.Id = 13
        Me.semBBItem1.LargeImageIndex = 23
        Me.semBBItem1.Name = "semBBItem1"
        '
        'semRibbonPageGroup3
        '
        Me.semRibbonPageGroup3.ItemLinks.Add(Me.bbtPrint)
        Me.semRibbonPageGroup3.ItemLinks.Add(Me.bbtExportar)
        Me.semRibbonPageGroup3.ItemLinks.Add(Me.bbtImportar)
        Me.semRibbonPageGroup3.Name = "semRibbonPageGroup3"
        Me.semRibbonPageGroup3.Text = "Documento"
        '
        'bbtPrint
        '
        Me.bbtPrint.Caption = "Imprimir"
        Me.bbtPrint.Id = 10
        Me.bbtPrint.LargeImageIndex = 21
        Me.bbtPrint.Name = "bbtPrint"
        '
        'bbtExportar
        '
        Me.bbtExportar.Caption = "Exportar"
        Me.bbtExportar.Id = 11
        Me.bbtExportar.LargeImageIndex = 20
        Me.bbtExportar.Name = "bbtExportar"
        ToolTipTitleItem7.Text = "Exportar a Excel"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Exporta la tabla a un archivo de Excel"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Atajo de teclado - Ctrl + N"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.bbtExportar.SuperTip = SuperToolTip4
        '
        'bbtImportar
        '
        Me.bbtImportar.Caption = "Importar"
        Me.bbtImportar.Id = 12
        Me.bbtImportar.LargeImageIndex = 22
        Me.bbtImportar.Name = "bbtImportar"
        '
        'semGrid
        '
        Me.semGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.semGrid.Location = New System.Drawing.Point(0, 0)
        Me.semGrid.MainView = Me.semView
        Me.semGrid.MenuManager = Me.RibbonControl
        Me.semGrid.Name = "semGrid"
        Me.semGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.semRepositoryItemLookUpEdit1})
        Me.semGrid.Size = New System.Drawing.Size(782, 417)
        Me.semGrid.TabIndex = 0
        Me.semGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.semView})
        '
        'semView
        '
        Me.semView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.semColumn1, Me.semColumn2, Me.semColumn3, Me.semColumn4, Me.semColumn5})
        Me.semView.GridControl = Me.semGrid
        Me.semView.Name = "semView"
        '
        'semColumn1
        '
        Me.semColumn1.Caption = "id"
        Me.semColumn1.FieldName = "id"
        Me.semColumn1.Name = "semColumn1"
        Me.semColumn1.OptionsColumn.AllowEdit = False
        Me.semColumn1.OptionsColumn.ReadOnly = True
        Me.semColumn1.Visible = True
        Me.semColumn1.VisibleIndex = 0
        '
        'semColumn2
        '
        Me.semColumn2.Caption = "Tipo Comprobante"
        Me.semColumn2.ColumnEdit = Me.semRepositoryItemLookUpEdit1
        Me.semColumn2.FieldName = "tipo_comprobante"
        Me.semColumn2.Name = "semColumn2"
        Me.semColumn2.OptionsColumn.AllowEdit = False
        Me.semColumn2.OptionsColumn.ReadOnly = True
        Me.semColumn2.Visible = True
        Me.semColumn2.VisibleIndex = 1
        '
        'semRepositoryItemLookUpEdit1
        '
        Me.semRepositoryItemLookUpEdit1.AutoHeight = False
        Me.semRepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.semRepositoryItemLookUpEdit1.Name = "semRepositoryItemLookUpEdit1"
        '
        'semColumn3
        '
        Me.semColumn3.Caption = "Asunto"
        Me.semColumn3.FieldName = "asunto"
        Me.semColumn3.Name = "semColumn3"
        Me.semColumn3.OptionsColumn.AllowEdit = False
        Me.semColumn3.OptionsColumn.ReadOnly = True
        Me.semColumn3.Visible = True
        Me.semColumn3.VisibleIndex = 2
        '
        'semColumn4
        '
        Me.semColumn4.Caption = "Plantilla"
        Me.semColumn4.FieldName = "template"
        Me.semColumn4.Name = "semColumn4"
        Me.semColumn4.OptionsColumn.AllowEdit = False
        Me.semColumn4.OptionsColumn.ReadOnly = True
        Me.semColumn4.Visible = True
        Me.semColumn4.VisibleIndex = 3
        '
        'semColumn5
        '
        Me.semColumn5.Caption = "Usuario"
        Me.semColumn5.FieldName = "usuario"
        Me.semColumn5.Name = "semColumn5"
        Me.semColumn5.OptionsColumn.AllowEdit = False
        Me.semColumn5.OptionsColumn.ReadOnly = True
        Me.semColumn5.Visible = True
        Me.semColumn5.VisibleIndex = 4
        '
        'xFEC220012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC220012"
        Me.Text = "Plantillas De Correo Electronico"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.semBCProcesses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.semMessagesIcons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.semGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.semView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.semRepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bbtNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtExportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents semBCProcesses As DevExpress.Utils.ImageCollection
    Friend WithEvents semRibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents semRibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents semLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents semMessagesIcons As DevExpress.Utils.ImageCollection
    Friend WithEvents semGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents semView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents semColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents semColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents semColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents semColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents semColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents semRepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents semRibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbtImportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents semBBItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents semRibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
