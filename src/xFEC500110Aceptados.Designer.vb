Partial Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim toolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim toolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim componentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500110))
        Me.RibbonGeneractorePage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGeneralPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LLenaGridBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.repoSeleccionaRuta = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEnviaRecepcionRepetidos = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGeneralPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.NavBarItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneratorStandarBarSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CFDStandarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportXMLBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.VeriBanamexBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.VeriBancomerBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.VeriSantanderBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.cfdAdendagen_binario = New DevExpress.XtraBars.BarButtonItem()
        Me.NavBarItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneratorLinkBarButtonItem = New DevExpress.XtraBars.BarSubItem()
        Me.CartaLigaBarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.CartaLigaBarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGeneralPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbiValidacionRechazadas = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGeneralPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GeneratorCFDBarText = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneratorCBBBarText = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneratorBlueImpresosBarText = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiTimbrarDocumento = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiTimbrarDocumento2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ClientFacturasGrid = New DevExpress.XtraGrid.GridControl()
        Me.ClientFacturasGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClienteId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaEntrega = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaEmision = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaVencimiento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmaestroOCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPedido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalFactura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoDeCambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFacturaRelacionada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalMXN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ControlContainerFiltros = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblCodigoCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblNombreCliente = New DevExpress.XtraEditors.LabelControl()
        Me.btnBuscarCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.cbCorreos = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.lblContacto = New DevExpress.XtraEditors.LabelControl()
        Me.CLBEstados = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarItem3 = New DevExpress.XtraNavBar.NavBarItem()
        Me.XtraProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(CType(Me, System.Windows.Forms.Form), GetType(WaitForm1), True, True)
        Me.gOperacionesPendientes = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl_Facturas = New DevExpress.XtraGrid.GridControl()
        Me.GridView_Facturas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeoOperacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.buscarTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.splashProgressBar = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.GeneraPedidos_ProgressBar1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.GroupDocProgressBar = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.cbeCBEASeleccionar = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RibbonGeneralPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.cmdNewB = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdVerFactura = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdImportarCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdImportarXML = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNewOrdenDeCompra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNotaCargo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNotaCredito = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNCSinTimbre = New DevExpress.XtraBars.BarButtonItem()
        Me.ceiFacSimpPub32remision = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportarXML = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientFacturasGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientFacturasGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.ControlContainerFiltros.SuspendLayout()
        CType(Me.cbCorreos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLBEstados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LLenaGridBarButtonItem, Me.bbiExportExcel, Me.repoSeleccionaRuta, Me.NavBarItem1, Me.bbiValidacionRechazadas, Me.GeneratorCBBBarText, Me.GeneratorCFDBarText, Me.GeneratorBlueImpresosBarText, Me.CFDStandarBarButtonItem, Me.VeriBanamexBarButton, Me.VeriBancomerBarButton, Me.GeneratorStandarBarSubItem, Me.ImportXMLBarButtonItem, Me.VeriSantanderBarButton, Me.BarButtonItem3, Me.bbiTimbrarDocumento2, Me.bbiTimbrarDocumento, Me.BarButtonItem1, Me.GeneratorLinkBarButtonItem, Me.CartaLigaBarButtonItem1, Me.CartaLigaBarButtonItem2, Me.LayoutBarButtonItem, Me.cfdAdendagen_binario, Me.NavBarItem2})
        Me.RibbonControl.LargeImages = Me.RibbonImageCollection
        Me.RibbonControl.MaxItemId = 43
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonGeneractorePage1})
        Me.RibbonControl.Size = New System.Drawing.Size(1066, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ClientFacturasGrid)
        Me.ClientPanel.Controls.Add(Me.XtraProgressControl1)
        Me.ClientPanel.Controls.Add(Me.NavBarControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1066, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(componentResourceManager.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "ArribaAbajo_18x18.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "ArribaAyuda_18x18.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Arriba_18x18.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Abajo_18x18.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "FiltraPagoCXC_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(5, "generarFacturas_16x16.png")
        '
        'RibbonGeneractorePage1
        '
        Me.RibbonGeneractorePage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGeneralPageGroup1, Me.RibbonGeneralPageGroup2, Me.RibbonGeneralPageGroup3, Me.RibbonGeneralPageGroup4})
        Me.RibbonGeneractorePage1.Name = "RibbonGeneractorePage1"
        Me.RibbonGeneractorePage1.Text = "Opciones Generales"
        '
        'RibbonGeneralPageGroup1
        '
        Me.RibbonGeneralPageGroup1.ItemLinks.Add(Me.LLenaGridBarButtonItem)
        Me.RibbonGeneralPageGroup1.ItemLinks.Add(Me.bbiExportExcel)
        Me.RibbonGeneralPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonGeneralPageGroup1.ItemLinks.Add(Me.repoSeleccionaRuta)
        Me.RibbonGeneralPageGroup1.ItemLinks.Add(Me.bbiEnviaRecepcionRepetidos)
        Me.RibbonGeneralPageGroup1.Name = "RibbonGeneralPageGroup1"
        Me.RibbonGeneralPageGroup1.Text = "Opciones"
        '
        'LLenaGridBarButtonItem
        '
        Me.LLenaGridBarButtonItem.Caption = "Cargar Facturas"
        Me.LLenaGridBarButtonItem.Id = 7
        Me.LLenaGridBarButtonItem.ImageOptions.LargeImageIndex = 0
        Me.LLenaGridBarButtonItem.Name = "LLenaGridBarButtonItem"
        SuperToolTip1.Items.Add(toolTipTitleItem1)
        SuperToolTip1.Items.Add(toolTipItem1)
        SuperToolTip1.Items.Add(toolTipSeparatorItem1)
        SuperToolTip1.Items.Add(toolTipTitleItem2)
        toolTipTitleItem1.Text = "Cargar Facturas"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "Carga los Facturas Seleccionados."
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = "Click para obtener más información"
        Me.LLenaGridBarButtonItem.SuperTip = SuperToolTip1
        '
        'bbiExportExcel
        '
        Me.bbiExportExcel.Caption = "Exportar a Excel"
        Me.bbiExportExcel.Id = 8
        Me.bbiExportExcel.ImageOptions.LargeImageIndex = 1
        Me.bbiExportExcel.Name = "bbiExportExcel"
        SuperToolTip2.Items.Add(toolTipTitleItem3)
        SuperToolTip2.Items.Add(toolTipItem2)
        SuperToolTip2.Items.Add(toolTipSeparatorItem2)
        SuperToolTip2.Items.Add(toolTipTitleItem4)
        toolTipTitleItem3.Text = "Exportar a Excel"
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = "Exporta la presentación actual a excel."
        toolTipTitleItem4.LeftIndent = 6
        toolTipTitleItem4.Text = "Click para obtener más información"
        Me.bbiExportExcel.SuperTip = SuperToolTip2
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "NTSN4003_PorValidar"
        Me.BarButtonItem1.Id = 32
        Me.BarButtonItem1.ImageOptions.LargeImageIndex = 13
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'repoSeleccionaRuta
        '
        Me.repoSeleccionaRuta.Caption = "Seleccionar Ruta"
        Me.repoSeleccionaRuta.Id = 9
        Me.repoSeleccionaRuta.ImageOptions.LargeImageIndex = 5
        Me.repoSeleccionaRuta.Name = "repoSeleccionaRuta"
        SuperToolTip3.Items.Add(toolTipTitleItem5)
        SuperToolTip3.Items.Add(toolTipItem3)
        SuperToolTip3.Items.Add(toolTipSeparatorItem3)
        SuperToolTip3.Items.Add(toolTipTitleItem6)
        toolTipTitleItem5.Text = "Seleccionar Ruta"
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = "Carga el Catalogo de Facturas."
        toolTipTitleItem6.LeftIndent = 6
        toolTipTitleItem6.Text = "Click para obtener más información"
        Me.repoSeleccionaRuta.SuperTip = SuperToolTip3
        '
        'bbiEnviaRecepcionRepetidos
        '
        Me.bbiEnviaRecepcionRepetidos.Caption = "Cancelar Recepcion"
        Me.bbiEnviaRecepcionRepetidos.Id = 43
        Me.bbiEnviaRecepcionRepetidos.ImageOptions.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.huella_16x16
        Me.bbiEnviaRecepcionRepetidos.ImageOptions.LargeImage = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.huella_32x32
        Me.bbiEnviaRecepcionRepetidos.Name = "bbiEnviaRecepcionRepetidos"
        Me.bbiEnviaRecepcionRepetidos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonGeneralPageGroup2
        '
        Me.RibbonGeneralPageGroup2.ItemLinks.Add(Me.NavBarItem1)
        Me.RibbonGeneralPageGroup2.ItemLinks.Add(Me.GeneratorStandarBarSubItem)
        Me.RibbonGeneralPageGroup2.ItemLinks.Add(Me.GeneratorLinkBarButtonItem)
        Me.RibbonGeneralPageGroup2.ItemLinks.Add(Me.LayoutBarButtonItem)
        Me.RibbonGeneralPageGroup2.Name = "RibbonGeneralPageGroup2"
        Me.RibbonGeneralPageGroup2.Text = "Layout's"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "Generar Facturas"
        Me.NavBarItem1.Id = 10
        Me.NavBarItem1.ImageOptions.LargeImageIndex = 4
        Me.NavBarItem1.Name = "NavBarItem1"
        SuperToolTip4.Items.Add(toolTipTitleItem7)
        SuperToolTip4.Items.Add(toolTipItem4)
        SuperToolTip4.Items.Add(toolTipSeparatorItem4)
        SuperToolTip4.Items.Add(toolTipTitleItem8)
        toolTipTitleItem7.Text = "Generar Facturas"
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = ""
        toolTipTitleItem8.LeftIndent = 6
        toolTipTitleItem8.Text = "Click para obtener más información"
        Me.NavBarItem1.SuperTip = SuperToolTip4
        '
        'GeneratorStandarBarSubItem
        '
        Me.GeneratorStandarBarSubItem.Caption = "Crear RIP"
        Me.GeneratorStandarBarSubItem.Id = 22
        Me.GeneratorStandarBarSubItem.ImageOptions.LargeImageIndex = 11
        Me.GeneratorStandarBarSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CFDStandarBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ImportXMLBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.VeriBanamexBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.VeriBancomerBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.VeriSantanderBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.cfdAdendagen_binario), New DevExpress.XtraBars.LinkPersistInfo(Me.NavBarItem2)})
        Me.GeneratorStandarBarSubItem.Name = "GeneratorStandarBarSubItem"
        '
        'CFDStandarBarButtonItem
        '
        Me.CFDStandarBarButtonItem.Caption = "CFD 2.0"
        Me.CFDStandarBarButtonItem.Id = 16
        Me.CFDStandarBarButtonItem.ImageOptions.ImageIndex = 4
        Me.CFDStandarBarButtonItem.ImageOptions.LargeImageIndex = 11
        Me.CFDStandarBarButtonItem.Name = "CFDStandarBarButtonItem"
        '
        'ImportXMLBarButtonItem
        '
        Me.ImportXMLBarButtonItem.Caption = "Introducir XML CFDI Recibido"
        Me.ImportXMLBarButtonItem.Id = 23
        Me.ImportXMLBarButtonItem.ImageOptions.ImageIndex = 5
        Me.ImportXMLBarButtonItem.Name = "ImportXMLBarButtonItem"
        '
        'VeriBanamexBarButton
        '
        Me.VeriBanamexBarButton.Caption = "CFDI Veritas Banamex"
        Me.VeriBanamexBarButton.Id = 20
        Me.VeriBanamexBarButton.ImageOptions.ImageIndex = 4
        Me.VeriBanamexBarButton.ImageOptions.LargeImageIndex = 11
        Me.VeriBanamexBarButton.Name = "VeriBanamexBarButton"
        '
        'VeriBancomerBarButton
        '
        Me.VeriBancomerBarButton.Caption = "CFDI Veritas Bancomer"
        Me.VeriBancomerBarButton.Id = 21
        Me.VeriBancomerBarButton.ImageOptions.ImageIndex = 5
        Me.VeriBancomerBarButton.ImageOptions.LargeImageIndex = 11
        Me.VeriBancomerBarButton.Name = "VeriBancomerBarButton"
        '
        'VeriSantanderBarButton
        '
        Me.VeriSantanderBarButton.Caption = "CFDI Veritas Santander"
        Me.VeriSantanderBarButton.Id = 24
        Me.VeriSantanderBarButton.ImageOptions.ImageIndex = 4
        Me.VeriSantanderBarButton.ImageOptions.LargeImageIndex = 11
        Me.VeriSantanderBarButton.Name = "VeriSantanderBarButton"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "RPGO USD"
        Me.BarButtonItem3.Id = 25
        Me.BarButtonItem3.ImageOptions.ImageIndex = 5
        Me.BarButtonItem3.ImageOptions.LargeImageIndex = 11
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'cfdAdendagen_binario
        '
        Me.cfdAdendagen_binario.Caption = "Comprobantes Primary 1633CC"
        Me.cfdAdendagen_binario.Id = 41
        Me.cfdAdendagen_binario.ImageOptions.ImageIndex = 4
        Me.cfdAdendagen_binario.Name = "cfdAdendagen_binario"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "Factura Primary Credito y 3 meses"
        Me.NavBarItem2.Id = 42
        Me.NavBarItem2.ImageOptions.ImageIndex = 5
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'GeneratorLinkBarButtonItem
        '
        Me.GeneratorLinkBarButtonItem.Caption = "Carta Liga"
        Me.GeneratorLinkBarButtonItem.Id = 37
        Me.GeneratorLinkBarButtonItem.ImageOptions.LargeImageIndex = 12
        Me.GeneratorLinkBarButtonItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CartaLigaBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.CartaLigaBarButtonItem2)})
        Me.GeneratorLinkBarButtonItem.Name = "GeneratorLinkBarButtonItem"
        '
        'CartaLigaBarButtonItem1
        '
        Me.CartaLigaBarButtonItem1.Caption = ""
        Me.CartaLigaBarButtonItem1.Id = 38
        Me.CartaLigaBarButtonItem1.Name = "CartaLigaBarButtonItem1"
        '
        'CartaLigaBarButtonItem2
        '
        Me.CartaLigaBarButtonItem2.Caption = ""
        Me.CartaLigaBarButtonItem2.Id = 39
        Me.CartaLigaBarButtonItem2.Name = "CartaLigaBarButtonItem2"
        '
        'LayoutBarButtonItem
        '
        Me.LayoutBarButtonItem.Caption = ""
        Me.LayoutBarButtonItem.Id = 40
        Me.LayoutBarButtonItem.ImageOptions.LargeImageIndex = 14
        Me.LayoutBarButtonItem.Name = "LayoutBarButtonItem"
        Me.LayoutBarButtonItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonGeneralPageGroup3
        '
        Me.RibbonGeneralPageGroup3.ItemLinks.Add(Me.bbiValidacionRechazadas)
        Me.RibbonGeneralPageGroup3.Name = "RibbonGeneralPageGroup3"
        Me.RibbonGeneralPageGroup3.Text = "Idigital"
        '
        'bbiValidacionRechazadas
        '
        Me.bbiValidacionRechazadas.Caption = "Validacion Rechazadas"
        Me.bbiValidacionRechazadas.Id = 11
        Me.bbiValidacionRechazadas.ImageOptions.LargeImageIndex = 2
        Me.bbiValidacionRechazadas.Name = "bbiValidacionRechazadas"
        SuperToolTip5.Items.Add(toolTipTitleItem9)
        SuperToolTip5.Items.Add(toolTipItem5)
        SuperToolTip5.Items.Add(toolTipSeparatorItem5)
        SuperToolTip5.Items.Add(toolTipTitleItem10)
        toolTipTitleItem9.Text = "Validacion Rechazadas"
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = "Selecciona Documento para validación e Idigital."
        toolTipTitleItem10.LeftIndent = 6
        toolTipTitleItem10.Text = "Click para obtener más información"
        Me.bbiValidacionRechazadas.SuperTip = SuperToolTip5
        '
        'RibbonGeneralPageGroup4
        '
        Me.RibbonGeneralPageGroup4.ItemLinks.Add(Me.GeneratorCFDBarText)
        Me.RibbonGeneralPageGroup4.ItemLinks.Add(Me.GeneratorCBBBarText)
        Me.RibbonGeneralPageGroup4.ItemLinks.Add(Me.GeneratorBlueImpresosBarText)
        Me.RibbonGeneralPageGroup4.Name = "RibbonGeneralPageGroup4"
        Me.RibbonGeneralPageGroup4.Text = "Generador de Impresiones"
        '
        'GeneratorCFDBarText
        '
        Me.GeneratorCFDBarText.Caption = "Seleccionar Ruta"
        Me.GeneratorCFDBarText.Id = 13
        Me.GeneratorCFDBarText.ImageOptions.LargeImageIndex = 9
        Me.GeneratorCFDBarText.Name = "GeneratorCFDBarText"
        '
        'GeneratorCBBBarText
        '
        Me.GeneratorCBBBarText.Caption = ""
        Me.GeneratorCBBBarText.Id = 12
        Me.GeneratorCBBBarText.ImageOptions.LargeImageIndex = 8
        Me.GeneratorCBBBarText.Name = "GeneratorCBBBarText"
        SuperToolTip6.Items.Add(toolTipTitleItem11)
        SuperToolTip6.Items.Add(toolTipItem6)
        SuperToolTip6.Items.Add(toolTipSeparatorItem6)
        SuperToolTip6.Items.Add(toolTipTitleItem12)
        toolTipTitleItem11.Text = ""
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = ""
        toolTipTitleItem12.LeftIndent = 6
        toolTipTitleItem12.Text = "Click para obtener más información"
        Me.GeneratorCBBBarText.SuperTip = SuperToolTip6
        '
        'GeneratorBlueImpresosBarText
        '
        Me.GeneratorBlueImpresosBarText.Caption = ""
        Me.GeneratorBlueImpresosBarText.Id = 15
        Me.GeneratorBlueImpresosBarText.ImageOptions.LargeImageIndex = 10
        Me.GeneratorBlueImpresosBarText.Name = "GeneratorBlueImpresosBarText"
        '
        'bbiTimbrarDocumento
        '
        Me.bbiTimbrarDocumento.Caption = "Timbrar documento(s)"
        Me.bbiTimbrarDocumento.Id = 31
        Me.bbiTimbrarDocumento.ImageOptions.LargeImageIndex = 12
        Me.bbiTimbrarDocumento.Name = "bbiTimbrarDocumento"
        '
        'bbiTimbrarDocumento2
        '
        Me.bbiTimbrarDocumento2.Caption = "Timbrar XML(s)"
        Me.bbiTimbrarDocumento2.Id = 30
        Me.bbiTimbrarDocumento2.ImageOptions.ImageIndex = 4
        Me.bbiTimbrarDocumento2.Name = "bbiTimbrarDocumento2"
        '
        'RibbonImageCollection
        '
        Me.RibbonImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonImageCollection.ImageStream = CType(componentResourceManager.GetObject("RibbonImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonImageCollection.Images.SetKeyName(0, "")
        Me.RibbonImageCollection.Images.SetKeyName(1, "")
        Me.RibbonImageCollection.Images.SetKeyName(2, "")
        Me.RibbonImageCollection.Images.SetKeyName(3, "")
        Me.RibbonImageCollection.Images.SetKeyName(4, "")
        Me.RibbonImageCollection.Images.SetKeyName(5, "")
        Me.RibbonImageCollection.Images.SetKeyName(6, "")
        Me.RibbonImageCollection.Images.SetKeyName(7, "Abajo_18x18.png")
        Me.RibbonImageCollection.Images.SetKeyName(8, "")
        Me.RibbonImageCollection.Images.SetKeyName(9, "")
        Me.RibbonImageCollection.Images.SetKeyName(10, "")
        Me.RibbonImageCollection.Images.SetKeyName(11, "")
        Me.RibbonImageCollection.Images.SetKeyName(12, "")
        Me.RibbonImageCollection.Images.SetKeyName(13, "")
        Me.RibbonImageCollection.Images.SetKeyName(14, "")
        '
        'ClientFacturasGrid
        '
        Me.ClientFacturasGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientFacturasGrid.Location = New System.Drawing.Point(239, 0)
        Me.ClientFacturasGrid.MainView = Me.ClientFacturasGridView
        Me.ClientFacturasGrid.MenuManager = Me.RibbonControl
        Me.ClientFacturasGrid.Name = "ClientFacturasGrid"
        Me.ClientFacturasGrid.Size = New System.Drawing.Size(827, 418)
        Me.ClientFacturasGrid.TabIndex = 0
        Me.ClientFacturasGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ClientFacturasGridView})
        '
        'ClientFacturasGridView
        '
        Me.ClientFacturasGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClienteId, Me.colCliente, Me.colRFC, Me.colFechaEntrega, Me.colFechaEmision, Me.colFechaVencimiento, Me.colmaestroOCD, Me.colMoneda, Me.colPedido, Me.colTotalFactura, Me.colTipoDeCambio, Me.colFacturaRelacionada, Me.colAdicional, Me.colEstatus, Me.colTotalMXN})
        Me.ClientFacturasGridView.GridControl = Me.ClientFacturasGrid
        Me.ClientFacturasGridView.Name = "ClientFacturasGridView"
        Me.ClientFacturasGridView.OptionsView.ColumnAutoWidth = False
        Me.ClientFacturasGridView.OptionsView.ShowFooter = True
        '
        'colClienteId
        '
        Me.colClienteId.Caption = "Cliente Id"
        Me.colClienteId.FieldName = "CentroId"
        Me.colClienteId.Name = "colClienteId"
        Me.colClienteId.OptionsColumn.AllowEdit = False
        Me.colClienteId.OptionsColumn.AllowFocus = False
        Me.colClienteId.OptionsColumn.ReadOnly = True
        Me.colClienteId.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CentroId", "Seleccionados: {0:n0}")})
        Me.colClienteId.Visible = True
        Me.colClienteId.VisibleIndex = 0
        '
        'colCliente
        '
        Me.colCliente.Caption = "centro_fc"
        Me.colCliente.FieldName = "centro_fc"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.OptionsColumn.AllowEdit = False
        Me.colCliente.OptionsColumn.AllowFocus = False
        Me.colCliente.OptionsColumn.ReadOnly = True
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 1
        '
        'colRFC
        '
        Me.colRFC.Caption = "RFC"
        Me.colRFC.FieldName = "NumeroSICOP"
        Me.colRFC.Name = "colRFC"
        Me.colRFC.OptionsColumn.AllowEdit = False
        Me.colRFC.OptionsColumn.AllowFocus = False
        Me.colRFC.OptionsColumn.ReadOnly = True
        Me.colRFC.Visible = True
        Me.colRFC.VisibleIndex = 2
        '
        'colFechaEntrega
        '
        Me.colFechaEntrega.Caption = "Fecha de Entrega"
        Me.colFechaEntrega.FieldName = "fechabaja"
        Me.colFechaEntrega.Name = "colFechaEntrega"
        Me.colFechaEntrega.OptionsColumn.AllowEdit = False
        Me.colFechaEntrega.OptionsColumn.AllowFocus = False
        Me.colFechaEntrega.OptionsColumn.ReadOnly = True
        Me.colFechaEntrega.Visible = True
        Me.colFechaEntrega.VisibleIndex = 3
        '
        'colFechaEmision
        '
        Me.colFechaEmision.Caption = "Fecha de Emisión"
        Me.colFechaEmision.FieldName = "NumeroCFD"
        Me.colFechaEmision.Name = "colFechaEmision"
        Me.colFechaEmision.OptionsColumn.AllowEdit = False
        Me.colFechaEmision.OptionsColumn.AllowFocus = False
        Me.colFechaEmision.OptionsColumn.ReadOnly = True
        Me.colFechaEmision.Visible = True
        Me.colFechaEmision.VisibleIndex = 4
        '
        'colFechaVencimiento
        '
        Me.colFechaVencimiento.Caption = "Fecha de Vencimiento"
        Me.colFechaVencimiento.FieldName = "FechaVencimiento"
        Me.colFechaVencimiento.Name = "colFechaVencimiento"
        Me.colFechaVencimiento.OptionsColumn.AllowEdit = False
        Me.colFechaVencimiento.OptionsColumn.AllowFocus = False
        Me.colFechaVencimiento.OptionsColumn.ReadOnly = True
        Me.colFechaVencimiento.Visible = True
        Me.colFechaVencimiento.VisibleIndex = 5
        '
        'colmaestroOCD
        '
        Me.colmaestroOCD.Caption = "tipomov_fc"
        Me.colmaestroOCD.FieldName = "tipomov_fc"
        Me.colmaestroOCD.Name = "colmaestroOCD"
        Me.colmaestroOCD.OptionsColumn.AllowEdit = False
        Me.colmaestroOCD.OptionsColumn.AllowFocus = False
        Me.colmaestroOCD.OptionsColumn.ReadOnly = True
        Me.colmaestroOCD.Visible = True
        Me.colmaestroOCD.VisibleIndex = 6
        '
        'colMoneda
        '
        Me.colMoneda.Caption = "Moneda"
        Me.colMoneda.FieldName = "Moneda"
        Me.colMoneda.Name = "colMoneda"
        Me.colMoneda.OptionsColumn.AllowEdit = False
        Me.colMoneda.OptionsColumn.AllowFocus = False
        Me.colMoneda.OptionsColumn.ReadOnly = True
        Me.colMoneda.Visible = True
        Me.colMoneda.VisibleIndex = 7
        '
        'colPedido
        '
        Me.colPedido.Caption = "Número de OT"
        Me.colPedido.DisplayFormat.FormatString = "c"
        Me.colPedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colPedido.FieldName = "NumeroOT"
        Me.colPedido.Name = "colPedido"
        Me.colPedido.OptionsColumn.AllowEdit = False
        Me.colPedido.OptionsColumn.AllowFocus = False
        Me.colPedido.OptionsColumn.ReadOnly = True
        Me.colPedido.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NumeroOT", "c")})
        Me.colPedido.Visible = True
        Me.colPedido.VisibleIndex = 8
        '
        'colTotalFactura
        '
        Me.colTotalFactura.Caption = "Total de la Factura"
        Me.colTotalFactura.DisplayFormat.FormatString = "c"
        Me.colTotalFactura.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTotalFactura.FieldName = "TotalEnPesos"
        Me.colTotalFactura.Name = "colTotalFactura"
        Me.colTotalFactura.OptionsColumn.AllowEdit = False
        Me.colTotalFactura.OptionsColumn.AllowFocus = False
        Me.colTotalFactura.OptionsColumn.ReadOnly = True
        Me.colTotalFactura.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalEnPesos", "c")})
        Me.colTotalFactura.Visible = True
        Me.colTotalFactura.VisibleIndex = 9
        '
        'colTipoDeCambio
        '
        Me.colTipoDeCambio.Caption = "Tipo de Cambio"
        Me.colTipoDeCambio.DisplayFormat.FormatString = "c"
        Me.colTipoDeCambio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTipoDeCambio.FieldName = "TipoCambio"
        Me.colTipoDeCambio.Name = "colTipoDeCambio"
        Me.colTipoDeCambio.OptionsColumn.AllowEdit = False
        Me.colTipoDeCambio.OptionsColumn.AllowFocus = False
        Me.colTipoDeCambio.OptionsColumn.ReadOnly = True
        Me.colTipoDeCambio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TipoCambio", "c")})
        Me.colTipoDeCambio.Visible = True
        Me.colTipoDeCambio.VisibleIndex = 10
        '
        'colFacturaRelacionada
        '
        Me.colFacturaRelacionada.Caption = "Factura Relacionada"
        Me.colFacturaRelacionada.FieldName = ""
        Me.colFacturaRelacionada.Name = "colFacturaRelacionada"
        Me.colFacturaRelacionada.OptionsColumn.AllowEdit = False
        Me.colFacturaRelacionada.OptionsColumn.AllowFocus = False
        Me.colFacturaRelacionada.OptionsColumn.ReadOnly = True
        '
        'colAdicional
        '
        Me.colAdicional.Caption = ""
        Me.colAdicional.FieldName = ""
        Me.colAdicional.Name = "colAdicional"
        Me.colAdicional.OptionsColumn.AllowEdit = False
        Me.colAdicional.OptionsColumn.AllowFocus = False
        Me.colAdicional.OptionsColumn.ReadOnly = True
        '
        'colEstatus
        '
        Me.colEstatus.Caption = "Estatus"
        Me.colEstatus.FieldName = "Estatus"
        Me.colEstatus.Name = "colEstatus"
        Me.colEstatus.OptionsColumn.AllowEdit = False
        Me.colEstatus.OptionsColumn.ReadOnly = True
        '
        'colTotalMXN
        '
        Me.colTotalMXN.Caption = "Total MXN"
        Me.colTotalMXN.DisplayFormat.FormatString = "c"
        Me.colTotalMXN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTotalMXN.FieldName = "TotalMXN"
        Me.colTotalMXN.Name = "colTotalMXN"
        Me.colTotalMXN.OptionsColumn.AllowEdit = False
        Me.colTotalMXN.OptionsColumn.ReadOnly = True
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Controls.Add(Me.ControlContainerFiltros)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem3})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 239
        Me.NavBarControl1.Size = New System.Drawing.Size(239, 418)
        Me.NavBarControl1.TabIndex = 1
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.Visible = False
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtros de Facturas"
        Me.NavBarGroup1.ControlContainer = Me.ControlContainerFiltros
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 140
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'ControlContainerFiltros
        '
        Me.ControlContainerFiltros.Controls.Add(Me.lblCodigoCliente)
        Me.ControlContainerFiltros.Controls.Add(Me.lblNombreCliente)
        Me.ControlContainerFiltros.Controls.Add(Me.btnBuscarCliente)
        Me.ControlContainerFiltros.Controls.Add(Me.cbCorreos)
        Me.ControlContainerFiltros.Controls.Add(Me.lblContacto)
        Me.ControlContainerFiltros.Controls.Add(Me.CLBEstados)
        Me.ControlContainerFiltros.Controls.Add(Me.LabelControl2)
        Me.ControlContainerFiltros.Name = "ControlContainerFiltros"
        Me.ControlContainerFiltros.Size = New System.Drawing.Size(231, 136)
        Me.ControlContainerFiltros.TabIndex = 0
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Appearance.BackColor = System.Drawing.Color.White
        Me.lblCodigoCliente.Appearance.Options.UseBackColor = True
        Me.lblCodigoCliente.Appearance.Options.UseTextOptions = True
        Me.lblCodigoCliente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCodigoCliente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodigoCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblCodigoCliente.Location = New System.Drawing.Point(107, 88)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(110, 22)
        Me.lblCodigoCliente.TabIndex = 6
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.Location = New System.Drawing.Point(11, 92)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(90, 13)
        Me.lblNombreCliente.TabIndex = 5
        Me.lblNombreCliente.Text = "Código de Cliente"
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.Location = New System.Drawing.Point(74, 54)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(143, 23)
        Me.btnBuscarCliente.TabIndex = 4
        Me.btnBuscarCliente.Text = "Cargar Correos"
        '
        'cbCorreos
        '
        Me.cbCorreos.Location = New System.Drawing.Point(74, 27)
        Me.cbCorreos.MenuManager = Me.RibbonControl
        Me.cbCorreos.Name = "cbCorreos"
        Me.cbCorreos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbCorreos.Size = New System.Drawing.Size(143, 20)
        Me.cbCorreos.TabIndex = 3
        '
        'lblContacto
        '
        Me.lblContacto.Location = New System.Drawing.Point(11, 30)
        Me.lblContacto.Name = "lblContacto"
        Me.lblContacto.Size = New System.Drawing.Size(31, 13)
        Me.lblContacto.TabIndex = 2
        Me.lblContacto.Text = "E-Mail"
        '
        'CLBEstados
        '
        Me.CLBEstados.Location = New System.Drawing.Point(74, 4)
        Me.CLBEstados.MenuManager = Me.RibbonControl
        Me.CLBEstados.Name = "CLBEstados"
        Me.CLBEstados.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CLBEstados.Size = New System.Drawing.Size(143, 20)
        Me.CLBEstados.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Estatus CFD"
        '
        'NavBarItem3
        '
        Me.NavBarItem3.Caption = "NavBarItem3"
        Me.NavBarItem3.Name = "NavBarItem3"
        '
        'XtraProgressControl1
        '
        Me.XtraProgressControl1.Location = New System.Drawing.Point(316, 124)
        Me.XtraProgressControl1.MaxValue = 100
        Me.XtraProgressControl1.MinValue = 0
        Me.XtraProgressControl1.Name = "XtraProgressControl1"
        Me.XtraProgressControl1.ShowPorcentage = False
        Me.XtraProgressControl1.Size = New System.Drawing.Size(150, 150)
        Me.XtraProgressControl1.Step = 0
        Me.XtraProgressControl1.TabIndex = 3
        Me.XtraProgressControl1.Value = 0
        Me.XtraProgressControl1.Visible = False
        '
        'gOperacionesPendientes
        '
        Me.gOperacionesPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gOperacionesPendientes.MainView = Me.grdView
        Me.gOperacionesPendientes.MenuManager = Me.RibbonControl
        Me.gOperacionesPendientes.Name = "gOperacionesPendientes"
        Me.gOperacionesPendientes.TabIndex = 4
        Me.gOperacionesPendientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        Me.grdView.GridControl = Me.gOperacionesPendientes
        Me.grdView.Name = "grdView"
        '
        'GridControl_Facturas
        '
        Me.GridControl_Facturas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridControl_Facturas.MainView = Me.GridView_Facturas
        Me.GridControl_Facturas.Name = "GridControl_Facturas"
        Me.GridControl_Facturas.Size = New System.Drawing.Size(827, 120)
        Me.GridControl_Facturas.TabIndex = 5
        Me.GridControl_Facturas.Visible = False
        Me.GridControl_Facturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView_Facturas})
        Me.GridView_Facturas.GridControl = Me.GridControl_Facturas
        Me.GridView_Facturas.Name = "GridView_Facturas"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridControl1.MainView = Me.gridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(827, 120)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.Visible = False
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView1})
        Me.gridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClave, Me.colNumeoOperacion})
        Me.gridView1.GridControl = Me.GridControl1
        Me.gridView1.Name = "gridView1"
        Me.colClave.Caption = "Clave"
        Me.colClave.FieldName = "Clave"
        Me.colClave.Name = "colClave"
        Me.colClave.Visible = True
        Me.colClave.VisibleIndex = 0
        Me.colNumeoOperacion.Caption = "Número de Operación"
        Me.colNumeoOperacion.FieldName = "NumeroOperacion"
        Me.colNumeoOperacion.Name = "colNumeoOperacion"
        Me.colNumeoOperacion.Visible = True
        Me.colNumeoOperacion.VisibleIndex = 1
        '
        'buscarTextEdit
        '
        Me.buscarTextEdit.Name = "buscarTextEdit"
        Me.buscarTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.buscarTextEdit.TabIndex = 7
        Me.buscarTextEdit.Visible = False
        '
        'splashProgressBar, GeneraPedidos_ProgressBar1, GroupDocProgressBar
        '
        Me.splashProgressBar.Location = New System.Drawing.Point(316, 124)
        Me.splashProgressBar.Name = "splashProgressBar"
        Me.splashProgressBar.Size = New System.Drawing.Size(150, 150)
        Me.splashProgressBar.Visible = False
        Me.GeneraPedidos_ProgressBar1.Location = New System.Drawing.Point(316, 124)
        Me.GeneraPedidos_ProgressBar1.Name = "GeneraPedidos_ProgressBar1"
        Me.GeneraPedidos_ProgressBar1.Size = New System.Drawing.Size(150, 150)
        Me.GeneraPedidos_ProgressBar1.Visible = False
        Me.GroupDocProgressBar.Location = New System.Drawing.Point(316, 124)
        Me.GroupDocProgressBar.Name = "GroupDocProgressBar"
        Me.GroupDocProgressBar.Size = New System.Drawing.Size(150, 150)
        Me.GroupDocProgressBar.Visible = False
        '
        'cbeCBEASeleccionar
        '
        Me.cbeCBEASeleccionar.Location = New System.Drawing.Point(74, 112)
        Me.cbeCBEASeleccionar.Name = "cbeCBEASeleccionar"
        Me.cbeCBEASeleccionar.Size = New System.Drawing.Size(143, 20)
        Me.cbeCBEASeleccionar.TabIndex = 7
        Me.ControlContainerFiltros.Controls.Add(Me.cbeCBEASeleccionar)
        '
        'RibbonGeneralPageGroup5
        '
        Me.cmdNewB.Caption = "Nueva Operación"
        Me.cmdNewB.Name = "cmdNewB"
        Me.cmdVerFactura.Caption = "Ver Factura"
        Me.cmdVerFactura.Name = "cmdVerFactura"
        Me.cmdImportarCSV.Caption = "Importar CSV"
        Me.cmdImportarCSV.Name = "cmdImportarCSV"
        Me.cmdImportarXML.Caption = "Importar XML"
        Me.cmdImportarXML.Name = "cmdImportarXML"
        Me.cmdNewOrdenDeCompra.Caption = "Nueva Orden de Compra"
        Me.cmdNewOrdenDeCompra.Name = "cmdNewOrdenDeCompra"
        Me.cmdNewOrdenDeCompra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnNotaCargo.Caption = "Nota de Cargo"
        Me.btnNotaCargo.Name = "btnNotaCargo"
        Me.btnNotaCredito.Caption = "Nota de Crédito"
        Me.btnNotaCredito.Name = "btnNotaCredito"
        Me.btnNCSinTimbre.Caption = "Borrar Notas sin Timbre"
        Me.btnNCSinTimbre.Name = "btnNCSinTimbre"
        Me.ceiFacSimpPub32remision.Caption = "Remisión"
        Me.ceiFacSimpPub32remision.Name = "ceiFacSimpPub32remision"
        Me.btnImportarXML.Caption = "Importar XML"
        Me.btnImportarXML.Name = "btnImportarXML"
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdNewB, Me.cmdVerFactura, Me.cmdImportarCSV, Me.cmdImportarXML, Me.cmdNewOrdenDeCompra, Me.btnNotaCargo, Me.btnNotaCredito, Me.btnNCSinTimbre, Me.ceiFacSimpPub32remision, Me.btnImportarXML})
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.cmdNewB)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.cmdVerFactura)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.cmdImportarCSV)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.cmdImportarXML)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.cmdNewOrdenDeCompra)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.btnNotaCargo)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.btnNotaCredito)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.btnNCSinTimbre)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.ceiFacSimpPub32remision)
        Me.RibbonGeneralPageGroup5.ItemLinks.Add(Me.btnImportarXML)
        Me.RibbonGeneralPageGroup5.Name = "RibbonGeneralPageGroup5"
        Me.RibbonGeneralPageGroup5.Text = "Documentos"
        Me.RibbonGeneractorePage1.Groups.Add(Me.RibbonGeneralPageGroup5)
        Me.ClientPanel.Controls.Add(Me.gOperacionesPendientes)
        Me.ClientPanel.Controls.Add(Me.GridControl_Facturas)
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.buscarTextEdit)
        Me.ClientPanel.Controls.Add(Me.splashProgressBar)
        Me.ClientPanel.Controls.Add(Me.GeneraPedidos_ProgressBar1)
        Me.ClientPanel.Controls.Add(Me.GroupDocProgressBar)
        '
        'RibbonGeneralPageGroup6, RibbonGeneralPageGroup7: the operations' actions and complements
        '
        Me.RibbonGeneralPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.cmdPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPreview.Caption = "Vista Previa"
        Me.cmdPreview.Name = "cmdPreview"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.cmdPreview)
        Me.btnModificarOrdenDeCompra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModificarOrdenDeCompra.Caption = "Orden de Compra (Addenda)"
        Me.btnModificarOrdenDeCompra.Name = "btnModificarOrdenDeCompra"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnModificarOrdenDeCompra)
        Me.Button_VistaPrevia = New DevExpress.XtraBars.BarButtonItem()
        Me.Button_VistaPrevia.Caption = "Imprimir Lista"
        Me.Button_VistaPrevia.Name = "Button_VistaPrevia"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.Button_VistaPrevia)
        Me.Busqueda = New DevExpress.XtraBars.BarButtonItem()
        Me.Busqueda.Caption = "Búsqueda"
        Me.Busqueda.Name = "Busqueda"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.Busqueda)
        Me.btn_Detalle = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Detalle.Caption = "Detalle"
        Me.btn_Detalle.Name = "btn_Detalle"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btn_Detalle)
        Me.btnEnviarSAT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarSAT.Caption = "Enviar al SAT"
        Me.btnEnviarSAT.Name = "btnEnviarSAT"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnEnviarSAT)
        Me.btnEmitirFacturasPre = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEmitirFacturasPre.Caption = "Emitir Prefactura"
        Me.btnEmitirFacturasPre.Name = "btnEmitirFacturasPre"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnEmitirFacturasPre)
        Me.btnAsignarDestino = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsignarDestino.Caption = "Asignar Destino"
        Me.btnAsignarDestino.Name = "btnAsignarDestino"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnAsignarDestino)
        Me.btnAsignarComplemento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsignarComplemento.Caption = "Asignar Complemento"
        Me.btnAsignarComplemento.Name = "btnAsignarComplemento"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnAsignarComplemento)
        Me.btnIncorporarPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIncorporarPedido.Caption = "Incorporar al Pedido"
        Me.btnIncorporarPedido.Name = "btnIncorporarPedido"
        Me.RibbonGeneralPageGroup6.ItemLinks.Add(Me.btnIncorporarPedido)
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdPreview, Me.btnModificarOrdenDeCompra, Me.Button_VistaPrevia, Me.Busqueda, Me.btn_Detalle, Me.btnEnviarSAT, Me.btnEmitirFacturasPre, Me.btnAsignarDestino, Me.btnAsignarComplemento, Me.btnIncorporarPedido})
        Me.RibbonGeneralPageGroup6.Name = "RibbonGeneralPageGroup6"
        Me.RibbonGeneralPageGroup6.Text = "Operación"
        Me.RibbonGeneractorePage1.Groups.Add(Me.RibbonGeneralPageGroup6)
        Me.RibbonGeneralPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ProcedeComplementoVehiculoUsado = New DevExpress.XtraBars.BarButtonItem()
        Me.ProcedeComplementoVehiculoUsado.Caption = "Vehículo Usado"
        Me.ProcedeComplementoVehiculoUsado.Name = "ProcedeComplementoVehiculoUsado"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.ProcedeComplementoVehiculoUsado)
        Me.ProcedeComplementoVentaVehiculos = New DevExpress.XtraBars.BarButtonItem()
        Me.ProcedeComplementoVentaVehiculos.Caption = "Venta de Vehículos"
        Me.ProcedeComplementoVentaVehiculos.Name = "ProcedeComplementoVentaVehiculos"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.ProcedeComplementoVentaVehiculos)
        Me.ProcedeComplementoServiciosParciales = New DevExpress.XtraBars.BarButtonItem()
        Me.ProcedeComplementoServiciosParciales.Caption = "Servicios Parciales"
        Me.ProcedeComplementoServiciosParciales.Name = "ProcedeComplementoServiciosParciales"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.ProcedeComplementoServiciosParciales)
        Me.CrearComprobantePagos = New DevExpress.XtraBars.BarButtonItem()
        Me.CrearComprobantePagos.Caption = "Comercio Exterior"
        Me.CrearComprobantePagos.Name = "CrearComprobantePagos"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.CrearComprobantePagos)
        Me.ProcedeComplementoINE = New DevExpress.XtraBars.BarButtonItem()
        Me.ProcedeComplementoINE.Caption = "INE"
        Me.ProcedeComplementoINE.Name = "ProcedeComplementoINE"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.ProcedeComplementoINE)
        Me.CrearComprobanteEducativos = New DevExpress.XtraBars.BarButtonItem()
        Me.CrearComprobanteEducativos.Caption = "Educativos"
        Me.CrearComprobanteEducativos.Name = "CrearComprobanteEducativos"
        Me.RibbonGeneralPageGroup7.ItemLinks.Add(Me.CrearComprobanteEducativos)
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ProcedeComplementoVehiculoUsado, Me.ProcedeComplementoVentaVehiculos, Me.ProcedeComplementoServiciosParciales, Me.CrearComprobantePagos, Me.ProcedeComplementoINE, Me.CrearComprobanteEducativos})
        Me.RibbonGeneralPageGroup7.Name = "RibbonGeneralPageGroup7"
        Me.RibbonGeneralPageGroup7.Text = "Complementos"
        Me.RibbonGeneractorePage1.Groups.Add(Me.RibbonGeneralPageGroup7)
        Me.ClientPanel.Controls.SetChildIndex(Me.gOperacionesPendientes, 0)
        '
        'xFEC500110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1066, 579)
        Me.DescripcionFormulario = "Este formulario permite Generar el archivo XML del CFD Electrónico Versión 3.3, e" &
    "nviarlo por correo electrónico, o imprimirlo para enviarlo como documento fiscal" &
    "."
        Me.FechaCreacionFormulario = New Date(2010, 2, 2, 0, 0, 0, 0)
        Me.KeyPreview = True
        Me.Name = "xFEC500110"
        Me.ProgramadorAutor = "ABCD"
        Me.Text = "Documentos Fiscales (Facturas, NC y/o Recibos de Retención )"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientFacturasGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientFacturasGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.ControlContainerFiltros.ResumeLayout(False)
        Me.ControlContainerFiltros.PerformLayout()
        CType(Me.cbCorreos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLBEstados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonGeneractorePage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonGeneralPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LLenaGridBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents repoSeleccionaRuta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEnviaRecepcionRepetidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGeneralPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GeneratorStandarBarSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CFDStandarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportXMLBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents VeriBanamexBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents VeriBancomerBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents VeriSantanderBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cfdAdendagen_binario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneratorLinkBarButtonItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CartaLigaBarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CartaLigaBarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGeneralPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiValidacionRechazadas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGeneralPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GeneratorCFDBarText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneratorCBBBarText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneratorBlueImpresosBarText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiTimbrarDocumento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiTimbrarDocumento2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents ClientFacturasGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ClientFacturasGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClienteId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaEmision As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaVencimiento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmaestroOCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalFactura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoDeCambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFacturaRelacionada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalMXN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ControlContainerFiltros As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents lblCodigoCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNombreCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBuscarCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbCorreos As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lblContacto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CLBEstados As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NavBarItem3 As DevExpress.XtraNavBar.NavBarItem

    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gOperacionesPendientes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl_Facturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView_Facturas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents colClave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumeoOperacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents buscarTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents splashProgressBar As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents GeneraPedidos_ProgressBar1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents GroupDocProgressBar As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents cbeCBEASeleccionar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RibbonGeneralPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNotaCargo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNotaCredito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNCSinTimbre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ceiFacSimpPub32remision As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportarXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGeneralPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGeneralPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnModificarOrdenDeCompra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button_VistaPrevia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Busqueda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn_Detalle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnviarSAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmitirFacturasPre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsignarDestino As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsignarComplemento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIncorporarPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ProcedeComplementoVehiculoUsado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ProcedeComplementoVentaVehiculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ProcedeComplementoServiciosParciales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CrearComprobantePagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ProcedeComplementoINE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CrearComprobanteEducativos As DevExpress.XtraBars.BarButtonItem
End Class
