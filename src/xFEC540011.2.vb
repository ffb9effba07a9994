Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraSplashScreen
Partial Public Class xFEC540011
    Inherits eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC540011))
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
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtIDEmpresaBuscar = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.tbrNumCertificado = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBuscarPorFiltro = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNuevo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnEditar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEditorCuentas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesconfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProcesar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGruposUsuario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEliminar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnterprise = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarAño = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportarDatosGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSincronizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSalir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnInfoAutor = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnCambiarSucursal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarCertificado = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnNuevoCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarFechaTrabajo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClonarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGenerarDD = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTimbrar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMensajero = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SplashScreenManager1 = New SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.grdCFD = New DevExpress.XtraGrid.GridControl()
        Me.grvCFD = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSerieAndFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailReceptor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEsCancelado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstatusDeCancelacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControlMes = New DevExpress.XtraEditors.LabelControl()
        Me.txtFolio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RibbonPageGroupComprobantes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnShowData = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGenaratePdfByStored = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuExportXML = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuExportPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCreditNote = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdListaPagos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConsultaEbook = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFacturasRecibidas = New DevExpress.XtraBars.BarButtonItem()
        Me.EXPORT_TO_DIGITALIZADOR = New DevExpress.XtraBars.BarButtonItem()
        Me.NAVBARGROUP_DIGITALIZADOR = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PERMISO_CONSULTA_CFDI = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_EFACTURA = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_CANCELACION = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_PRECONTABILIDAD = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_IMPORTAR_FACTURAS = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_EXPORTAR_FACTURAS = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_CAMBIAR_MES = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_GUIA_XML_SECUNDARIO = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_ELIMINAR_FACTURAS = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_CFDI_2_0 = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_CFDI_2_0_POR_LOTES = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_CFDI_RETENCIONES_2_0 = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_ENVIO_A_GUARDATA = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_EXPORTAR_FACTURAS_A_GUARDATA = New DevExpress.XtraBars.BarButtonItem()
        Me.PERMISO_ENVIAR_A_GUARDATA = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroupComprobantes)
        Me.RibbonPageAcciones = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupAcciones = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnBuscarEnLista = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuAddAddenda = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuPrintPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuExportWord = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuSendToFacturasFijas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVerAcuse = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuExportAcuse = New DevExpress.XtraBars.BarButtonItem()
        Me.btnActualizarEstatus = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRefacturar = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdGeneraPago = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdGenerarMulti = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtIDEmpresaBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbrNumCertificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        '
        'RibbonControl.ExpandCollapseItem
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNuevo, Me.btnEditar, Me.btnImprimir, Me.btnConfirmar, Me.btnDesconfirmar, Me.btnCambiarCertificado, Me.btnCambiarFechaTrabajo, Me.btnClonarDoc, Me.btnEnterprise, Me.BarButtonItem1, Me.btnGenerarDD, Me.btnTimbrar, Me.btnNuevoCliente, Me.btnCambiarAño, Me.btnCambiarSucursal, Me.btnInfoAutor, Me.btnExportarDatosGrid, Me.btnProcesar, Me.btnEliminar, Me.btnGruposUsuario, Me.btnMensajero, Me.btnSincronizar, Me.btnSalir, Me.btnCancelarConfirmar, Me.btnEnviarEmail, Me.btnEditorCuentas})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 35
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(1360, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.ProgressControl1)
        Me.ClientPanel.Controls.Add(Me.GridControl4)
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1360, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "GuardarCambios")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "VisualizarExcel")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "VisualizarWord")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Refresh")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "VisualizarOutlook")
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.GridView2.GridControl = Me.GridControl4
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Numero_Poliza"
        Me.GridColumn2.FieldName = "Numero_Factura"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Width = 300
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Concepto"
        Me.GridColumn8.FieldName = "Concepto"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Fecha_Factura"
        Me.GridColumn9.FieldName = "Fecha_Factura"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 158
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Monto_Factura"
        Me.GridColumn10.DisplayFormat.FormatString = "c"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "Monto_Factura"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 144
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Rfc_Consolidado"
        Me.GridColumn11.FieldName = "Rfc_Consolidado"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 126
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Nombre_Consolidado"
        Me.GridColumn12.FieldName = "Nombre_Consolidado"
        Me.GridColumn12.Name = "GridColumn12"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Rfc_Relacionado"
        Me.GridColumn13.FieldName = "Rfc_Relacionado"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 120
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Numero_Factura"
        Me.GridColumn14.FieldName = "Numero_Factura"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 336
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Tipo"
        Me.GridColumn15.FieldName = "Tipo"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 5
        Me.GridColumn15.Width = 133
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Generado_Por"
        Me.GridColumn16.FieldName = "Generado_Por"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 6
        Me.GridColumn16.Width = 175
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Estatus"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn17.FieldName = "Estatus"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 7
        Me.GridColumn17.Width = 150
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = CType(My.Resources.Palomita_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "Esperando..."
        Me.GridControl4.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl4.Location = New System.Drawing.Point(0, 27)
        Me.GridControl4.MainView = Me.GridView3
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit1})
        Me.GridControl4.Size = New System.Drawing.Size(1360, 391)
        Me.GridControl4.TabIndex = 9
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3, Me.GridView2})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn18, Me.GridColumn19, Me.GridColumn22, Me.GridColumn40, Me.GridColumn35, Me.GridColumn36, Me.GridColumn25, Me.GridColumn20, Me.GridColumn21, Me.GridColumn23, Me.GridColumn24, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn31, Me.GridColumn32, Me.GridColumn30, Me.GridColumn33, Me.GridColumn34, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn41, Me.GridColumn42})
        Me.GridView3.CustomizationFormBounds = New System.Drawing.Rectangle(607, 480, 216, 183)
        Me.GridView3.GridControl = Me.GridControl4
        Me.GridView3.GroupPanelText = "Arrastre una Columna por encima para Agrupar..."
        Me.GridView3.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Monto Total Factura", Me.GridColumn40, "c"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Descuentos", Me.GridColumn35, "c"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Neto", Me.GridColumn36, "c"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total_Facturas", Me.GridColumn30, String.Empty)})
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ShowFooter = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Concepto"
        Me.GridColumn1.FieldName = "Concepto"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Tipo"
        Me.GridColumn3.FieldName = "Tipo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Tipo", "{0}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Rfc_Consolidado"
        Me.GridColumn4.FieldName = "Rfc_Consolidado"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Rfc_Relacionado"
        Me.GridColumn5.FieldName = "Rfc_Relacionado"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Numero_Factura"
        Me.GridColumn6.FieldName = "Numero_Factura"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Consecutivo"
        Me.GridColumn7.DisplayFormat.FormatString = "d"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn7.FieldName = "Consecutivo"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Fecha_Factura"
        Me.GridColumn18.DisplayFormat.FormatString = "d"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn18.FieldName = "Fecha_Factura"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.AllowFocus = False
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Nombre_Archivo"
        Me.GridColumn19.FieldName = "Nombre_Archivo"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 6
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Numero_Certificado"
        Me.GridColumn22.FieldName = "Numero_Certificado"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 7
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Monto_Total"
        Me.GridColumn40.DisplayFormat.FormatString = "c"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "Monto Total Factura"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.OptionsColumn.ReadOnly = True
        Me.GridColumn40.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Monto Total Factura", "c")})
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 8
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Descuentos"
        Me.GridColumn35.DisplayFormat.FormatString = "c"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "Descuentos"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.OptionsColumn.ReadOnly = True
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Descuentos", "c")})
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 9
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Neto"
        Me.GridColumn36.DisplayFormat.FormatString = "c"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "Neto"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.OptionsColumn.ReadOnly = True
        Me.GridColumn36.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Neto", "c")})
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 10
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Fecha_Recepcion"
        Me.GridColumn25.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn25.FieldName = "Fecha_Recepcion"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit2.ImageOptions.ImageChecked = CType(My.Resources.Palomita_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Estatus"
        Me.GridColumn20.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn20.FieldName = "Estatus"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 11
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit4.ImageOptions.ImageChecked = CType(My.Resources.Aceptar_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Comprobante_Xml"
        Me.GridColumn21.FieldName = "Comprobante_Xml"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 12
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Tipo"
        Me.GridColumn23.FieldName = "Tipo"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 14
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Generado_Por"
        Me.GridColumn24.FieldName = "Generado_Por"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 15
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Fecha_Captura"
        Me.GridColumn26.FieldName = "Fecha_Captura"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.ReadOnly = True
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Monto_Original"
        Me.GridColumn27.FieldName = "Monto_Original"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.ReadOnly = True
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Proveedor_Nombre"
        Me.GridColumn28.FieldName = "Proveedor_Nombre"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Resultado_Timbrado"
        Me.GridColumn29.FieldName = "Resultado_Timbrado"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Fecha_Email"
        Me.GridColumn31.FieldName = "Fecha_Email"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Fecha_Vencimiento"
        Me.GridColumn32.DisplayFormat.FormatString = "c"
        Me.GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn32.FieldName = "Fecha_Vencimiento"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.OptionsColumn.ReadOnly = True
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Enviado_Por_Email"
        Me.GridColumn30.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn30.FieldName = "Total_Facturas"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.ReadOnly = True
        Me.GridColumn30.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total_Facturas", "c")})
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 13
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Enviado_por"
        Me.GridColumn33.FieldName = "Enviado_por"
        Me.GridColumn33.Name = "GridColumn33"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Fecha_Captura_Cancelacion"
        Me.GridColumn34.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn34.FieldName = "Fecha_Captura_Cancelacion"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.OptionsColumn.ReadOnly = True
        Me.GridColumn34.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fecha_Captura_Cancelacion", "c")})
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 16
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Subtotal"
        Me.GridColumn37.DisplayFormat.FormatString = "c"
        Me.GridColumn37.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn37.FieldName = "Subtotal"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.OptionsColumn.ReadOnly = True
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 17
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Conversion_Dolares"
        Me.GridColumn38.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.GridColumn38.FieldName = "Conversion_Dolares"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        Me.GridColumn38.OptionsColumn.ReadOnly = True
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 18
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit5.ImageOptions.ImageChecked = CType(My.Resources.Aceptar_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit5.ImageOptions.ImageGrayed = CType(My.Resources.Reloj_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit5.ImageOptions.ImageUnchecked = CType(My.Resources.Cancelar_16, System.Drawing.Image)
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Observaciones"
        Me.GridColumn39.FieldName = "Observaciones"
        Me.GridColumn39.Name = "GridColumn39"
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Motivo_Cancelacion"
        Me.GridColumn41.FieldName = "Motivo_Cancelacion"
        Me.GridColumn41.Name = "GridColumn41"
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Timbrado_Por"
        Me.GridColumn42.FieldName = "Timbrado_Por"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.ReadOnly = True
        Me.GridColumn42.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit3.DisplayValueChecked = "CANCELADA"
        Me.RepositoryItemCheckEdit3.DisplayValueGrayed = "CANCELANDO"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Personas_32")
        Me.LargeImageCollection.Images.SetKeyName(1, "Sobre_32")
        Me.LargeImageCollection.Images.SetKeyName(2, "Delete_32")
        Me.LargeImageCollection.Images.SetKeyName(3, "Write_32")
        Me.LargeImageCollection.Images.SetKeyName(4, "Calculator_32")
        Me.LargeImageCollection.Images.SetKeyName(5, "Print_32")
        Me.LargeImageCollection.Images.SetKeyName(6, "CheckBox2_32")
        Me.LargeImageCollection.Images.SetKeyName(7, "Up2_32")
        Me.LargeImageCollection.Images.SetKeyName(8, "Printer_32")
        Me.LargeImageCollection.Images.SetKeyName(9, "History_32")
        Me.LargeImageCollection.Images.SetKeyName(10, "Options_32")
        Me.LargeImageCollection.Images.SetKeyName(11, "Refresh")
        Me.LargeImageCollection.Images.SetKeyName(12, "ERP_32")
        Me.LargeImageCollection.Images.SetKeyName(13, "Usuarios_32")
        Me.LargeImageCollection.Images.SetKeyName(14, "users_32")
        Me.LargeImageCollection.Images.SetKeyName(15, "Branch_32")
        Me.LargeImageCollection.Images.SetKeyName(16, "Certificate_32")
        Me.LargeImageCollection.Images.SetKeyName(17, "Time_32")
        Me.LargeImageCollection.Images.SetKeyName(18, "Cuenta_32")
        Me.LargeImageCollection.Images.SetKeyName(19, "LibroAuxiliar_32")
        Me.LargeImageCollection.Images.SetKeyName(20, "LibroDiario_32")
        Me.LargeImageCollection.Images.SetKeyName(21, "Clonar_32")
        Me.LargeImageCollection.Images.SetKeyName(22, "Disquete_32")
        Me.LargeImageCollection.Images.SetKeyName(23, "check2_32")
        Me.LargeImageCollection.Images.SetKeyName(24, "VisualizarOutlook")
        Me.LargeImageCollection.Images.SetKeyName(25, "ExportExcel_32")
        Me.LargeImageCollection.Images.SetKeyName(26, "InfoAutor_32")
        Me.LargeImageCollection.Images.SetKeyName(27, "Sincronizar_32")
        Me.LargeImageCollection.Images.SetKeyName(28, "Persona_Delete_32")
        Me.LargeImageCollection.Images.SetKeyName(29, "Mensajero_32")
        '
        'ProgressControl1
        '
        Me.ProgressControl1.Location = New System.Drawing.Point(480, 119)
        Me.ProgressControl1.MaxValue = 100
        Me.ProgressControl1.MinValue = 0
        Me.ProgressControl1.Name = "ProgressControl1"
        Me.ProgressControl1.ShowPorcentage = False
        Me.ProgressControl1.Size = New System.Drawing.Size(126, 121)
        Me.ProgressControl1.Step = 0
        Me.ProgressControl1.TabIndex = 11
        Me.ProgressControl1.Value = 0
        Me.ProgressControl1.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtIDEmpresaBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.tbrNumCertificado)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.btnBuscarPorFiltro)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1360, 27)
        Me.PanelControl1.TabIndex = 10
        '
        'txtIDEmpresaBuscar
        '
        Me.txtIDEmpresaBuscar.Location = New System.Drawing.Point(150, 2)
        Me.txtIDEmpresaBuscar.MenuManager = Me.RibbonControl
        Me.txtIDEmpresaBuscar.Name = "txtIDEmpresaBuscar"
        Me.txtIDEmpresaBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIDEmpresaBuscar.Properties.Items.AddRange(New Object() {"Empresa", "Tipo", "Rotulo_Factura", "Numero_Factura", "UUID", "Consecutivo", "Fecha_Factura", "Monto_Total", "Comprobante_Xml", "Generador_Cfdi", "Timbrado_Por", "Numero_Certificado"})
        Me.txtIDEmpresaBuscar.Size = New System.Drawing.Size(100, 20)
        Me.txtIDEmpresaBuscar.TabIndex = 6
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(123, 6)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl14.TabIndex = 5
        Me.LabelControl14.Text = "Filtro"
        '
        'tbrNumCertificado
        '
        Me.tbrNumCertificado.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.tbrNumCertificado.Location = New System.Drawing.Point(41, 2)
        Me.tbrNumCertificado.MenuManager = Me.RibbonControl
        Me.tbrNumCertificado.Name = "tbrNumCertificado"
        Me.tbrNumCertificado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tbrNumCertificado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tbrNumCertificado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tbrNumCertificado.Properties.IsFloatValue = False
        Me.tbrNumCertificado.Properties.Mask.EditMask = "N00"
        Me.tbrNumCertificado.Properties.MaxLength = 4
        Me.tbrNumCertificado.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.tbrNumCertificado.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.tbrNumCertificado.Size = New System.Drawing.Size(61, 20)
        Me.tbrNumCertificado.TabIndex = 4
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl13.TabIndex = 3
        Me.LabelControl13.Text = "Año"
        '
        'btnBuscarPorFiltro
        '
        Me.btnBuscarPorFiltro.Location = New System.Drawing.Point(268, 1)
        Me.btnBuscarPorFiltro.Name = "btnBuscarPorFiltro"
        Me.btnBuscarPorFiltro.Size = New System.Drawing.Size(75, 23)
        Me.btnBuscarPorFiltro.TabIndex = 2
        Me.btnBuscarPorFiltro.Text = "Buscar"
        '
        'btnNuevo
        '
        Me.btnNuevo.Caption = "Importar Facturas"
        Me.btnNuevo.Description = "No Disponible aun."
        Me.btnNuevo.Id = 7
        Me.btnNuevo.ImageOptions.LargeImageIndex = 0
        Me.btnNuevo.Name = "btnNuevo"
        ToolTipTitleItem1.Text = "Importar Facturas"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "No Disponible aun."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Presione F1 para obtener ayuda."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnNuevo.SuperTip = SuperToolTip1
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Gestión"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNuevo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEditar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEditorCuentas)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnConfirmar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnDesconfirmar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnProcesar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGruposUsuario)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEliminar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEnterprise)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCambiarAño)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExportarDatosGrid)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSincronizar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSalir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCancelarConfirmar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEnviarEmail)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Gestión"
        '
        'btnEditar
        '
        Me.btnEditar.Caption = "Mensaje de Pago"
        Me.btnEditar.Description = "Mensaje de Pago"
        Me.btnEditar.Id = 8
        Me.btnEditar.ImageOptions.LargeImageIndex = 2
        Me.btnEditar.Name = "btnEditar"
        ToolTipTitleItem3.Text = "Mensaje de Pago"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Mensaje de Pago"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione F1 para obtener ayuda."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnEditar.SuperTip = SuperToolTip2
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Re-Imprimir Soportes"
        Me.btnImprimir.Description = "Genera la impresión del Mensaje de Pago y/o Documento Relacionado"
        Me.btnImprimir.Id = 9
        Me.btnImprimir.ImageOptions.LargeImageIndex = 7
        Me.btnImprimir.Name = "btnImprimir"
        ToolTipTitleItem5.Text = "Re-Imprimir Soportes"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Genera la impresión del Mensaje de Pago y/o Documento Relacionado"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Presione F1 para obtener ayuda."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnImprimir.SuperTip = SuperToolTip3
        '
        'btnEditorCuentas
        '
        Me.btnEditorCuentas.Caption = "Editor de Cuentas"
        Me.btnEditorCuentas.Id = 34
        Me.btnEditorCuentas.ImageOptions.LargeImageIndex = 29
        Me.btnEditorCuentas.Name = "btnEditorCuentas"
        ToolTipTitleItem7.Text = "Editor de Cuentas"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Permite editar las cuentas contables."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Presione F1 para obtener ayuda."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnEditorCuentas.SuperTip = SuperToolTip4
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Caption = "Confirmar Doctos"
        Me.btnConfirmar.Description = "Cambia el estatus del Docto."
        Me.btnConfirmar.Id = 10
        Me.btnConfirmar.ImageOptions.LargeImageIndex = 1
        Me.btnConfirmar.Name = "btnConfirmar"
        ToolTipTitleItem9.Text = "Confirmar Doctos"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Cambia el estatus del Docto."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Presione F1 para obtener ayuda."
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnConfirmar.SuperTip = SuperToolTip5
        '
        'btnDesconfirmar
        '
        Me.btnDesconfirmar.Caption = "Desconfirmar Doctos"
        Me.btnDesconfirmar.Description = "Revierte el proceso de Comprobación."
        Me.btnDesconfirmar.Id = 11
        Me.btnDesconfirmar.ImageOptions.LargeImageIndex = 6
        Me.btnDesconfirmar.Name = "btnDesconfirmar"
        ToolTipTitleItem11.Text = "Desconfirmar Doctos"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Revierte el proceso de Comprobación."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Presione F1 para obtener ayuda."
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.btnDesconfirmar.SuperTip = SuperToolTip6
        '
        'btnProcesar
        '
        Me.btnProcesar.Caption = "Pre-Procesar"
        Me.btnProcesar.Description = "Genera asientos."
        Me.btnProcesar.Id = 24
        Me.btnProcesar.ImageOptions.LargeImageIndex = 22
        Me.btnProcesar.Name = "btnProcesar"
        '
        'btnGruposUsuario
        '
        Me.btnGruposUsuario.Caption = "Proveedores"
        Me.btnGruposUsuario.Id = 27
        Me.btnGruposUsuario.ImageOptions.LargeImageIndex = 26
        Me.btnGruposUsuario.Name = "btnGruposUsuario"
        '
        'btnEliminar
        '
        Me.btnEliminar.Caption = "Eliminar"
        Me.btnEliminar.Id = 25
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnEnterprise
        '
        Me.btnEnterprise.Caption = "Enterprise"
        Me.btnEnterprise.Description = "Abre el módulo Enterprise."
        Me.btnEnterprise.Id = 15
        Me.btnEnterprise.ImageOptions.LargeImageIndex = 8
        Me.btnEnterprise.Name = "btnEnterprise"
        ToolTipTitleItem13.Text = "Enterprise"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Abre el módulo Enterprise."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Presione F1 para obtener ayuda."
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.btnEnterprise.SuperTip = SuperToolTip7
        '
        'btnCambiarAño
        '
        Me.btnCambiarAño.Caption = "Ejercicio"
        Me.btnCambiarAño.Id = 20
        Me.btnCambiarAño.ImageOptions.LargeImageIndex = 16
        Me.btnCambiarAño.Name = "btnCambiarAño"
        ToolTipTitleItem15.Text = "Ejercicio"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Cambia el ejercicio de trabajo."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Presione F1 para obtener ayuda."
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.btnCambiarAño.SuperTip = SuperToolTip8
        '
        'btnExportarDatosGrid
        '
        Me.btnExportarDatosGrid.Caption = "Exportar Datos"
        Me.btnExportarDatosGrid.Id = 23
        Me.btnExportarDatosGrid.Name = "btnExportarDatosGrid"
        '
        'btnSincronizar
        '
        Me.btnSincronizar.Caption = "Sincronizar"
        Me.btnSincronizar.Id = 29
        Me.btnSincronizar.ImageOptions.LargeImageIndex = 24
        Me.btnSincronizar.Name = "btnSincronizar"
        '
        'btnSalir
        '
        Me.btnSalir.Caption = "Salir"
        Me.btnSalir.Id = 30
        Me.btnSalir.ImageOptions.LargeImageIndex = 27
        Me.btnSalir.Name = "btnSalir"
        '
        'btnCancelarConfirmar
        '
        Me.btnCancelarConfirmar.Caption = "Cancelar Doctos"
        Me.btnCancelarConfirmar.Id = 32
        Me.btnCancelarConfirmar.ImageOptions.LargeImageIndex = 28
        Me.btnCancelarConfirmar.Name = "btnCancelarConfirmar"
        '
        'btnEnviarEmail
        '
        Me.btnEnviarEmail.Caption = "Re-Enviar por E-mail"
        Me.btnEnviarEmail.Id = 33
        Me.btnEnviarEmail.ImageOptions.LargeImageIndex = 1
        Me.btnEnviarEmail.Name = "btnEnviarEmail"
        ToolTipTitleItem17.Text = "Enviar por E-mail"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Reenvía los documentos seleccionados por correo electrónico."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Presione F1 para obtener ayuda."
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.btnEnviarEmail.SuperTip = SuperToolTip9
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnExportarDatosGrid)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Opciones Grid"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInfoAutor)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Información"
        Me.RibbonPageGroup5.Visible = False
        '
        'btnInfoAutor
        '
        Me.btnInfoAutor.Caption = "Info Autor"
        Me.btnInfoAutor.Id = 22
        Me.btnInfoAutor.ImageOptions.LargeImageIndex = 23
        Me.btnInfoAutor.Name = "btnInfoAutor"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCambiarSucursal)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCambiarCertificado)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Ambiente"
        '
        'btnCambiarSucursal
        '
        Me.btnCambiarSucursal.Caption = "Cambiar Sucursal"
        Me.btnCambiarSucursal.Id = 21
        Me.btnCambiarSucursal.ImageOptions.LargeImageIndex = 18
        Me.btnCambiarSucursal.Name = "btnCambiarSucursal"
        '
        'btnCambiarCertificado
        '
        Me.btnCambiarCertificado.Caption = "Cambiar Certificado"
        Me.btnCambiarCertificado.Description = "Cambia el certificado de trabajo."
        Me.btnCambiarCertificado.Id = 12
        Me.btnCambiarCertificado.ImageOptions.LargeImageIndex = 17
        Me.btnCambiarCertificado.Name = "btnCambiarCertificado"
        ToolTipTitleItem19.Text = "Cambiar Certificado"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Cambia el certificado de trabajo."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Presione F1 para obtener ayuda."
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.btnCambiarCertificado.SuperTip = SuperToolTip10
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Buscar"
        Me.BarButtonItem1.Description = "Busca los documentos del ejercicio seleccionado."
        Me.BarButtonItem1.Id = 16
        Me.BarButtonItem1.ImageOptions.LargeImageIndex = 19
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem21.Text = "Buscar Documentos"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Busca los documentos del ejercicio seleccionado."
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "Presione F1 para obtener ayuda."
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.BarButtonItem1.SuperTip = SuperToolTip11
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNuevoCliente)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCambiarFechaTrabajo)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnClonarDoc)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnGenerarDD)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnTimbrar)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnEliminar)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnMensajero)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Catálogos"
        '
        'btnNuevoCliente
        '
        Me.btnNuevoCliente.Caption = "Clientes"
        Me.btnNuevoCliente.Id = 19
        Me.btnNuevoCliente.ImageOptions.LargeImageIndex = 20
        Me.btnNuevoCliente.Name = "btnNuevoCliente"
        '
        'btnCambiarFechaTrabajo
        '
        Me.btnCambiarFechaTrabajo.Caption = "Cuentas Contables"
        Me.btnCambiarFechaTrabajo.Description = "Consulta el catálogo de cuentas contables."
        Me.btnCambiarFechaTrabajo.Id = 13
        Me.btnCambiarFechaTrabajo.ImageOptions.LargeImageIndex = 21
        Me.btnCambiarFechaTrabajo.Name = "btnCambiarFechaTrabajo"
        ToolTipTitleItem23.Text = "Cuentas Contables"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Consulta el catálogo de cuentas contables."
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = "Presione F1 para obtener ayuda."
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip12.Items.Add(ToolTipTitleItem24)
        Me.btnCambiarFechaTrabajo.SuperTip = SuperToolTip12
        '
        'btnClonarDoc
        '
        Me.btnClonarDoc.Caption = "Clonar Doctos."
        Me.btnClonarDoc.Description = "Genera una copia del documento seleccionado."
        Me.btnClonarDoc.Id = 14
        Me.btnClonarDoc.ImageOptions.LargeImageIndex = 22
        Me.btnClonarDoc.Name = "btnClonarDoc"
        ToolTipTitleItem25.Text = "Clonar Doctos."
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Genera una copia del documento seleccionado."
        ToolTipTitleItem26.LeftIndent = 6
        ToolTipTitleItem26.Text = "Presione F1 para obtener ayuda."
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip13.Items.Add(ToolTipTitleItem26)
        Me.btnClonarDoc.SuperTip = SuperToolTip13
        '
        'btnGenerarDD
        '
        Me.btnGenerarDD.Caption = "Generar Diario Directo"
        Me.btnGenerarDD.Id = 17
        Me.btnGenerarDD.ImageOptions.LargeImageIndex = 14
        Me.btnGenerarDD.Name = "btnGenerarDD"
        ToolTipTitleItem27.Text = "Generar Diario Directo"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Genera el diario directo de los documentos."
        ToolTipTitleItem28.LeftIndent = 6
        ToolTipTitleItem28.Text = "Consulte el manual para más información."
        SuperToolTip14.Items.Add(ToolTipTitleItem27)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipTitleItem28)
        Me.btnGenerarDD.SuperTip = SuperToolTip14
        '
        'btnTimbrar
        '
        Me.btnTimbrar.Caption = "Timbrar Recibo Electrónico"
        Me.btnTimbrar.Id = 18
        Me.btnTimbrar.ImageOptions.LargeImageIndex = 5
        Me.btnTimbrar.Name = "btnTimbrar"
        Me.btnTimbrar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMensajero
        '
        Me.btnMensajero.Caption = "Mensajero"
        Me.btnMensajero.Id = 28
        Me.btnMensajero.ImageOptions.LargeImageIndex = 26
        Me.btnMensajero.Name = "btnMensajero"
        '
        'grdCFD: la lista de comprobantes emitidos del mes (RetrieveData)
        '
        Me.grdCFD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCFD.MainView = Me.grvCFD
        Me.grdCFD.Name = "grdCFD"
        Me.grdCFD.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvCFD})
        Me.grvCFD.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSerieAndFolio, Me.colFolio, Me.colUUID, Me.colFecha, Me.colReceptorRFC, Me.colReceptorNombre, Me.colTotal, Me.colEmailReceptor, Me.colEsCancelado, Me.colEstatusDeCancelacion})
        Me.grvCFD.GridControl = Me.grdCFD
        Me.grvCFD.Name = "grvCFD"
        Me.colSerieAndFolio.Caption = "Serie"
        Me.colSerieAndFolio.FieldName = "Serie"
        Me.colFolio.Caption = "Folio"
        Me.colFolio.FieldName = "Folio"
        Me.colUUID.Caption = "UUID"
        Me.colUUID.FieldName = "UUID"
        Me.colFecha.Caption = "Fecha"
        Me.colFecha.FieldName = "Fecha"
        Me.colReceptorRFC.Caption = "RFC Receptor"
        Me.colReceptorRFC.FieldName = "ReceptorRFC"
        Me.colReceptorNombre.Caption = "Receptor"
        Me.colReceptorNombre.FieldName = "ReceptorNombre"
        Me.colTotal.Caption = "Total"
        Me.colTotal.FieldName = "Total"
        Me.colEmailReceptor.Caption = "Correo"
        Me.colEmailReceptor.FieldName = "EmailReceptor"
        Me.colEsCancelado.Caption = "Cancelado"
        Me.colEsCancelado.FieldName = "EsCancelado"
        Me.colEstatusDeCancelacion.Caption = "Estatus de cancelación"
        Me.colEstatusDeCancelacion.FieldName = "EstatusDeCancelacion"
        For Each Columna As DevExpress.XtraGrid.Columns.GridColumn In Me.grvCFD.Columns
            Columna.Name = "col" & Columna.FieldName
            Columna.OptionsColumn.AllowEdit = False
            Columna.Visible = True
        Next
        Me.GridControl4.Visible = False
        Me.ClientPanel.Controls.Add(Me.grdCFD)
        Me.grdCFD.BringToFront()
        '
        'LabelControlMes, txtFolio: el mes de la lista
        '
        Me.LabelControlMes.Location = New System.Drawing.Point(360, 6)
        Me.LabelControlMes.Name = "LabelControlMes"
        Me.LabelControlMes.Text = "Mes"
        Me.txtFolio.Location = New System.Drawing.Point(390, 2)
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.Size = New System.Drawing.Size(100, 20)
        Me.PanelControl1.Controls.Add(Me.LabelControlMes)
        Me.PanelControl1.Controls.Add(Me.txtFolio)
        '
        'RibbonPageGroupComprobantes: las acciones sobre los comprobantes marcados, el primer grupo de la
        'página (también el reenvío y la cancelación, que en Gestión quedan al final)
        '
        Me.btnShowData.Caption = "Ver XML"
        Me.btnShowData.Name = "btnShowData"
        Me.btnGenaratePdfByStored.Caption = "Ver PDF"
        Me.btnGenaratePdfByStored.Name = "btnGenaratePdfByStored"
        Me.mnuExportXML.Caption = "Exportar XML"
        Me.mnuExportXML.Name = "mnuExportXML"
        Me.mnuExportPDF.Caption = "Exportar PDF"
        Me.mnuExportPDF.Name = "mnuExportPDF"
        Me.btnCreditNote.Caption = "Nota de Crédito"
        Me.btnCreditNote.Name = "btnCreditNote"
        Me.btnCreditNote.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdListaPagos.Caption = "Consulta de Pagos"
        Me.cmdListaPagos.Name = "cmdListaPagos"
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnShowData, Me.btnGenaratePdfByStored, Me.mnuExportXML, Me.mnuExportPDF, Me.btnCreditNote, Me.cmdListaPagos})
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.btnShowData)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.btnGenaratePdfByStored)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.mnuExportXML)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.mnuExportPDF)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.btnCreditNote)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.cmdListaPagos)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.btnEnviarEmail)
        Me.RibbonPageGroupComprobantes.ItemLinks.Add(Me.btnCancelarConfirmar)
        Me.RibbonPageGroupComprobantes.Name = "RibbonPageGroupComprobantes"
        Me.RibbonPageGroupComprobantes.Text = "Comprobantes"
        '
        'RibbonPageAcciones: las demás acciones de la pantalla
        '
        Me.btnBuscarEnLista.Caption = "Buscar en la Lista"
        Me.btnBuscarEnLista.Name = "btnBuscarEnLista"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.btnBuscarEnLista)
        Me.mnuAddAddenda.Caption = "Capturar Addenda"
        Me.mnuAddAddenda.Name = "mnuAddAddenda"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.mnuAddAddenda)
        Me.mnuPrintPDF.Caption = "Imprimir PDF"
        Me.mnuPrintPDF.Name = "mnuPrintPDF"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.mnuPrintPDF)
        Me.mnuExportWord.Caption = "Exportar Word"
        Me.mnuExportWord.Name = "mnuExportWord"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.mnuExportWord)
        Me.mnuSendToFacturasFijas.Caption = "Enviar a Facturas Fijas"
        Me.mnuSendToFacturasFijas.Name = "mnuSendToFacturasFijas"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.mnuSendToFacturasFijas)
        Me.btnVerAcuse.Caption = "Ver Acuse"
        Me.btnVerAcuse.Name = "btnVerAcuse"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.btnVerAcuse)
        Me.mnuExportAcuse.Caption = "Exportar Acuse"
        Me.mnuExportAcuse.Name = "mnuExportAcuse"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.mnuExportAcuse)
        Me.btnActualizarEstatus.Caption = "Actualizar Estatus SAT"
        Me.btnActualizarEstatus.Name = "btnActualizarEstatus"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.btnActualizarEstatus)
        Me.btnRefacturar.Caption = "Refacturar Meses Anteriores"
        Me.btnRefacturar.Name = "btnRefacturar"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.btnRefacturar)
        Me.cmdGeneraPago.Caption = "Generar Pago"
        Me.cmdGeneraPago.Name = "cmdGeneraPago"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.cmdGeneraPago)
        Me.cmdGenerarMulti.Caption = "Pago Múltiple"
        Me.cmdGenerarMulti.Name = "cmdGenerarMulti"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.cmdGenerarMulti)
        Me.cmdPrint.Caption = "Imprimir Lista"
        Me.cmdPrint.Name = "cmdPrint"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.cmdPrint)
        Me.btnConsultaEbook.Caption = "Consulta Ebook"
        Me.btnConsultaEbook.Name = "btnConsultaEbook"
        Me.RibbonPageGroupAcciones.ItemLinks.Add(Me.btnConsultaEbook)
        Me.RibbonControl.Items.Add(Me.btnConsultaEbook)
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnBuscarEnLista, Me.mnuAddAddenda, Me.mnuPrintPDF, Me.mnuExportWord, Me.mnuSendToFacturasFijas, Me.btnVerAcuse, Me.mnuExportAcuse, Me.btnActualizarEstatus, Me.btnRefacturar, Me.cmdGeneraPago, Me.cmdGenerarMulti, Me.cmdPrint})
        Me.RibbonPageGroupAcciones.Name = "RibbonPageGroupAcciones"
        Me.RibbonPageGroupAcciones.Text = "Más acciones"
        Me.RibbonPageAcciones.Groups.Add(Me.RibbonPageGroupAcciones)
        Me.RibbonPageAcciones.Name = "RibbonPageAcciones"
        Me.RibbonPageAcciones.Text = "Acciones"
        Me.RibbonControl.Pages.Add(Me.RibbonPageAcciones)
        '
        'Los mismos controles bajo los otros nombres que leen las piezas de la forma
        '
        Me.gdGrid = Me.grvCFD
        Me.gvFacturas = Me.grvCFD
        Me.Grid = Me.grdCFD
        Me.txtmonth = Me.txtFolio
        Me.teMes = Me.txtFolio
        Me.spnComprobanteBook = Me.tbrNumCertificado
        Me.yearCreated = Me.tbrNumCertificado
        Me.tePeriodo = Me.tbrNumCertificado
        Me.cmdUpdateCFDGrid = Me.btnBuscarPorFiltro
        Me.BtnSearch = Me.btnBuscarPorFiltro
        Me.bRefresh = Me.btnBuscarPorFiltro
        Me.btnActualizar = Me.btnBuscarPorFiltro
        Me.btnActualiza = Me.btnBuscarPorFiltro
        Me.btnCancelar = Me.btnBuscarPorFiltro
        Me.grdLookUpEditBook = Me.ProgressControl1
        Me.gcOperaciones = Me.ProgressControl1
        Me.WaitForm1 = Me.SplashScreenManager1
        '
        'xFEC540011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1360, 579)
        Me.DescripcionFormulario = "Controles para nuevo documento."
        Me.FechaCreacionFormulario = New Date(2019, 5, 22, 12, 58, 23, 0)
        Me.KeyPreview = True
        Me.Name = "xFEC540011"
        Me.ProgramadorAutor = "Luis Torres Vega"
        Me.Text = "Facturas Electrónicas Concentradas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtIDEmpresaBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbrNumCertificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
