<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC610013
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC610013))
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
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPageGeneral = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ButtonGetFilesFromInputDirectory = New DevExpress.XtraEditors.ButtonEdit()
        Me.ValidationStatusComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ImportDirectionComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton_Search_CFD = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.XtraProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.ValidationGrid = New XtraImportCFDGrid()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ButtonGetFilesFromInputDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationStatusComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 17
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageGeneral})
        Me.RibbonControl.Size = New System.Drawing.Size(845, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(845, 417)
        Me.ClientPanel.Controls.Add(Me.ValidationGrid)
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        '
        'ValidationGrid
        '
        Me.ValidationGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValidationGrid.Name = "ValidationGrid"
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "PreferencesImage.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "PreferencesMenu.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Refresh.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Export_Invoice.bmp")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Edit_24x24.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Create_NetWork_Folder.png")
        Me.ImageCollection1.Images.SetKeyName(2, "CheckCollection.png")
        Me.ImageCollection1.Images.SetKeyName(3, "IndexCollection.png")
        Me.ImageCollection1.Images.SetKeyName(4, "Delete.png")
        Me.ImageCollection1.Images.SetKeyName(5, "ExportPDF.png")
        Me.ImageCollection1.Images.SetKeyName(6, "ExportExcel.png")
        Me.ImageCollection1.Images.SetKeyName(7, "Print_24x24.png")
        Me.ImageCollection1.Images.SetKeyName(8, "AddGroup32.png")
        Me.ImageCollection1.Images.SetKeyName(9, "DeleteGroup32.png")
        Me.ImageCollection1.Images.SetKeyName(10, "AddLedger32.png")
        Me.ImageCollection1.Images.SetKeyName(11, "DeleteLedger32.png")
        Me.ImageCollection1.Images.SetKeyName(12, "AddAccount32.png")
        Me.ImageCollection1.Images.SetKeyName(13, "DeleteAccount32.png")
        Me.ImageCollection1.Images.SetKeyName(14, "Copy32.png")
        Me.ImageCollection1.Images.SetKeyName(15, "Paste32.png")
        Me.ImageCollection1.Images.SetKeyName(16, "Collapse32.png")
        Me.ImageCollection1.Images.SetKeyName(17, "Expand32.png")
        Me.ImageCollection1.Images.SetKeyName(18, "RefreshGroup32.png")
        Me.ImageCollection1.Images.SetKeyName(19, "Cond_StartGrp32.png")
        Me.ImageCollection1.Images.SetKeyName(20, "Reload_24x24.png")
        Me.ImageCollection1.Images.SetKeyName(21, "Init_Upload24x24.png")
        Me.ImageCollection1.Images.SetKeyName(22, "ExportXML24x24.png")
        Me.ImageCollection1.Images.SetKeyName(23, "Print_24x24.png")
        Me.ImageCollection1.Images.SetKeyName(24, "SendMail24x24.png")
        Me.ImageCollection1.Images.SetKeyName(25, "Import_Document.bmp")
        Me.ImageCollection1.Images.SetKeyName(26, "Discard_SinFormato.bmp")
        Me.ImageCollection1.Images.SetKeyName(27, "Search_21x21.bmp")
        '
        'RibbonPageGeneral
        '
        Me.RibbonPageGeneral.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPageGeneral.Name = "RibbonPageGeneral"
        Me.RibbonPageGeneral.Text = "General"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup_Investigar"
        Me.RibbonPageGroup2.Text = "Búsqueda de Facturas CFD"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Búsqueda de Facturas CFD"
        Me.BarButtonItem13.Id = 13
        Me.BarButtonItem13.LargeImageIndex = 27
        Me.BarButtonItem13.Name = "BarButtonItem_Search_CFD"
        ToolTipTitleItem1.Text = "Búsqueda de Facturas CFD"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Realiza la Búsqueda de una factura CFD del Proveedor"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonItem13.SuperTip = SuperToolTip1
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup_ImportationDocuments"
        Me.RibbonPageGroup3.Text = "Importación"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Cargar Archivo"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.LargeImageIndex = 20
        Me.BarButtonItem7.Name = "BarButtonItem_OpenInputFile"
        ToolTipTitleItem3.Text = "Cargar Archivo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cargar archivo XML"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem7.SuperTip = SuperToolTip2
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Agregar Directorio"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.LargeImageIndex = 19
        Me.BarButtonItem8.Name = "BarButtonItem_NewInputDirectory"
        ToolTipTitleItem5.Text = "Agregar Directorio"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Carga todos los archivos XML de un directorio seleccionado"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem8.SuperTip = SuperToolTip3
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup_Validation"
        Me.RibbonPageGroup4.Text = "Validación"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Validar Archivo"
        Me.BarButtonItem9.Id = 9
        Me.BarButtonItem9.LargeImageIndex = 25
        Me.BarButtonItem9.Name = "BarButtonItem_ValidateFile"
        ToolTipTitleItem7.Text = "Validar Archivo"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Valida los archivos XML seleccionados"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem9.SuperTip = SuperToolTip4
        Me.BarButtonItem9.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Rechazar Información"
        Me.BarButtonItem10.Id = 10
        Me.BarButtonItem10.LargeImageIndex = 21
        Me.BarButtonItem10.Name = "BarButtonItem_Discard"
        ToolTipTitleItem9.Text = "Rechazar Información"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Rechaza la información de las facturas CFD"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarButtonItem10.SuperTip = SuperToolTip5
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Validar Aprobar e Importar"
        Me.BarButtonItem11.Id = 11
        Me.BarButtonItem11.LargeImageIndex = 18
        Me.BarButtonItem11.Name = "BarButtonItem_Validate"
        ToolTipTitleItem11.Text = "Validar Aprobar e Importar"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Validar, aprobar e importar los archivos XML seleccionados"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.BarButtonItem11.SuperTip = SuperToolTip6
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Imprimir"
        Me.BarButtonItem12.Id = 12
        Me.BarButtonItem12.LargeImageIndex = 24
        Me.BarButtonItem12.Name = "BarButtonItem_Print"
        ToolTipTitleItem13.Text = "Imprimir"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Imprimir la información de la validación"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.BarButtonItem12.SuperTip = SuperToolTip7
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Recargar"
        Me.BarButtonItem14.Enabled = False
        Me.BarButtonItem14.Id = 14
        Me.BarButtonItem14.LargeImageIndex = 26
        Me.BarButtonItem14.Name = "BarButtonItem_Reload"
        ToolTipTitleItem15.Text = "Recargar"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Recargar la validación"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.BarButtonItem14.SuperTip = SuperToolTip8
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Marcar con Error"
        Me.BarButtonItem15.Id = 15
        Me.BarButtonItem15.LargeImageIndex = 23
        Me.BarButtonItem15.Name = "BarButtonItem_SetError"
        ToolTipTitleItem17.Text = "Marcar con Error"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Forzar la falla de validación Schema de las facturas seleccionadas"
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.BarButtonItem15.SuperTip = SuperToolTip9
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Próxima Etapa"
        Me.BarButtonItem16.Id = 16
        Me.BarButtonItem16.LargeImageIndex = 7
        Me.BarButtonItem16.Name = "BarButtonItem_Load_Next_FEC610250"
        ToolTipTitleItem19.Text = "Próxima Etapa"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Primera validación y rechazo de facturas recibidas de acuerdo con el artículo 29"
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Proceso no implementado"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.BarButtonItem16.SuperTip = SuperToolTip10
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ButtonGetFilesFromInputDirectory)
        Me.LayoutControl1.Controls.Add(Me.ValidationStatusComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.ImportDirectionComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton_Search_CFD)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(236, 259, 250, 350)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(845, 77)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ButtonGetFilesFromInputDirectory
        '
        Me.ButtonGetFilesFromInputDirectory.Location = New System.Drawing.Point(140, 38)
        Me.ButtonGetFilesFromInputDirectory.MenuManager = Me.RibbonControl
        Me.ButtonGetFilesFromInputDirectory.Name = "ButtonGetFilesFromInputDirectory"
        Me.ButtonGetFilesFromInputDirectory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonGetFilesFromInputDirectory.Size = New System.Drawing.Size(693, 20)
        Me.ButtonGetFilesFromInputDirectory.StyleController = Me.LayoutControl1
        ToolTipTitleItem21.Text = "Directorio Origen de las Facturas"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Directorio en el cual se encontraban originalmente las Facturas de Clientes"
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "<b>Presione F1 para mas información</b>"
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.ButtonGetFilesFromInputDirectory.SuperTip = SuperToolTip11
        Me.ButtonGetFilesFromInputDirectory.TabIndex = 7
        '
        'ValidationStatusComboBoxEdit
        '
        Me.ValidationStatusComboBoxEdit.Location = New System.Drawing.Point(306, 12)
        Me.ValidationStatusComboBoxEdit.MenuManager = Me.RibbonControl
        Me.ValidationStatusComboBoxEdit.Name = "ValidationStatusComboBoxEdit"
        Me.ValidationStatusComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValidationStatusComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ValidationStatusComboBoxEdit.Size = New System.Drawing.Size(94, 20)
        Me.ValidationStatusComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ValidationStatusComboBoxEdit.TabIndex = 5
        '
        'ImportDirectionComboBoxEdit
        '
        Me.ImportDirectionComboBoxEdit.Location = New System.Drawing.Point(81, 12)
        Me.ImportDirectionComboBoxEdit.MenuManager = Me.RibbonControl
        Me.ImportDirectionComboBoxEdit.Name = "ImportDirectionComboBoxEdit"
        Me.ImportDirectionComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImportDirectionComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ImportDirectionComboBoxEdit.Size = New System.Drawing.Size(116, 20)
        Me.ImportDirectionComboBoxEdit.StyleController = Me.LayoutControl1
        Me.ImportDirectionComboBoxEdit.TabIndex = 4
        '
        'SimpleButton_Search_CFD
        '
        Me.SimpleButton_Search_CFD.Location = New System.Drawing.Point(404, 12)
        Me.SimpleButton_Search_CFD.Name = "SimpleButton_Search_CFD"
        Me.SimpleButton_Search_CFD.Size = New System.Drawing.Size(111, 22)
        Me.SimpleButton_Search_CFD.StyleController = Me.LayoutControl1
        Me.SimpleButton_Search_CFD.TabIndex = 6
        Me.SimpleButton_Search_CFD.Text = "Búsqueda de CFD"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem4, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(845, 77)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ImportDirectionComboBoxEdit
        Me.LayoutControlItem3.CustomizationFormText = "&Dirección:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem_ImportDirection"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(189, 26)
        Me.LayoutControlItem3.Text = "&Dirección:"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ValidationStatusComboBoxEdit
        Me.LayoutControlItem5.CustomizationFormText = "&Estado de Validación:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem_ValidationStatus"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(203, 26)
        Me.LayoutControlItem5.Text = "&Estado de Validación:"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButton_Search_CFD
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(392, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(115, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ButtonGetFilesFromInputDirectory
        Me.LayoutControlItem9.CustomizationFormText = "Con Directorio"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem_Directory"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(825, 31)
        Me.LayoutControlItem9.Text = "Di&rectorio:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(507, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(318, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        '
        'XtraProgressControl1
        '
        Me.XtraProgressControl1.Location = New System.Drawing.Point(359, 229)
        Me.XtraProgressControl1.MaxValue = 100
        Me.XtraProgressControl1.MinValue = 0
        Me.XtraProgressControl1.Name = "XtraProgressControl1"
        Me.XtraProgressControl1.ShowPorcentage = False
        Me.XtraProgressControl1.Size = New System.Drawing.Size(126, 121)
        Me.XtraProgressControl1.Step = 0
        Me.XtraProgressControl1.TabIndex = 12
        Me.XtraProgressControl1.Value = 0
        Me.XtraProgressControl1.Visible = False
        '
        'xFEC610013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(845, 579)
        Me.Controls.Add(Me.XtraProgressControl1)
        Me.Name = "xFEC610013"
        Me.Text = "Validación Configurable de Facturas CFD y CFDI"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        Me.Controls.SetChildIndex(Me.XtraProgressControl1, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ButtonGetFilesFromInputDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationStatusComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportDirectionComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ValidationGrid As XtraImportCFDGrid
    Friend WithEvents SimpleButton_Search_CFD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidationStatusComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonGetFilesFromInputDirectory As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.SimpleSeparator
    Public WithEvents ImportDirectionComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents RibbonPageGeneral As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents CachedRpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado2 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado3 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado4 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado5 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado6 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CachedRpt_Fctrk_CFDsListado7 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
