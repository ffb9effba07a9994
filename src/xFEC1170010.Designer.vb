<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1170010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1170010))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BISaveConfig = New DevExpress.XtraBars.BarButtonItem()
        Me.BIRemoveROws = New DevExpress.XtraBars.BarButtonItem()
        Me.BIAddROws = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TE_FirstRow = New DevExpress.XtraEditors.TextEdit()
        Me.TE_InputDirectory = New DevExpress.XtraEditors.ButtonEdit()
        Me.CE_CodeField = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.CE_PdfSearchTextInImages = New DevExpress.XtraEditors.CheckEdit()
        Me.CE_EnableValInterna = New DevExpress.XtraEditors.CheckEdit()
        Me.CE_AdjustMessajes = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TE_FirstRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_InputDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CE_CodeField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.CE_PdfSearchTextInImages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CE_EnableValInterna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CE_AdjustMessajes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BISaveConfig, Me.BIRemoveROws, Me.BIAddROws})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(390, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.XtraTabControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(390, 407)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "")
        '
        'grdData
        '
        Me.grdData.Location = New System.Drawing.Point(12, 84)
        Me.grdData.MainView = Me.grvData
        Me.grdData.MenuManager = Me.RibbonControl
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.grdData.Size = New System.Drawing.Size(748, 297)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvData})
        '
        'grvData
        '
        Me.grvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.grvData.GridControl = Me.grdData
        Me.grvData.Name = "grvData"
        Me.grvData.OptionsCustomization.AllowGroup = False
        Me.grvData.OptionsFind.AlwaysVisible = True
        Me.grvData.OptionsSelection.CheckBoxSelectorColumnWidth = 50
        Me.grvData.OptionsView.ShowGroupPanel = False
        Me.grvData.OptionsView.ShowViewCaption = True
        Me.grvData.ViewCaption = "Campos enlazados"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "RecID"
        Me.GridColumn1.FieldName = "RecID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.Caption = "Campo"
        Me.GridColumn2.FieldName = "FieldName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Campo enlazado"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemComboBox1
        Me.GridColumn3.FieldName = "BindingFieldName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Herramientas"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BISaveConfig)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BIRemoveROws)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BIAddROws)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Configuración"
        '
        'BISaveConfig
        '
        Me.BISaveConfig.Caption = "Limpiar"
        Me.BISaveConfig.Id = 9
        Me.BISaveConfig.ImageOptions.LargeImageIndex = 0
        Me.BISaveConfig.Name = "BISaveConfig"
        ToolTipTitleItem1.Text = "Limpiar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Elimina la estructura del libro seleccionado"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Atajo  Control+D"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BISaveConfig.SuperTip = SuperToolTip1
        '
        'BIRemoveROws
        '
        Me.BIRemoveROws.Caption = "Remover"
        Me.BIRemoveROws.Id = 10
        Me.BIRemoveROws.ImageOptions.LargeImageIndex = 1
        Me.BIRemoveROws.Name = "BIRemoveROws"
        Me.BIRemoveROws.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BIAddROws
        '
        Me.BIAddROws.Caption = "Agregar"
        Me.BIAddROws.Id = 11
        Me.BIAddROws.ImageOptions.LargeImageIndex = 2
        Me.BIAddROws.Name = "BIAddROws"
        Me.BIAddROws.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "save_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "Del_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "add_32x32.png")
        '
        'LayoutControl1
        '
        Me.LayoutControl1.BackColor = System.Drawing.SystemColors.Control
        Me.LayoutControl1.Controls.Add(Me.TE_FirstRow)
        Me.LayoutControl1.Controls.Add(Me.grdData)
        Me.LayoutControl1.Controls.Add(Me.TE_InputDirectory)
        Me.LayoutControl1.Controls.Add(Me.CE_CodeField)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(772, 393)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TE_FirstRow
        '
        Me.TE_FirstRow.EditValue = String.Empty
        Me.TE_FirstRow.Location = New System.Drawing.Point(121, 36)
        Me.TE_FirstRow.MenuManager = Me.RibbonControl
        Me.TE_FirstRow.Name = "TE_FirstRow"
        Me.TE_FirstRow.Properties.Mask.EditMask = "[A-Za-z]:[\\\/]*"
        Me.TE_FirstRow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_FirstRow.Size = New System.Drawing.Size(639, 20)
        Me.TE_FirstRow.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Ubicación de Archivos"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Ingrese la ruta en la que el software tomará los archivos a procesar"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Atajo  Control+D"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.TE_FirstRow.SuperTip = SuperToolTip2
        Me.TE_FirstRow.TabIndex = 5
        '
        'TE_InputDirectory
        '
        Me.TE_InputDirectory.Location = New System.Drawing.Point(121, 12)
        Me.TE_InputDirectory.MenuManager = Me.RibbonControl
        Me.TE_InputDirectory.Name = "TE_InputDirectory"
        Me.TE_InputDirectory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TE_InputDirectory.Size = New System.Drawing.Size(639, 20)
        Me.TE_InputDirectory.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Atajo  Control+D"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.TE_InputDirectory.SuperTip = SuperToolTip3
        Me.TE_InputDirectory.TabIndex = 1
        '
        'CE_CodeField
        '
        Me.CE_CodeField.Location = New System.Drawing.Point(121, 60)
        Me.CE_CodeField.MenuManager = Me.RibbonControl
        Me.CE_CodeField.Name = "CE_CodeField"
        Me.CE_CodeField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CE_CodeField.Size = New System.Drawing.Size(639, 20)
        Me.CE_CodeField.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = "Código para identificar proveedor"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Campo que se usará para identificar los diferentes proveedores que envien factura" & _
    "s"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Atajo  Control+D"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.CE_CodeField.SuperTip = SuperToolTip4
        Me.CE_CodeField.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(772, 393)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TE_InputDirectory
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(752, 24)
        Me.LayoutControlItem1.Text = "Ruta de Archivos"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdData
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(752, 301)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CE_CodeField
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(752, 24)
        Me.LayoutControlItem5.Text = "Código de proveedore"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TE_FirstRow
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(752, 24)
        Me.LayoutControlItem2.Text = "Ruta de archivos"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(390, 407)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LayoutControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(384, 379)
        Me.XtraTabPage1.Text = "Configuración"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.BackColor = System.Drawing.SystemColors.Control
        Me.LayoutControl2.Controls.Add(Me.CE_PdfSearchTextInImages)
        Me.LayoutControl2.Controls.Add(Me.CE_EnableValInterna)
        Me.LayoutControl2.Controls.Add(Me.CE_AdjustMessajes)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(384, 379)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'CE_PdfSearchTextInImages
        '
        Me.CE_PdfSearchTextInImages.Location = New System.Drawing.Point(12, 58)
        Me.CE_PdfSearchTextInImages.MenuManager = Me.RibbonControl
        Me.CE_PdfSearchTextInImages.Name = "CE_PdfSearchTextInImages"
        Me.CE_PdfSearchTextInImages.Properties.Caption = "Buscar texto en imagenes en archivos PDF"
        Me.CE_PdfSearchTextInImages.Size = New System.Drawing.Size(360, 19)
        Me.CE_PdfSearchTextInImages.StyleController = Me.LayoutControl2
        ToolTipTitleItem9.Text = "Buscar texto en imagenes en archivos PDF"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Al cargar facturas de http://redib.expresys.com.co: Buscar texto tambien en image" & _
    "nes de facturas en PDF"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Atajo  Control+D"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.CE_PdfSearchTextInImages.SuperTip = SuperToolTip5
        Me.CE_PdfSearchTextInImages.TabIndex = 6
        '
        'CE_EnableValInterna
        '
        Me.CE_EnableValInterna.Location = New System.Drawing.Point(12, 12)
        Me.CE_EnableValInterna.MenuManager = Me.RibbonControl
        Me.CE_EnableValInterna.Name = "CE_EnableValInterna"
        Me.CE_EnableValInterna.Properties.Caption = "Habilitar validaciones internas"
        Me.CE_EnableValInterna.Size = New System.Drawing.Size(360, 19)
        Me.CE_EnableValInterna.StyleController = Me.LayoutControl2
        ToolTipTitleItem11.Text = "Habilitar validaciones internas"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Habilita las validaciones desarrolladas por Nasadev comparando los archivos con l" & _
    "a información ingresada en facturak"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Atajo  Control+D"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.CE_EnableValInterna.SuperTip = SuperToolTip6
        Me.CE_EnableValInterna.TabIndex = 5
        '
        'CE_AdjustMessajes
        '
        Me.CE_AdjustMessajes.Location = New System.Drawing.Point(12, 35)
        Me.CE_AdjustMessajes.MenuManager = Me.RibbonControl
        Me.CE_AdjustMessajes.Name = "CE_AdjustMessajes"
        Me.CE_AdjustMessajes.Properties.Caption = "Ajustar descripción de mensajes de validación"
        Me.CE_AdjustMessajes.Size = New System.Drawing.Size(360, 19)
        Me.CE_AdjustMessajes.StyleController = Me.LayoutControl2
        ToolTipTitleItem13.Text = "Ajustar descripción de mensajes de validación"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Quita textos adicionales a los mensajes de validación"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Atajo  Control+D"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.CE_AdjustMessajes.SuperTip = SuperToolTip7
        Me.CE_AdjustMessajes.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(384, 379)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CE_AdjustMessajes
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(364, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 69)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(364, 290)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CE_EnableValInterna
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(364, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CE_PdfSearchTextInImages
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(364, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.LayoutControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(772, 393)
        Me.XtraTabPage2.Text = "Configuración de archivo base"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(772, 393)
        Me.XtraTabPage3.Text = "Multi-Compañia"
        '
        'xFEC1170010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 568)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC1170010"
        Me.ShowIcon = False
        Me.Text = "Configuración de cientes Cadena Ejemplo"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TE_FirstRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_InputDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CE_CodeField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.CE_PdfSearchTextInImages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CE_EnableValInterna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CE_AdjustMessajes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BISaveConfig As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BIRemoveROws As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BIAddROws As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TE_InputDirectory As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CE_CodeField As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TE_FirstRow As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CE_EnableValInterna As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CE_AdjustMessajes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CE_PdfSearchTextInImages As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem

End Class
