<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC830010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC830010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton_Save = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton_TableColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup_Template = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButton_Print = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintDataSourceLabel1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton_FormatosImpresion = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.RuleFieldsGridControl = New DevExpress.XtraGrid.GridControl()
        Me.RuleFieldsGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RulefieldId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RuleFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RuleFieldValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusGridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PrinterNameComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CopiesSpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TemplateNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CopiesLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RuleFieldGridControlLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeparatorControlItem1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SeparatorControlItem2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SeparatorControlItem3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TableColumnsListBoxControl = New DevExpress.XtraEditors.ListBoxControl()
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintDataSourceLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrintDataSourceLabel1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RuleFieldsGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RuleFieldsGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterNameComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopiesSpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopiesLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RuleFieldGridControlLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableColumnsListBoxControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButton_Save, Me.BarButton_TableColumn, Me.BarButton_Print})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PrintDataSourceLabel1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "RULE32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Add2_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Save_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "HFQuery32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup_Template})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "SERIE TIPO FOLIOS"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_Save)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton_TableColumn)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Herramientas"
        '
        'BarButton_Save
        '
        Me.BarButton_Save.Caption = "Guardar"
        Me.BarButton_Save.Id = 8
        Me.BarButton_Save.LargeImageIndex = 0
        Me.BarButton_Save.Name = "BarButton_Save"
        '
        'BarButton_TableColumn
        '
        Me.BarButton_TableColumn.Caption = "Refresh Column"
        Me.BarButton_TableColumn.Id = 9
        Me.BarButton_TableColumn.LargeImageIndex = 1
        Me.BarButton_TableColumn.Name = "BarButton_TableColumn"
        '
        'RibbonPageGroup_Template
        '
        Me.RibbonPageGroup_Template.ItemLinks.Add(Me.BarButton_Print)
        Me.RibbonPageGroup_Template.Name = "RibbonPageGroup_Template"
        Me.RibbonPageGroup_Template.Text = "A"
        '
        'BarButton_Print
        '
        Me.BarButton_Print.Caption = "Print"
        Me.BarButton_Print.Id = 11
        Me.BarButton_Print.LargeImageIndex = 2
        Me.BarButton_Print.Name = "BarButton_Print"
        Me.BarButton_Print.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PrintDataSourceLabel1
        '
        Me.PrintDataSourceLabel1.Controls.Add(Me.LayoutControl1)
        Me.PrintDataSourceLabel1.Controls.Add(Me.TableColumnsListBoxControl)
        Me.PrintDataSourceLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintDataSourceLabel1.Location = New System.Drawing.Point(0, 0)
        Me.PrintDataSourceLabel1.Name = "PrintDataSourceLabel1"
        Me.PrintDataSourceLabel1.Size = New System.Drawing.Size(782, 417)
        Me.PrintDataSourceLabel1.TabIndex = 1
        Me.PrintDataSourceLabel1.Text = "Administración de Reglas de Impresión"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SimpleButton_FormatosImpresion)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.RuleFieldsGridControl)
        Me.LayoutControl1.Controls.Add(Me.PrinterNameComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.CopiesSpinEdit1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.TemplateNameLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.NameTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(196, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(393, 201, 250, 350)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(584, 394)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SimpleButton_FormatosImpresion
        '
        Me.SimpleButton_FormatosImpresion.ImageIndex = 13
        Me.SimpleButton_FormatosImpresion.ImageList = Me.ImageCollection1
        Me.SimpleButton_FormatosImpresion.Location = New System.Drawing.Point(530, 128)
        Me.SimpleButton_FormatosImpresion.Name = "SimpleButton_FormatosImpresion"
        Me.SimpleButton_FormatosImpresion.Size = New System.Drawing.Size(42, 38)
        Me.SimpleButton_FormatosImpresion.StyleController = Me.LayoutControl1
        Me.SimpleButton_FormatosImpresion.TabIndex = 12
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "")
        Me.ImageCollection1.Images.SetKeyName(1, "")
        Me.ImageCollection1.Images.SetKeyName(2, "")
        Me.ImageCollection1.Images.SetKeyName(3, "")
        Me.ImageCollection1.Images.SetKeyName(4, "")
        Me.ImageCollection1.Images.SetKeyName(5, "")
        Me.ImageCollection1.Images.SetKeyName(6, "")
        Me.ImageCollection1.Images.SetKeyName(7, "")
        Me.ImageCollection1.Images.SetKeyName(8, "")
        Me.ImageCollection1.Images.SetKeyName(9, "")
        Me.ImageCollection1.Images.SetKeyName(10, "")
        Me.ImageCollection1.Images.SetKeyName(11, "")
        Me.ImageCollection1.Images.SetKeyName(12, "")
        Me.ImageCollection1.Images.SetKeyName(13, "")
        Me.ImageCollection1.Images.SetKeyName(14, "")
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageIndex = 14
        Me.SimpleButton3.ImageList = Me.ImageCollection1
        Me.SimpleButton3.Location = New System.Drawing.Point(530, 86)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(42, 38)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 11
        '
        'RuleFieldsGridControl
        '
        Me.RuleFieldsGridControl.Location = New System.Drawing.Point(12, 86)
        Me.RuleFieldsGridControl.MainView = Me.RuleFieldsGridView1
        Me.RuleFieldsGridControl.Name = "RuleFieldsGridControl"
        Me.RuleFieldsGridControl.Size = New System.Drawing.Size(514, 294)
        Me.RuleFieldsGridControl.TabIndex = 9
        Me.RuleFieldsGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RuleFieldsGridView1})
        '
        'RuleFieldsGridView1
        '
        Me.RuleFieldsGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.RulefieldId, Me.RuleFieldName, Me.RuleFieldValue, Me.StatusGridColumn1})
        Me.RuleFieldsGridView1.GridControl = Me.RuleFieldsGridControl
        Me.RuleFieldsGridView1.Name = "RuleFieldsGridView1"
        Me.RuleFieldsGridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RuleFieldsGridView1.OptionsView.ShowGroupPanel = False
        '
        'RulefieldId
        '
        Me.RulefieldId.Caption = "Regla Id"
        Me.RulefieldId.FieldName = "RulefieldId"
        Me.RulefieldId.Name = "RulefieldId"
        '
        'RuleFieldName
        '
        Me.RuleFieldName.Caption = "Campo"
        Me.RuleFieldName.FieldName = "RuleFieldName"
        Me.RuleFieldName.Name = "RuleFieldName"
        Me.RuleFieldName.OptionsColumn.AllowEdit = False
        Me.RuleFieldName.OptionsColumn.ReadOnly = True
        Me.RuleFieldName.Visible = True
        Me.RuleFieldName.VisibleIndex = 0
        '
        'RuleFieldValue
        '
        Me.RuleFieldValue.Caption = "Valor"
        Me.RuleFieldValue.FieldName = "RuleFieldValue"
        Me.RuleFieldValue.Name = "RuleFieldValue"
        Me.RuleFieldValue.Visible = True
        Me.RuleFieldValue.VisibleIndex = 1
        '
        'StatusGridColumn1
        '
        Me.StatusGridColumn1.Caption = "Estatus"
        Me.StatusGridColumn1.FieldName = "Status"
        Me.StatusGridColumn1.Name = "StatusGridColumn1"
        '
        'PrinterNameComboBoxEdit
        '
        Me.PrinterNameComboBoxEdit.Location = New System.Drawing.Point(143, 62)
        Me.PrinterNameComboBoxEdit.Name = "PrinterNameComboBoxEdit"
        Me.PrinterNameComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrinterNameComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.PrinterNameComboBoxEdit.Size = New System.Drawing.Size(383, 20)
        Me.PrinterNameComboBoxEdit.StyleController = Me.LayoutControl1
        Me.PrinterNameComboBoxEdit.TabIndex = 8
        '
        'CopiesSpinEdit1
        '
        Me.CopiesSpinEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CopiesSpinEdit1.Location = New System.Drawing.Point(474, 36)
        Me.CopiesSpinEdit1.Name = "CopiesSpinEdit1"
        Me.CopiesSpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CopiesSpinEdit1.Properties.Mask.EditMask = "n0"
        Me.CopiesSpinEdit1.Properties.MaxLength = 2
        Me.CopiesSpinEdit1.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.CopiesSpinEdit1.Properties.NullText = "Ingrese un número..."
        Me.CopiesSpinEdit1.Size = New System.Drawing.Size(50, 20)
        Me.CopiesSpinEdit1.StyleController = Me.LayoutControl1
        Me.CopiesSpinEdit1.TabIndex = 7
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(375, 36)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(51, 22)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        Me.SimpleButton2.TabIndex = 6
        Me.SimpleButton2.Text = "Copias:"
        '
        'TemplateNameLookUpEdit
        '
        Me.TemplateNameLookUpEdit.Location = New System.Drawing.Point(143, 36)
        Me.TemplateNameLookUpEdit.Name = "TemplateNameLookUpEdit"
        Me.TemplateNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TemplateNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HEAD", "Layout")})
        Me.TemplateNameLookUpEdit.Properties.NullText = "Seleccione un formato de impresión..."
        Me.TemplateNameLookUpEdit.Size = New System.Drawing.Size(228, 20)
        Me.TemplateNameLookUpEdit.StyleController = Me.LayoutControl1
        Me.TemplateNameLookUpEdit.TabIndex = 5
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(143, 12)
        Me.NameTextEdit.Name = "NameTextEdit"
        Me.NameTextEdit.Size = New System.Drawing.Size(283, 20)
        Me.NameTextEdit.StyleController = Me.LayoutControl1
        Me.NameTextEdit.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.CopiesLayoutItem, Me.LayoutControlItem6, Me.RuleFieldGridControlLayoutItem, Me.SeparatorControlItem1, Me.SeparatorControlItem2, Me.SeparatorControlItem3, Me.LayoutControlItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 394)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.NameTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "Nombre:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "NAME_LAY"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(418, 24)
        Me.LayoutControlItem2.Text = "Nombre:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.TemplateNameLookUpEdit
        Me.LayoutControlItem3.CustomizationFormText = "Layout"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(363, 26)
        Me.LayoutControlItem3.Text = "Layout"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButton2
        Me.LayoutControlItem4.CustomizationFormText = "EmptySpaceItem1"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(363, 24)
        Me.LayoutControlItem4.Name = "EmptySpaceItem1"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(55, 26)
        Me.LayoutControlItem4.Text = "EmptySpaceItem1"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'CopiesLayoutItem
        '
        Me.CopiesLayoutItem.Control = Me.CopiesSpinEdit1
        Me.CopiesLayoutItem.CustomizationFormText = "Copies"
        Me.CopiesLayoutItem.Location = New System.Drawing.Point(418, 24)
        Me.CopiesLayoutItem.Name = "Copies"
        Me.CopiesLayoutItem.Size = New System.Drawing.Size(98, 26)
        Me.CopiesLayoutItem.Text = "Copies"
        Me.CopiesLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CopiesLayoutItem.TextSize = New System.Drawing.Size(39, 13)
        Me.CopiesLayoutItem.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.PrinterNameComboBoxEdit
        Me.LayoutControlItem6.CustomizationFormText = "Nombre impresora:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem6.Name = "LayoutControlItem4"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(518, 24)
        Me.LayoutControlItem6.Text = "Nombre impresora:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(129, 13)
        '
        'RuleFieldGridControlLayoutItem
        '
        Me.RuleFieldGridControlLayoutItem.Control = Me.RuleFieldsGridControl
        Me.RuleFieldGridControlLayoutItem.CustomizationFormText = "LayoutControlItem5"
        Me.RuleFieldGridControlLayoutItem.Location = New System.Drawing.Point(0, 74)
        Me.RuleFieldGridControlLayoutItem.Name = "LayoutControlItem5"
        Me.RuleFieldGridControlLayoutItem.Size = New System.Drawing.Size(518, 298)
        Me.RuleFieldGridControlLayoutItem.Text = "LayoutControlItem5"
        Me.RuleFieldGridControlLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RuleFieldGridControlLayoutItem.TextToControlDistance = 0
        Me.RuleFieldGridControlLayoutItem.TextVisible = False
        '
        'SeparatorControlItem1
        '
        Me.SeparatorControlItem1.AllowHotTrack = False
        Me.SeparatorControlItem1.CustomizationFormText = "SEPARATOR2"
        Me.SeparatorControlItem1.Location = New System.Drawing.Point(0, 372)
        Me.SeparatorControlItem1.Name = "SEPARATOR2"
        Me.SeparatorControlItem1.Size = New System.Drawing.Size(518, 2)
        Me.SeparatorControlItem1.Text = "SEPARATOR2"
        '
        'SeparatorControlItem2
        '
        Me.SeparatorControlItem2.AllowHotTrack = False
        Me.SeparatorControlItem2.CustomizationFormText = "SeparatorControlItem2"
        Me.SeparatorControlItem2.Location = New System.Drawing.Point(516, 24)
        Me.SeparatorControlItem2.Name = "SeparatorControlItem2"
        Me.SeparatorControlItem2.Size = New System.Drawing.Size(2, 26)
        Me.SeparatorControlItem2.Text = "SeparatorControlItem2"
        '
        'SeparatorControlItem3
        '
        Me.SeparatorControlItem3.AllowHotTrack = False
        Me.SeparatorControlItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.SeparatorControlItem3.Location = New System.Drawing.Point(418, 0)
        Me.SeparatorControlItem3.Name = "EmptySpaceItem2"
        Me.SeparatorControlItem3.Size = New System.Drawing.Size(100, 24)
        Me.SeparatorControlItem3.Text = "EmptySpaceItem2"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButton3
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(518, 74)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(46, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(518, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(46, 74)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(518, 158)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(46, 216)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton_FormatosImpresion
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(518, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(46, 42)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'TableColumnsListBoxControl
        '
        Me.TableColumnsListBoxControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableColumnsListBoxControl.Location = New System.Drawing.Point(2, 21)
        Me.TableColumnsListBoxControl.Name = "TableColumnsListBoxControl"
        Me.TableColumnsListBoxControl.Size = New System.Drawing.Size(194, 394)
        Me.TableColumnsListBoxControl.TabIndex = 0
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "Save_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "Refresh_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "Print_32x32.png")
        '
        'xFEC830010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC830010"
        Me.Text = "xFEC830010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintDataSourceLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrintDataSourceLabel1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RuleFieldsGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RuleFieldsGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterNameComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopiesSpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopiesLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RuleFieldGridControlLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableColumnsListBoxControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarButton_Save As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PrintDataSourceLabel1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RuleFieldsGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents RuleFieldsGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RulefieldId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RuleFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RuleFieldValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrinterNameComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CopiesSpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TemplateNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CopiesLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RuleFieldGridControlLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SeparatorControlItem1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SeparatorControlItem2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SeparatorControlItem3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents TableColumnsListBoxControl As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButton_TableColumn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton_Print As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup_Template As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton_FormatosImpresion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusGridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
End Class
