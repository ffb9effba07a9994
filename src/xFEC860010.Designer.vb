<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC860010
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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC860010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FinishBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TabPane1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabNavigationPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.TabularBookXtraUserControlFactura = New LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl()
        Me.TabNavigationPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem55 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem56 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem57 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem74 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem78 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem80 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem82 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabNavigationPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem100 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem41 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem42 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem43 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem44 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem45 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem46 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem47 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem48 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem49 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem50 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem51 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabNavigationPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.TabularBookXtraUserControlDatosEnajenante = New LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl()
        Me.TabNavigationPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.TabularBookXtraUserControlAdquriente = New LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.TabNavigationPage2.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage3.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage4.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.TabNavigationPage5.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FinishBarButtonItem})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 9
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.TabPane1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject(My.Resources.xFEC_PropertyImageStream), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, My.Resources.GeneralSmallImageCollection_KeyName0)
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, My.Resources.GeneralSmallImageCollection_KeyName1)
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, My.Resources.GeneralSmallImageCollection_KeyName2)
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, My.Resources.GeneralSmallImageCollection_KeyName3)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = My.Resources.Page_Home_Name
        Me.RibbonPage1.Text = My.Resources.Page_Home_Text
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.FinishBarButtonItem)
        Me.RibbonPageGroup1.Name = My.Resources.RibbonPageGroup1_Name
        Me.RibbonPageGroup1.Text = My.Resources.RibbonPageGroup1_Text
        '
        'FinishBarButtonItem
        '
        Me.FinishBarButtonItem.Caption = "Aceptar"
        Me.FinishBarButtonItem.Id = 8
        Me.FinishBarButtonItem.LargeImageIndex = 0
        Me.FinishBarButtonItem.Name = "FinishBarButtonItem"
        '
        'TabPane1
        '
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.SelectedTabPage = Me.TabNavigationPage1
        Me.TabPane1.Size = New System.Drawing.Size(780, 417)
        Me.TabPane1.TabIndex = 0
        Me.TabPane1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabNavigationPage1, Me.TabNavigationPage2, Me.TabNavigationPage3, Me.TabNavigationPage4, Me.TabNavigationPage5})
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Controls.Add(Me.GroupControl8)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(774, 389)
        Me.TabNavigationPage1.Text = My.Resources.TabNavigationPage1_Text
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.TabularBookXtraUserControlFactura)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(774, 389)
        Me.GroupControl8.TabIndex = 0
        Me.GroupControl8.Text = My.Resources.GroupControl8_Text
        '
        'TabularBookXtraUserControlFactura
        '
        Me.TabularBookXtraUserControlFactura.Book = Nothing
        Me.TabularBookXtraUserControlFactura.BookDataset = Nothing
        Me.TabularBookXtraUserControlFactura.BookId = 0
        Me.TabularBookXtraUserControlFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabularBookXtraUserControlFactura.HeaderFields = Nothing
        Me.TabularBookXtraUserControlFactura.Location = New System.Drawing.Point(2, 21)
        Me.TabularBookXtraUserControlFactura.Name = "TabularBookXtraUserControlFactura"
        Me.TabularBookXtraUserControlFactura.PredefinedFilter = Nothing
        Me.TabularBookXtraUserControlFactura.Size = New System.Drawing.Size(770, 366)
        Me.TabularBookXtraUserControlFactura.TabIndex = 0
        Me.TabularBookXtraUserControlFactura.TemplateId = 0
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Controls.Add(Me.LayoutControl1)
        Me.TabNavigationPage2.Name = My.Resources.TabNavigationPage2_Name
        Me.TabNavigationPage2.Size = New System.Drawing.Size(774, 389)
        Me.TabNavigationPage2.Text = My.Resources.TabNavigationPage2_Text
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TextEdit4)
        Me.LayoutControl1.Controls.Add(Me.TextEdit3)
        Me.LayoutControl1.Controls.Add(Me.TextEdit6)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Controls.Add(Me.DateEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = My.Resources.LayoutControl1_Name
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(774, 389)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = My.Resources.LayoutControl1_Name
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(185, 158)
        Me.TextEdit4.MenuManager = Me.RibbonControl
        Me.TextEdit4.Name = My.Resources.TextEdit4_Name
        Me.TextEdit4.Properties.Mask.BeepOnError = True
        Me.TextEdit4.Properties.Mask.EditMask = My.Resources.TextEdit4_Properties_Mask_EditMask
        Me.TextEdit4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit4.Size = New System.Drawing.Size(148, 20)
        Me.TextEdit4.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem0_Text
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem1_Text
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.TextEdit4.SuperTip = SuperToolTip1
        Me.TextEdit4.TabIndex = 11
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(185, 124)
        Me.TextEdit3.MenuManager = Me.RibbonControl
        Me.TextEdit3.Name = My.Resources.TextEdit3_Name
        Me.TextEdit3.Properties.Mask.BeepOnError = True
        Me.TextEdit3.Properties.Mask.EditMask = My.Resources.TextEdit3_Properties_Mask_EditMask
        Me.TextEdit3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit3.Size = New System.Drawing.Size(148, 20)
        Me.TextEdit3.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = My.Resources.TextEdit3_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = My.Resources.TextEdit3_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.TextEdit3.SuperTip = SuperToolTip2
        Me.TextEdit3.TabIndex = 10
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(185, 90)
        Me.TextEdit6.MenuManager = Me.RibbonControl
        Me.TextEdit6.Name = My.Resources.TextEdit6_Name
        Me.TextEdit6.Properties.Mask.BeepOnError = True
        Me.TextEdit6.Properties.Mask.EditMask = My.Resources.TextEdit3_Properties_Mask_EditMask
        Me.TextEdit6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit6.Size = New System.Drawing.Size(148, 20)
        Me.TextEdit6.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = My.Resources.TextEdit6_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = My.Resources.TextEdit6_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = My.Resources.TextEdit6_SuperTip_ToolTipTitleItem2_Text
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.TextEdit6.SuperTip = SuperToolTip3
        Me.TextEdit6.TabIndex = 9
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(185, 22)
        Me.TextEdit1.MenuManager = Me.RibbonControl
        Me.TextEdit1.Name = My.Resources.TextEdit1_Name
        Me.TextEdit1.Properties.MaxLength = 999999
        Me.TextEdit1.Size = New System.Drawing.Size(211, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = My.Resources.TextEdit1_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = My.Resources.TextEdit1_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.TextEdit1.SuperTip = SuperToolTip4
        Me.TextEdit1.TabIndex = 5
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(185, 56)
        Me.DateEdit1.MenuManager = Me.RibbonControl
        Me.DateEdit1.Name = My.Resources.DateEdit1_Name
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.Mask.EditMask = String.Empty
        Me.DateEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(148, 20)
        Me.DateEdit1.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = My.Resources.DateEdit1_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = My.Resources.DateEdit1_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.DateEdit1.SuperTip = SuperToolTip5
        Me.DateEdit1.TabIndex = 8
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem24, Me.EmptySpaceItem55, Me.EmptySpaceItem56, Me.EmptySpaceItem57, Me.EmptySpaceItem74, Me.EmptySpaceItem78, Me.EmptySpaceItem80, Me.EmptySpaceItem82, Me.EmptySpaceItem8, Me.EmptySpaceItem17, Me.EmptySpaceItem19, Me.EmptySpaceItem21, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(774, 389)
        Me.LayoutControlGroup2.Text = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.TextEdit1
        Me.LayoutControlItem7.CustomizationFormText = My.Resources.LayoutControlItem7_CustomizationFormText
        Me.LayoutControlItem7.Location = New System.Drawing.Point(25, 10)
        Me.LayoutControlItem7.Name = My.Resources.LayoutControlItem7_Name
        Me.LayoutControlItem7.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItem7.Text = My.Resources.LayoutControlItem7_Text
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(144, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem8.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem8.Control = Me.DateEdit1
        Me.LayoutControlItem8.CustomizationFormText = My.Resources.LayoutControlItem8_CustomizationFormText
        Me.LayoutControlItem8.Location = New System.Drawing.Point(25, 44)
        Me.LayoutControlItem8.Name = My.Resources.LayoutControlItem8_Name
        Me.LayoutControlItem8.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem8.Text = My.Resources.LayoutControlItem8_Text
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(144, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem12.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem12.Control = Me.TextEdit6
        Me.LayoutControlItem12.CustomizationFormText = My.Resources.LayoutControlItem12_CustomizationFormText
        Me.LayoutControlItem12.Location = New System.Drawing.Point(25, 78)
        Me.LayoutControlItem12.Name = My.Resources.LayoutControlItem12_Name
        Me.LayoutControlItem12.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem12.Text = My.Resources.LayoutControlItem12_Text
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(144, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem13.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem13.Control = Me.TextEdit3
        Me.LayoutControlItem13.CustomizationFormText = My.Resources.LayoutControlItem13_CustomizationFormText
        Me.LayoutControlItem13.Location = New System.Drawing.Point(25, 112)
        Me.LayoutControlItem13.Name = My.Resources.LayoutControlItem13_Name
        Me.LayoutControlItem13.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem13.Text = My.Resources.LayoutControlItem13_Text
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(144, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem14.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem14.Control = Me.TextEdit4
        Me.LayoutControlItem14.CustomizationFormText = My.Resources.LayoutControlItem14_CustomizationFormText
        Me.LayoutControlItem14.Location = New System.Drawing.Point(25, 146)
        Me.LayoutControlItem14.Name = My.Resources.LayoutControlItem14_Name
        Me.LayoutControlItem14.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem14.Text = My.Resources.LayoutControlItem14_Text
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(144, 13)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(626, 0)
        Me.EmptySpaceItem24.Name = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(128, 369)
        Me.EmptySpaceItem24.Text = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem55
        '
        Me.EmptySpaceItem55.AllowHotTrack = False
        Me.EmptySpaceItem55.CustomizationFormText = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem55.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem55.Name = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem55.Size = New System.Drawing.Size(25, 369)
        Me.EmptySpaceItem55.Text = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem55.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem56
        '
        Me.EmptySpaceItem56.AllowHotTrack = False
        Me.EmptySpaceItem56.CustomizationFormText = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem56.Location = New System.Drawing.Point(25, 34)
        Me.EmptySpaceItem56.Name = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem56.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem56.Text = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem56.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem57
        '
        Me.EmptySpaceItem57.AllowHotTrack = False
        Me.EmptySpaceItem57.CustomizationFormText = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem57.Location = New System.Drawing.Point(25, 68)
        Me.EmptySpaceItem57.Name = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem57.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem57.Text = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem57.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem74
        '
        Me.EmptySpaceItem74.AllowHotTrack = False
        Me.EmptySpaceItem74.CustomizationFormText = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem74.Location = New System.Drawing.Point(25, 102)
        Me.EmptySpaceItem74.Name = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem74.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem74.Text = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem74.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem78
        '
        Me.EmptySpaceItem78.AllowHotTrack = False
        Me.EmptySpaceItem78.CustomizationFormText = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem78.Location = New System.Drawing.Point(25, 170)
        Me.EmptySpaceItem78.Name = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem78.Size = New System.Drawing.Size(601, 199)
        Me.EmptySpaceItem78.Text = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem78.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem80
        '
        Me.EmptySpaceItem80.AllowHotTrack = False
        Me.EmptySpaceItem80.CustomizationFormText = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem80.Location = New System.Drawing.Point(25, 0)
        Me.EmptySpaceItem80.Name = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem80.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem80.Text = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem80.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem82
        '
        Me.EmptySpaceItem82.AllowHotTrack = False
        Me.EmptySpaceItem82.CustomizationFormText = My.Resources.EmptySpaceItem82_Name
        Me.EmptySpaceItem82.Location = New System.Drawing.Point(325, 146)
        Me.EmptySpaceItem82.Name = My.Resources.EmptySpaceItem82_Name
        Me.EmptySpaceItem82.Size = New System.Drawing.Size(301, 24)
        Me.EmptySpaceItem82.Text = My.Resources.EmptySpaceItem82_Name
        Me.EmptySpaceItem82.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(325, 112)
        Me.EmptySpaceItem8.Name = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(301, 24)
        Me.EmptySpaceItem8.Text = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(325, 78)
        Me.EmptySpaceItem17.Name = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(301, 24)
        Me.EmptySpaceItem17.Text = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(325, 44)
        Me.EmptySpaceItem19.Name = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(301, 24)
        Me.EmptySpaceItem19.Text = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(388, 10)
        Me.EmptySpaceItem21.Name = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(238, 24)
        Me.EmptySpaceItem21.Text = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(25, 136)
        Me.EmptySpaceItem1.Name = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem1.Text = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Controls.Add(Me.LayoutControl2)
        Me.TabNavigationPage3.Name = My.Resources.TabNavigationPage3_Name
        Me.TabNavigationPage3.Size = New System.Drawing.Size(774, 389)
        Me.TabNavigationPage3.Text = My.Resources.TabNavigationPage3_Text
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.TextEdit10)
        Me.LayoutControl2.Controls.Add(Me.TextEdit12)
        Me.LayoutControl2.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl2.Controls.Add(Me.ButtonEdit1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = My.Resources.LayoutControl2_Name
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(774, 389)
        Me.LayoutControl2.TabIndex = 2
        Me.LayoutControl2.Text = My.Resources.LayoutControl2_Name
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(153, 22)
        Me.TextEdit10.MenuManager = Me.RibbonControl
        Me.TextEdit10.Name = My.Resources.TextEdit10_Name
        Me.TextEdit10.Properties.MaxLength = 999999
        Me.TextEdit10.Size = New System.Drawing.Size(243, 20)
        Me.TextEdit10.StyleController = Me.LayoutControl2
        ToolTipTitleItem11.Text = My.Resources.TextEdit10_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = My.Resources.TextEdit10_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.TextEdit10.SuperTip = SuperToolTip6
        Me.TextEdit10.TabIndex = 5
        '
        'TextEdit12
        '
        Me.TextEdit12.Location = New System.Drawing.Point(153, 56)
        Me.TextEdit12.MenuManager = Me.RibbonControl
        Me.TextEdit12.Name = My.Resources.TextEdit12_Name
        Me.TextEdit12.Properties.DisplayFormat.FormatString = My.Resources.TextEdit12_Properties_DisplayFormat_FormatString
        Me.TextEdit12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TextEdit12.Properties.EditFormat.FormatString = My.Resources.TextEdit12_Properties_DisplayFormat_FormatString
        Me.TextEdit12.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TextEdit12.Size = New System.Drawing.Size(242, 20)
        Me.TextEdit12.StyleController = Me.LayoutControl2
        ToolTipTitleItem13.Text = My.Resources.TextEdit12_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = My.Resources.TextEdit12_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.TextEdit12.SuperTip = SuperToolTip7
        Me.TextEdit12.TabIndex = 8
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(153, 124)
        Me.MemoEdit1.MenuManager = Me.RibbonControl
        Me.MemoEdit1.Name = My.Resources.MemoEdit1_Name
        Me.MemoEdit1.Properties.MaxLength = 250
        Me.MemoEdit1.Size = New System.Drawing.Size(372, 126)
        Me.MemoEdit1.StyleController = Me.LayoutControl2
        ToolTipTitleItem15.Text = My.Resources.TextEdit3_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = My.Resources.TextEdit3_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = My.Resources.TextEdit4_SuperTip_ToolTipItem2_Text
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.MemoEdit1.SuperTip = SuperToolTip8
        Me.MemoEdit1.TabIndex = 10
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(153, 90)
        Me.ButtonEdit1.MenuManager = Me.RibbonControl
        Me.ButtonEdit1.Name = My.Resources.ButtonEdit1_Name
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Properties.Mask.BeepOnError = True
        Me.ButtonEdit1.Properties.Mask.EditMask = My.Resources.TextEdit3_Properties_Mask_EditMask
        Me.ButtonEdit1.Size = New System.Drawing.Size(370, 20)
        Me.ButtonEdit1.StyleController = Me.LayoutControl2
        ToolTipTitleItem17.Text = My.Resources.ButtonEdit1_SuperTip_ToolTipTitleItem0_Text
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = My.Resources.ButtonEdit1_SuperTip_ToolTipTitleItem1_Text
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = My.Resources.TextEdit6_SuperTip_ToolTipTitleItem2_Text
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.ButtonEdit1.SuperTip = SuperToolTip9
        Me.ButtonEdit1.TabIndex = 9
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem19, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem100, Me.EmptySpaceItem41, Me.EmptySpaceItem42, Me.EmptySpaceItem43, Me.EmptySpaceItem44, Me.EmptySpaceItem45, Me.EmptySpaceItem46, Me.EmptySpaceItem47, Me.EmptySpaceItem48, Me.EmptySpaceItem49, Me.EmptySpaceItem50, Me.EmptySpaceItem51})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(774, 389)
        Me.LayoutControlGroup3.Text = My.Resources.LayoutControlGroup2_Name
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.TextEdit10
        Me.LayoutControlItem1.CustomizationFormText = My.Resources.LayoutControlItem7_CustomizationFormText
        Me.LayoutControlItem1.Location = New System.Drawing.Point(25, 10)
        Me.LayoutControlItem1.Name = My.Resources.LayoutControlItem7_Name
        Me.LayoutControlItem1.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItem1.Text = My.Resources.LayoutControlItem9_Text
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem19.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem19.Control = Me.TextEdit12
        Me.LayoutControlItem19.CustomizationFormText = My.Resources.LayoutControlItem8_CustomizationFormText
        Me.LayoutControlItem19.Location = New System.Drawing.Point(25, 44)
        Me.LayoutControlItem19.Name = My.Resources.LayoutControlItem8_Name
        Me.LayoutControlItem19.Size = New System.Drawing.Size(362, 24)
        Me.LayoutControlItem19.Text = My.Resources.LayoutControlItem11_Text
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font(My.Resources.LblObligatorio_Font_Name, 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.ButtonEdit1
        Me.LayoutControlItem2.CustomizationFormText = My.Resources.LayoutControlItem12_CustomizationFormText
        Me.LayoutControlItem2.Location = New System.Drawing.Point(25, 78)
        Me.LayoutControlItem2.Name = My.Resources.LayoutControlItem12_Name
        Me.LayoutControlItem2.Size = New System.Drawing.Size(490, 24)
        Me.LayoutControlItem2.Text = My.Resources.LayoutControlItem2_Text
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.MemoEdit1
        Me.LayoutControlItem3.CustomizationFormText = My.Resources.LayoutControlItem13_CustomizationFormText
        Me.LayoutControlItem3.Location = New System.Drawing.Point(25, 112)
        Me.LayoutControlItem3.Name = My.Resources.LayoutControlItem13_Name
        Me.LayoutControlItem3.Size = New System.Drawing.Size(492, 130)
        Me.LayoutControlItem3.Text = My.Resources.LayoutControlItem3_Text
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 13)
        '
        'EmptySpaceItem100
        '
        Me.EmptySpaceItem100.AllowHotTrack = False
        Me.EmptySpaceItem100.CustomizationFormText = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem100.Location = New System.Drawing.Point(626, 0)
        Me.EmptySpaceItem100.Name = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem100.Size = New System.Drawing.Size(128, 369)
        Me.EmptySpaceItem100.Text = My.Resources.EmptySpaceItem24_Name
        Me.EmptySpaceItem100.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem41
        '
        Me.EmptySpaceItem41.AllowHotTrack = False
        Me.EmptySpaceItem41.CustomizationFormText = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem41.Name = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(25, 369)
        Me.EmptySpaceItem41.Text = My.Resources.EmptySpaceItem55_Name
        Me.EmptySpaceItem41.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem42
        '
        Me.EmptySpaceItem42.AllowHotTrack = False
        Me.EmptySpaceItem42.CustomizationFormText = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(25, 34)
        Me.EmptySpaceItem42.Name = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem42.Text = My.Resources.EmptySpaceItem56_Name
        Me.EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.CustomizationFormText = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(25, 68)
        Me.EmptySpaceItem43.Name = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem43.Text = My.Resources.EmptySpaceItem57_Name
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem44
        '
        Me.EmptySpaceItem44.AllowHotTrack = False
        Me.EmptySpaceItem44.CustomizationFormText = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem44.Location = New System.Drawing.Point(25, 102)
        Me.EmptySpaceItem44.Name = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem44.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem44.Text = My.Resources.EmptySpaceItem74_Name
        Me.EmptySpaceItem44.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem45
        '
        Me.EmptySpaceItem45.AllowHotTrack = False
        Me.EmptySpaceItem45.CustomizationFormText = My.Resources.EmptySpaceItem45_Name
        Me.EmptySpaceItem45.Location = New System.Drawing.Point(25, 242)
        Me.EmptySpaceItem45.Name = My.Resources.EmptySpaceItem45_Name
        Me.EmptySpaceItem45.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem45.Text = My.Resources.EmptySpaceItem45_Name
        Me.EmptySpaceItem45.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem46
        '
        Me.EmptySpaceItem46.AllowHotTrack = False
        Me.EmptySpaceItem46.CustomizationFormText = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem46.Location = New System.Drawing.Point(25, 252)
        Me.EmptySpaceItem46.Name = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem46.Size = New System.Drawing.Size(601, 117)
        Me.EmptySpaceItem46.Text = My.Resources.EmptySpaceItem78_Name
        Me.EmptySpaceItem46.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem47
        '
        Me.EmptySpaceItem47.AllowHotTrack = False
        Me.EmptySpaceItem47.CustomizationFormText = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem47.Location = New System.Drawing.Point(25, 0)
        Me.EmptySpaceItem47.Name = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem47.Size = New System.Drawing.Size(601, 10)
        Me.EmptySpaceItem47.Text = My.Resources.EmptySpaceItem80_Name
        Me.EmptySpaceItem47.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem48
        '
        Me.EmptySpaceItem48.AllowHotTrack = False
        Me.EmptySpaceItem48.CustomizationFormText = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem48.Location = New System.Drawing.Point(517, 112)
        Me.EmptySpaceItem48.Name = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem48.Size = New System.Drawing.Size(109, 130)
        Me.EmptySpaceItem48.Text = My.Resources.EmptySpaceItem8_Name
        Me.EmptySpaceItem48.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem49
        '
        Me.EmptySpaceItem49.AllowHotTrack = False
        Me.EmptySpaceItem49.CustomizationFormText = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem49.Location = New System.Drawing.Point(515, 78)
        Me.EmptySpaceItem49.Name = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem49.Size = New System.Drawing.Size(111, 24)
        Me.EmptySpaceItem49.Text = My.Resources.EmptySpaceItem17_Name
        Me.EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem50
        '
        Me.EmptySpaceItem50.AllowHotTrack = False
        Me.EmptySpaceItem50.CustomizationFormText = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem50.Location = New System.Drawing.Point(387, 44)
        Me.EmptySpaceItem50.Name = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem50.Size = New System.Drawing.Size(239, 24)
        Me.EmptySpaceItem50.Text = My.Resources.EmptySpaceItem19_Name
        Me.EmptySpaceItem50.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem51
        '
        Me.EmptySpaceItem51.AllowHotTrack = False
        Me.EmptySpaceItem51.CustomizationFormText = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem51.Location = New System.Drawing.Point(388, 10)
        Me.EmptySpaceItem51.Name = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem51.Size = New System.Drawing.Size(238, 24)
        Me.EmptySpaceItem51.Text = My.Resources.EmptySpaceItem21_Name
        Me.EmptySpaceItem51.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabNavigationPage4
        '
        Me.TabNavigationPage4.Controls.Add(Me.GroupControl2)
        Me.TabNavigationPage4.Name = My.Resources.TabNavigationPage4_Name
        Me.TabNavigationPage4.Size = New System.Drawing.Size(774, 389)
        Me.TabNavigationPage4.Text = My.Resources.TabNavigationPage4_Text
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.TabularBookXtraUserControlDatosEnajenante)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = My.Resources.GroupControl2_Name
        Me.GroupControl2.Size = New System.Drawing.Size(774, 389)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = My.Resources.GroupControl2_Text
        '
        'TabularBookXtraUserControlDatosEnajenante
        '
        Me.TabularBookXtraUserControlDatosEnajenante.Book = Nothing
        Me.TabularBookXtraUserControlDatosEnajenante.BookDataset = Nothing
        Me.TabularBookXtraUserControlDatosEnajenante.BookId = 0
        Me.TabularBookXtraUserControlDatosEnajenante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabularBookXtraUserControlDatosEnajenante.HeaderFields = Nothing
        Me.TabularBookXtraUserControlDatosEnajenante.Location = New System.Drawing.Point(2, 21)
        Me.TabularBookXtraUserControlDatosEnajenante.Name = My.Resources.TabularBookXtraUserControlDatosEnajenante_Name
        Me.TabularBookXtraUserControlDatosEnajenante.PredefinedFilter = Nothing
        Me.TabularBookXtraUserControlDatosEnajenante.Size = New System.Drawing.Size(770, 366)
        Me.TabularBookXtraUserControlDatosEnajenante.TabIndex = 0
        Me.TabularBookXtraUserControlDatosEnajenante.TemplateId = 0
        '
        'TabNavigationPage5
        '
        Me.TabNavigationPage5.Controls.Add(Me.GroupControl5)
        Me.TabNavigationPage5.Name = My.Resources.TabNavigationPage5_Name
        Me.TabNavigationPage5.Size = New System.Drawing.Size(774, 389)
        Me.TabNavigationPage5.Text = My.Resources.TabNavigationPage5_Text
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.TabularBookXtraUserControlAdquriente)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = My.Resources.GroupControl4_Name
        Me.GroupControl5.Size = New System.Drawing.Size(774, 389)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = My.Resources.GroupControl4_Text
        '
        'TabularBookXtraUserControlAdquriente
        '
        Me.TabularBookXtraUserControlAdquriente.Book = Nothing
        Me.TabularBookXtraUserControlAdquriente.BookDataset = Nothing
        Me.TabularBookXtraUserControlAdquriente.BookId = 0
        Me.TabularBookXtraUserControlAdquriente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabularBookXtraUserControlAdquriente.HeaderFields = Nothing
        Me.TabularBookXtraUserControlAdquriente.Location = New System.Drawing.Point(2, 21)
        Me.TabularBookXtraUserControlAdquriente.Name = My.Resources.TabularBookXtraUserControlAdquriente_Name
        Me.TabularBookXtraUserControlAdquriente.PredefinedFilter = Nothing
        Me.TabularBookXtraUserControlAdquriente.Size = New System.Drawing.Size(770, 366)
        Me.TabularBookXtraUserControlAdquriente.TabIndex = 0
        Me.TabularBookXtraUserControlAdquriente.TemplateId = 0
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject(My.Resources.xFEC_ImageStream), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, My.Resources.FinishBarButtonItem_KeyName)
        '
        'xFEC860010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = My.Resources.xFEC_Name
        Me.Text = My.Resources.xFEC_Text
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.TabNavigationPage2.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage3.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage4.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.TabNavigationPage5.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TabPane1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabNavigationPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabNavigationPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabNavigationPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabNavigationPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FinishBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem55 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem56 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem57 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem74 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem76 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem78 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem82 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem80 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TabularBookXtraUserControlFactura As LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem100 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem41 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem43 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem45 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem46 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem47 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem48 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem49 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem50 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem51 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TabularBookXtraUserControlDatosEnajenante As LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabNavigationPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TabularBookXtraUserControlAdquriente As LORVAVEX.MINETRA.WinForms.TabularBookXtraUserControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
End Class
