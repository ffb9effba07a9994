<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC700011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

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
        Me.components = New System.ComponentModel.Container
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC700011))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.FindBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.xConfigurationLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.chkBorraCFD = New DevExpress.XtraEditors.CheckEdit
        Me.bteTipoComprobante = New DevExpress.XtraEditors.ButtonEdit
        Me.labelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.labelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnArchivoXml = New DevExpress.XtraEditors.ButtonEdit
        Me.txtRFC_Cliente = New DevExpress.XtraEditors.TextEdit
        Me.txtCliente = New DevExpress.XtraEditors.TextEdit
        Me.cboAddenda = New DevExpress.XtraEditors.LookUpEdit
        Me.cboTipoComprobante = New DevExpress.XtraEditors.LookUpEdit
        Me.bteNombreCli = New DevExpress.XtraEditors.LookUpEdit
        Me.chkAutoCompletar = New DevExpress.XtraEditors.CheckEdit
        Me.btnReceptor = New DevExpress.XtraEditors.SimpleButton
        Me.xConfigurationLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.xRFC_ClienteLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.xDescripcionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.xPathLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.xNombre_LocalLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xConfigurationLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xConfigurationLayoutControl.SuspendLayout()
        CType(Me.chkBorraCFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bteTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnArchivoXml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFC_Cliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAddenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bteNombreCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoCompletar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xConfigurationLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xRFC_ClienteLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xDescripcionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xPathLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xNombre_LocalLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FindBarButtonItem})
        Me.RibbonControl.LargeImages = Me.RibbonImageCollection
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(776, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.xConfigurationLayoutControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(776, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "check12.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "clear_12.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "excla12.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "red12.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Acciones globales"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.FindBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'FindBarButtonItem
        '
        Me.FindBarButtonItem.Caption = "Guardar libro"
        Me.FindBarButtonItem.Id = 7
        Me.FindBarButtonItem.LargeImageIndex = 30
        Me.FindBarButtonItem.Name = "FindBarButtonItem"
        ToolTipTitleItem31.Text = "Haga clic para guardar el libro seleccionado"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "- Se guardaran los datos de la cabecera y el detalle del libro"
        ToolTipTitleItem32.LeftIndent = 6
        ToolTipTitleItem32.Text = "- Si se trata de un nuevo libro, se generara un numero de control."
        SuperToolTip17.Items.Add(ToolTipTitleItem31)
        SuperToolTip17.Items.Add(ToolTipItem36)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip17.Items.Add(ToolTipTitleItem32)
        Me.FindBarButtonItem.SuperTip = SuperToolTip17
        '
        'RibbonImageCollection
        '
        Me.RibbonImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonImageCollection.ImageStream = CType(resources.GetObject("RibbonImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonImageCollection.Images.SetKeyName(0, "_235.png")
        Me.RibbonImageCollection.Images.SetKeyName(1, "_230.png")
        Me.RibbonImageCollection.Images.SetKeyName(2, "_231.png")
        Me.RibbonImageCollection.Images.SetKeyName(3, "_232.png")
        Me.RibbonImageCollection.Images.SetKeyName(4, "_236.png")
        Me.RibbonImageCollection.Images.SetKeyName(5, "_233.png")
        Me.RibbonImageCollection.Images.SetKeyName(6, "_237.png")
        Me.RibbonImageCollection.Images.SetKeyName(7, "_238.png")
        Me.RibbonImageCollection.Images.SetKeyName(8, "Clear12.png")
        Me.RibbonImageCollection.Images.SetKeyName(9, "_239.png")
        Me.RibbonImageCollection.Images.SetKeyName(10, "_240.png")
        Me.RibbonImageCollection.Images.SetKeyName(11, "_241.png")
        Me.RibbonImageCollection.Images.SetKeyName(12, "_225.png")
        Me.RibbonImageCollection.Images.SetKeyName(13, "_226.png")
        Me.RibbonImageCollection.Images.SetKeyName(14, "_227.png")
        Me.RibbonImageCollection.Images.SetKeyName(15, "_228.png")
        Me.RibbonImageCollection.Images.SetKeyName(16, "_229.png")
        Me.RibbonImageCollection.Images.SetKeyName(17, "_234.png")
        Me.RibbonImageCollection.Images.SetKeyName(18, "_218.png")
        Me.RibbonImageCollection.Images.SetKeyName(19, "_219.png")
        Me.RibbonImageCollection.Images.SetKeyName(20, "_221.png")
        Me.RibbonImageCollection.Images.SetKeyName(21, "_222.png")
        Me.RibbonImageCollection.Images.SetKeyName(22, "_223.png")
        Me.RibbonImageCollection.Images.SetKeyName(23, "delete")
        Me.RibbonImageCollection.Images.SetKeyName(24, "down")
        Me.RibbonImageCollection.Images.SetKeyName(25, "Excla12.png")
        Me.RibbonImageCollection.Images.SetKeyName(26, "up")
        Me.RibbonImageCollection.Images.SetKeyName(27, "user")
        Me.RibbonImageCollection.Images.SetKeyName(28, "find-user-icon.png")
        Me.RibbonImageCollection.Images.SetKeyName(29, "images.png")
        Me.RibbonImageCollection.Images.SetKeyName(30, "savelayout.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(12, 12)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Check12.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Clear12.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Excla12.png")
        '
        'xConfigurationLayoutControl
        '
        Me.xConfigurationLayoutControl.Controls.Add(Me.chkBorraCFD)
        Me.xConfigurationLayoutControl.Controls.Add(Me.bteTipoComprobante)
        Me.xConfigurationLayoutControl.Controls.Add(Me.labelControl3)
        Me.xConfigurationLayoutControl.Controls.Add(Me.labelControl2)
        Me.xConfigurationLayoutControl.Controls.Add(Me.labelControl1)
        Me.xConfigurationLayoutControl.Controls.Add(Me.btnArchivoXml)
        Me.xConfigurationLayoutControl.Controls.Add(Me.txtRFC_Cliente)
        Me.xConfigurationLayoutControl.Controls.Add(Me.txtCliente)
        Me.xConfigurationLayoutControl.Controls.Add(Me.cboAddenda)
        Me.xConfigurationLayoutControl.Controls.Add(Me.cboTipoComprobante)
        Me.xConfigurationLayoutControl.Controls.Add(Me.bteNombreCli)
        Me.xConfigurationLayoutControl.Controls.Add(Me.chkAutoCompletar)
        Me.xConfigurationLayoutControl.Controls.Add(Me.btnReceptor)
        Me.xConfigurationLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xConfigurationLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.xConfigurationLayoutControl.Name = "xConfigurationLayoutControl"
        Me.xConfigurationLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(782, 312, 449, 469))
        Me.xConfigurationLayoutControl.OptionsView.UseDefaultDragAndDropRendering = False
        Me.xConfigurationLayoutControl.Root = Me.xConfigurationLayoutControlGroup
        Me.xConfigurationLayoutControl.Size = New System.Drawing.Size(776, 417)
        Me.xConfigurationLayoutControl.TabIndex = 0
        Me.xConfigurationLayoutControl.Text = "xConfigurationLayoutControl"
        '
        'chkBorraCFD
        '
        Me.chkBorraCFD.Location = New System.Drawing.Point(623, 12)
        Me.chkBorraCFD.MenuManager = Me.RibbonControl
        Me.chkBorraCFD.Name = "chkBorraCFD"
        Me.chkBorraCFD.Properties.Caption = "Borrar CFD"
        Me.chkBorraCFD.Size = New System.Drawing.Size(141, 19)
        Me.chkBorraCFD.StyleController = Me.xConfigurationLayoutControl
        Me.chkBorraCFD.TabIndex = 16
        '
        'bteTipoComprobante
        '
        Me.bteTipoComprobante.Location = New System.Drawing.Point(106, 62)
        Me.bteTipoComprobante.MenuManager = Me.RibbonControl
        Me.bteTipoComprobante.Name = "bteTipoComprobante"
        Me.bteTipoComprobante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.bteTipoComprobante.Properties.ReadOnly = True
        Me.bteTipoComprobante.Size = New System.Drawing.Size(658, 20)
        Me.bteTipoComprobante.StyleController = Me.xConfigurationLayoutControl
        Me.bteTipoComprobante.TabIndex = 15
        '
        'labelControl3
        '
        Me.labelControl3.Location = New System.Drawing.Point(287, 158)
        Me.labelControl3.Name = "labelControl3"
        Me.labelControl3.Size = New System.Drawing.Size(108, 13)
        Me.labelControl3.StyleController = Me.xConfigurationLayoutControl
        Me.labelControl3.TabIndex = 14
        Me.labelControl3.Text = "           ......................."
        '
        'labelControl2
        '
        Me.labelControl2.Location = New System.Drawing.Point(287, 134)
        Me.labelControl2.Name = "labelControl2"
        Me.labelControl2.Size = New System.Drawing.Size(108, 13)
        Me.labelControl2.StyleController = Me.xConfigurationLayoutControl
        Me.labelControl2.TabIndex = 13
        Me.labelControl2.Text = "           ......................."
        '
        'labelControl1
        '
        Me.labelControl1.Location = New System.Drawing.Point(287, 110)
        Me.labelControl1.Name = "labelControl1"
        Me.labelControl1.Size = New System.Drawing.Size(108, 13)
        Me.labelControl1.StyleController = Me.xConfigurationLayoutControl
        Me.labelControl1.TabIndex = 12
        Me.labelControl1.Text = "           ......................."
        '
        'btnArchivoXml
        '
        Me.btnArchivoXml.EnterMoveNextControl = True
        Me.btnArchivoXml.Location = New System.Drawing.Point(106, 86)
        Me.btnArchivoXml.MenuManager = Me.RibbonControl
        Me.btnArchivoXml.Name = "btnArchivoXml"
        Me.btnArchivoXml.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, String.Empty, -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F8), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.btnArchivoXml.Size = New System.Drawing.Size(658, 20)
        Me.btnArchivoXml.StyleController = Me.xConfigurationLayoutControl
        Me.btnArchivoXml.TabIndex = 6
        '
        'txtRFC_Cliente
        '
        Me.txtRFC_Cliente.EnterMoveNextControl = True
        Me.txtRFC_Cliente.Location = New System.Drawing.Point(106, 38)
        Me.txtRFC_Cliente.MenuManager = Me.RibbonControl
        Me.txtRFC_Cliente.Name = "txtRFC_Cliente"
        Me.txtRFC_Cliente.Properties.AllowFocused = False
        Me.txtRFC_Cliente.Size = New System.Drawing.Size(363, 20)
        Me.txtRFC_Cliente.StyleController = Me.xConfigurationLayoutControl
        Me.txtRFC_Cliente.TabIndex = 5
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(106, 12)
        Me.txtCliente.MenuManager = Me.RibbonControl
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(137, 20)
        Me.txtCliente.StyleController = Me.xConfigurationLayoutControl
        Me.txtCliente.TabIndex = 4
        '
        'cboAddenda
        '
        Me.cboAddenda.EditValue = CType(0, Short)
        Me.cboAddenda.EnterMoveNextControl = True
        Me.cboAddenda.Location = New System.Drawing.Point(106, 110)
        Me.cboAddenda.MenuManager = Me.RibbonControl
        Me.cboAddenda.Name = "cboAddenda"
        Me.cboAddenda.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboAddenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAddenda.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id", "Id", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nombre", "Nombre"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Descripcion", "Descripcion")})
        Me.cboAddenda.Properties.NullText = "SIN ESPECIFICAR"
        Me.cboAddenda.Properties.NullValuePrompt = "SIN ESPECIFICAR"
        Me.cboAddenda.Properties.NullValuePromptShowForEmptyValue = True
        Me.cboAddenda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboAddenda.Size = New System.Drawing.Size(177, 20)
        Me.cboAddenda.StyleController = Me.xConfigurationLayoutControl
        Me.cboAddenda.TabIndex = 7
        '
        'cboTipoComprobante
        '
        Me.cboTipoComprobante.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.cboTipoComprobante.EnterMoveNextControl = True
        Me.cboTipoComprobante.Location = New System.Drawing.Point(106, 158)
        Me.cboTipoComprobante.MenuManager = Me.RibbonControl
        Me.cboTipoComprobante.Name = "cboTipoComprobante"
        Me.cboTipoComprobante.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipoComprobante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoComprobante.Properties.NullText = "SIN ESPECIFICAR"
        Me.cboTipoComprobante.Properties.NullValuePrompt = "SIN ESPECIFICAR"
        Me.cboTipoComprobante.Properties.NullValuePromptShowForEmptyValue = True
        Me.cboTipoComprobante.Size = New System.Drawing.Size(177, 20)
        Me.cboTipoComprobante.StyleController = Me.xConfigurationLayoutControl
        Me.cboTipoComprobante.TabIndex = 9
        '
        'bteNombreCli
        '
        Me.bteNombreCli.EditValue = "SIN ESPECIFICAR"
        Me.bteNombreCli.EnterMoveNextControl = True
        Me.bteNombreCli.Location = New System.Drawing.Point(106, 134)
        Me.bteNombreCli.MenuManager = Me.RibbonControl
        Me.bteNombreCli.Name = "bteNombreCli"
        Me.bteNombreCli.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bteNombreCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bteNombreCli.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id", "Id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Descripcion", "Descripcion")})
        Me.bteNombreCli.Properties.NullText = "SIN ESPECIFICAR"
        Me.bteNombreCli.Properties.NullValuePrompt = "SIN ESPECIFICAR"
        Me.bteNombreCli.Properties.NullValuePromptShowForEmptyValue = True
        Me.bteNombreCli.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.bteNombreCli.Size = New System.Drawing.Size(177, 20)
        Me.bteNombreCli.StyleController = Me.xConfigurationLayoutControl
        Me.bteNombreCli.TabIndex = 8
        '
        'chkAutoCompletar
        '
        Me.chkAutoCompletar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.chkAutoCompletar.EnterMoveNextControl = True
        Me.chkAutoCompletar.Location = New System.Drawing.Point(12, 182)
        Me.chkAutoCompletar.MenuManager = Me.RibbonControl
        Me.chkAutoCompletar.Name = "chkAutoCompletar"
        Me.chkAutoCompletar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAutoCompletar.Properties.Caption = "Autocompletar"
        Me.chkAutoCompletar.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.chkAutoCompletar.Properties.NullText = "SIN ESPECIFICAR"
        Me.chkAutoCompletar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkAutoCompletar.Size = New System.Drawing.Size(271, 19)
        Me.chkAutoCompletar.StyleController = Me.xConfigurationLayoutControl
        ToolTipTitleItem41.Text = "Autocompletar"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Marque para autocompletar los datos del documento."
        ToolTipTitleItem35.LeftIndent = 6
        ToolTipTitleItem35.Text = "- Los datos se tomaran del libro elegido."
        SuperToolTip18.Items.Add(ToolTipTitleItem41)
        SuperToolTip18.Items.Add(ToolTipItem43)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip18.Items.Add(ToolTipTitleItem35)
        Me.chkAutoCompletar.SuperTip = SuperToolTip18
        Me.chkAutoCompletar.TabIndex = 10
        '
        'btnReceptor
        '
        Me.btnReceptor.Location = New System.Drawing.Point(247, 12)
        Me.btnReceptor.Name = "btnReceptor"
        Me.btnReceptor.Size = New System.Drawing.Size(109, 22)
        Me.btnReceptor.StyleController = Me.xConfigurationLayoutControl
        ToolTipTitleItem42.Text = "Buscar Cliente"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Haga clic para buscar a un cliente."
        ToolTipTitleItem43.LeftIndent = 6
        ToolTipTitleItem43.Text = "- Si se trata de un nuevo libro, se generara un numero de control."
        SuperToolTip19.Items.Add(ToolTipTitleItem42)
        SuperToolTip19.Items.Add(ToolTipItem44)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip19.Items.Add(ToolTipTitleItem43)
        Me.btnReceptor.SuperTip = SuperToolTip19
        Me.btnReceptor.TabIndex = 11
        Me.btnReceptor.Text = "Buscar Cliente"
        '
        'xConfigurationLayoutControlGroup
        '
        Me.xConfigurationLayoutControlGroup.CustomizationFormText = "xConfigurationLayoutControlGroup"
        Me.xConfigurationLayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.xConfigurationLayoutControlGroup.GroupBordersVisible = False
        Me.xConfigurationLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.xRFC_ClienteLayoutControlItem, Me.xDescripcionLayoutControlItem, Me.xPathLayoutControlItem, Me.xNombre_LocalLayoutControlItem, Me.LayoutControlItem1, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem38, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem10})
        Me.xConfigurationLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.xConfigurationLayoutControlGroup.Name = "xConfigurationLayoutControlGroup"
        Me.xConfigurationLayoutControlGroup.OptionsItemText.TextToControlDistance = 2
        Me.xConfigurationLayoutControlGroup.Size = New System.Drawing.Size(776, 417)
        Me.xConfigurationLayoutControlGroup.Text = "xConfigurationLayoutControlGroup"
        Me.xConfigurationLayoutControlGroup.TextVisible = False
        '
        'xRFC_ClienteLayoutControlItem
        '
        Me.xRFC_ClienteLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xRFC_ClienteLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.xRFC_ClienteLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.xRFC_ClienteLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.xRFC_ClienteLayoutControlItem.Control = Me.txtCliente
        Me.xRFC_ClienteLayoutControlItem.CustomizationFormText = "RFC Cliente:"
        Me.xRFC_ClienteLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.xRFC_ClienteLayoutControlItem.Name = "xRFC_ClienteLayoutControlItem"
        Me.xRFC_ClienteLayoutControlItem.Size = New System.Drawing.Size(235, 26)
        Me.xRFC_ClienteLayoutControlItem.Text = "RFC Cliente:"
        Me.xRFC_ClienteLayoutControlItem.TextSize = New System.Drawing.Size(92, 13)
        '
        'xDescripcionLayoutControlItem
        '
        Me.xDescripcionLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDescripcionLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.xDescripcionLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.xDescripcionLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.xDescripcionLayoutControlItem.Control = Me.txtRFC_Cliente
        Me.xDescripcionLayoutControlItem.CustomizationFormText = "Cliente:"
        Me.xDescripcionLayoutControlItem.Location = New System.Drawing.Point(0, 26)
        Me.xDescripcionLayoutControlItem.Name = "xDescripcionLayoutControlItem"
        Me.xDescripcionLayoutControlItem.Size = New System.Drawing.Size(461, 24)
        Me.xDescripcionLayoutControlItem.Text = "Cliente:"
        Me.xDescripcionLayoutControlItem.TextSize = New System.Drawing.Size(92, 13)
        '
        'xPathLayoutControlItem
        '
        Me.xPathLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xPathLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.xPathLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.xPathLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.xPathLayoutControlItem.Control = Me.btnArchivoXml
        Me.xPathLayoutControlItem.CustomizationFormText = "Path:"
        Me.xPathLayoutControlItem.Location = New System.Drawing.Point(0, 74)
        Me.xPathLayoutControlItem.Name = "xPathLayoutControlItem"
        Me.xPathLayoutControlItem.Size = New System.Drawing.Size(756, 24)
        Me.xPathLayoutControlItem.Text = "Archivo XML:"
        Me.xPathLayoutControlItem.TextSize = New System.Drawing.Size(92, 13)
        '
        'xNombre_LocalLayoutControlItem
        '
        Me.xNombre_LocalLayoutControlItem.Control = Me.bteNombreCli
        Me.xNombre_LocalLayoutControlItem.CustomizationFormText = "Nombre de addenda:"
        Me.xNombre_LocalLayoutControlItem.Location = New System.Drawing.Point(0, 122)
        Me.xNombre_LocalLayoutControlItem.Name = "xNombre_LocalLayoutControlItem"
        Me.xNombre_LocalLayoutControlItem.Size = New System.Drawing.Size(275, 24)
        Me.xNombre_LocalLayoutControlItem.Text = "Nombre de addenda:"
        Me.xNombre_LocalLayoutControlItem.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cboTipoComprobante
        Me.LayoutControlItem1.CustomizationFormText = "Num. documento:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItem1.Text = "Num. documento:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkAutoCompletar
        Me.LayoutControlItem9.CustomizationFormText = "Autoc. Proveedor"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(275, 23)
        Me.LayoutControlItem9.Text = "Autoc. Proveedor"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(348, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(263, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(461, 26)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(295, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.AllowDrawBackground = False
        Me.LayoutControlItem38.AllowHide = False
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.GroupBordersVisible = False
        Me.LayoutControlItem38.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem14})
        Me.LayoutControlItem38.Location = New System.Drawing.Point(397, 98)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlItem38.Size = New System.Drawing.Size(359, 299)
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(359, 299)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cboAddenda
        Me.LayoutControlItem5.CustomizationFormText = "Tipo Addenda:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItem5.Text = "Tipo Addenda:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.labelControl1
        Me.LayoutControlItem7.CustomizationFormText = "           ......................."
        Me.LayoutControlItem7.Location = New System.Drawing.Point(275, 98)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.Text = "           ......................."
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.labelControl2
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(275, 122)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 193)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(397, 204)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AllowHotTrack = False
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(275, 170)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(122, 23)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(387, 146)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.labelControl3
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(275, 146)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(112, 24)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnReceptor
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(235, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(113, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.bteTipoComprobante
        Me.LayoutControlItem8.CustomizationFormText = "Tipo comprobante:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(756, 24)
        Me.LayoutControlItem8.Text = "Tipo comprobante:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkBorraCFD
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(611, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'xFEC700011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 579)
        Me.Name = "xFEC700011"
        Me.Text = "Libro: CONFIGURACION LIBRO DE GUIAS DE TRANSPORTE"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xConfigurationLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xConfigurationLayoutControl.ResumeLayout(False)
        CType(Me.chkBorraCFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bteTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnArchivoXml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC_Cliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAddenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoComprobante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bteNombreCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoCompletar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xConfigurationLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xRFC_ClienteLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xDescripcionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xPathLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xNombre_LocalLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FindBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents xConfigurationLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtRFC_Cliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xConfigurationLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents xRFC_ClienteLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xDescripcionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnArchivoXml As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents xPathLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xNombre_LocalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnReceptor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bteNombreCli As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboAddenda As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboTipoComprobante As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutoCompletar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents bteTipoComprobante As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkBorraCFD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem

End Class
