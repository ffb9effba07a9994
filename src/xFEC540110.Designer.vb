Partial Class xFEC540110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC540110))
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
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Nombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DatosRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DSerieConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DFolioConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EsDeMinetra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioFiscal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmisorRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReceptorRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NumeroCertificado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EstadoCFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusSAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaEstadoSAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnNombreHoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDescripcionConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cTotalOP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFechaDOConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFechaConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DFechaCreacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DFormaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DMetodoPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTotalConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DConsultaSubtotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DConsultaDescuento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DConsultaRegistrosHeader = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColDConsultaTieneCFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpEdit4RepositoryItem = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCFDGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeroCertificado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DRegimenFiscal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DConsultaOS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColHoraCreacionConsulta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipoCambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioInternoTimbradoRF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDConsultaTieneCFD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FechaFin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEnviandoCorreo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MostrarDecimales = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDRevocacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LugarExpedicion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Condiciones = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ImageCollection6 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.WaitingControl = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BarButtonItem2Imprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupMisConsultas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem3PDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4Visualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5Exportar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOtrasOpcionesConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19ReadonlyCFDI = New DevExpress.XtraBars.BarButtonItem()
        Me.ListarFacturasBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9Retencion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFCopias = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFiltrar = New DevExpress.XtraBars.BarButtonItem()
        Me.AcuseExcelBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32ModalFCopias = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupOtrasConsultas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupConfiguracionConsulta = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem20AsignarFormatoCBB = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupGlobalReporte = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemQuitarUsuario = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8Enviocorreo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUsuarios = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupReporteIntegrado = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem33ModalFCBB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17CancelarFacturas = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18ReadonlyCFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10XML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15AcusePasivoConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16AccionTomada = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.gncFctrkCFDsLista = New CachedRpt_Fctrk_CFDsListado()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.gncDatosRFC = New CachedRpt_Fctrk_CFDsListado()
        Me.gncFctrkCFDsListadoTotales = New CachedRpt_Fctrk_CFDsListado()
        Me.gncFctrkCFDsListadoDetalle = New CachedRpt_Fctrk_CFDsListado()
        Me.gncrrptCfdsFactura = New CachedRpt_Fctrk_CFDsListado()
        Me.gncrptCFDs = New CachedRpt_Fctrk_CFDsListado()
        Me.gncrptCFDsListado = New CachedRpt_Fctrk_CFDsListado()
        Me.gncrptFctrk_ReporteRetenciones = New CachedRpt_Fctrk_Retencion()
        Me.gncrptFctrk_ReporteRetencionesGlobal = New CachedRpt_Fctrk_Retencion()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit4RepositoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem2Imprimir, Me.BarButtonItem3PDF, Me.BarButtonItem4Visualizar, Me.BarButtonItem5Exportar, Me.BarButtonItemOtrasOpcionesConsulta, Me.BarButtonItem8Enviocorreo, Me.BarButtonItem17CancelarFacturas, Me.BarButtonItem18ReadonlyCFD, Me.BarButtonItem9Retencion, Me.BarButtonItemUsuarios, Me.BarButtonItem10XML, Me.BarButtonItem15AcusePasivoConsulta, Me.BarButtonItem33ModalFCBB, Me.BarButtonItemFCopias, Me.BarButtonItemQuitarUsuario, Me.BarButtonItem20AsignarFormatoCBB, Me.BarButtonItemFiltrar, Me.BarButtonItem19ReadonlyCFDI, Me.BarButtonItem25, Me.ListarFacturasBarButtonItem, Me.BarButtonItem16AccionTomada, Me.AcuseExcelBarButtonItem, Me.BarButtonItem32ModalFCopias})
        Me.RibbonControl.LargeImages = Me.ImageCollection6
        Me.RibbonControl.MaxItemId = 32
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2})
        Me.RibbonControl.Size = New System.Drawing.Size(1360, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.WaitingControl)
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(1360, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "bullet_green.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "users.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "account_add.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "document_add.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "car_add.png")
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Nombre, Me.DatosRFC, Me.DSerieConsulta, Me.DFolioConsulta, Me.EsDeMinetra, Me.FolioFiscal, Me.EmisorRFC, Me.ReceptorRFC, Me.CFDGUID, Me.NumeroCertificado, Me.EstadoCFD, Me.StatusSAT, Me.colFechaEstadoSAT})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'Nombre
        '
        Me.Nombre.Caption = "Receptor"
        Me.Nombre.FieldName = "ReceptorNombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.Width = 300
        '
        'DatosRFC
        '
        Me.DatosRFC.Caption = "RFC"
        Me.DatosRFC.FieldName = "ReceptorRFC"
        Me.DatosRFC.Name = "DatosRFC"
        '
        'DSerieConsulta
        '
        Me.DSerieConsulta.Caption = "Serie"
        Me.DSerieConsulta.FieldName = "Serie"
        Me.DSerieConsulta.Name = "DSerieConsulta"
        Me.DSerieConsulta.OptionsColumn.AllowEdit = False
        Me.DSerieConsulta.OptionsColumn.ReadOnly = True
        Me.DSerieConsulta.Visible = True
        Me.DSerieConsulta.VisibleIndex = 1
        Me.DSerieConsulta.Width = 158
        '
        'DFolioConsulta
        '
        Me.DFolioConsulta.Caption = "Folio"
        Me.DFolioConsulta.DisplayFormat.FormatString = "n0"
        Me.DFolioConsulta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DFolioConsulta.FieldName = "Folio"
        Me.DFolioConsulta.Name = "DFolioConsulta"
        Me.DFolioConsulta.OptionsColumn.AllowEdit = False
        Me.DFolioConsulta.OptionsColumn.ReadOnly = True
        Me.DFolioConsulta.Visible = True
        Me.DFolioConsulta.VisibleIndex = 2
        Me.DFolioConsulta.Width = 144
        '
        'EsDeMinetra
        '
        Me.EsDeMinetra.Caption = "Origen"
        Me.EsDeMinetra.FieldName = "EsDeMinetra"
        Me.EsDeMinetra.Name = "EsDeMinetra"
        Me.EsDeMinetra.OptionsColumn.AllowEdit = False
        Me.EsDeMinetra.OptionsColumn.AllowFocus = False
        Me.EsDeMinetra.OptionsColumn.ReadOnly = True
        Me.EsDeMinetra.Visible = True
        Me.EsDeMinetra.VisibleIndex = 3
        Me.EsDeMinetra.Width = 126
        '
        'FolioFiscal
        '
        Me.FolioFiscal.Caption = "Folio fiscal"
        Me.FolioFiscal.FieldName = "FolioFiscal"
        Me.FolioFiscal.Name = "FolioFiscal"
        '
        'EmisorRFC
        '
        Me.EmisorRFC.Caption = "RFC emisor"
        Me.EmisorRFC.FieldName = "EmisorRFC"
        Me.EmisorRFC.Name = "EmisorRFC"
        Me.EmisorRFC.OptionsColumn.AllowEdit = False
        Me.EmisorRFC.OptionsColumn.AllowFocus = False
        Me.EmisorRFC.OptionsColumn.ReadOnly = True
        Me.EmisorRFC.Visible = True
        Me.EmisorRFC.VisibleIndex = 4
        Me.EmisorRFC.Width = 120
        '
        'ReceptorRFC
        '
        Me.ReceptorRFC.Caption = "ReceptorNombre"
        Me.ReceptorRFC.FieldName = "ReceptorNombre"
        Me.ReceptorRFC.Name = "ReceptorRFC"
        Me.ReceptorRFC.OptionsColumn.AllowEdit = False
        Me.ReceptorRFC.OptionsColumn.ReadOnly = True
        Me.ReceptorRFC.Visible = True
        Me.ReceptorRFC.VisibleIndex = 0
        Me.ReceptorRFC.Width = 336
        '
        'CFDGUID
        '
        Me.CFDGUID.Caption = "CFD GUID"
        Me.CFDGUID.FieldName = "CFDGUID"
        Me.CFDGUID.Name = "CFDGUID"
        Me.CFDGUID.OptionsColumn.AllowEdit = False
        Me.CFDGUID.Visible = True
        Me.CFDGUID.VisibleIndex = 5
        Me.CFDGUID.Width = 133
        '
        'NumeroCertificado
        '
        Me.NumeroCertificado.Caption = "Certificado"
        Me.NumeroCertificado.FieldName = "NumeroCertificado"
        Me.NumeroCertificado.Name = "NumeroCertificado"
        Me.NumeroCertificado.OptionsColumn.AllowEdit = False
        Me.NumeroCertificado.Visible = True
        Me.NumeroCertificado.VisibleIndex = 6
        Me.NumeroCertificado.Width = 175
        '
        'EstadoCFD
        '
        Me.EstadoCFD.Caption = "EstadoCFD"
        Me.EstadoCFD.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.EstadoCFD.FieldName = "Existe"
        Me.EstadoCFD.Name = "EstadoCFD"
        Me.EstadoCFD.OptionsColumn.AllowEdit = False
        Me.EstadoCFD.OptionsColumn.ReadOnly = True
        Me.EstadoCFD.Visible = True
        Me.EstadoCFD.VisibleIndex = 7
        Me.EstadoCFD.Width = 150
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.bullet_green
        '
        'StatusSAT
        '
        Me.StatusSAT.Caption = "StatusSAT"
        Me.StatusSAT.FieldName = "StatusSAT"
        Me.StatusSAT.Name = "StatusSAT"
        Me.StatusSAT.OptionsColumn.AllowEdit = False
        '
        'colFechaEstadoSAT
        '
        Me.colFechaEstadoSAT.Caption = "FechaEstadoSAT"
        Me.colFechaEstadoSAT.FieldName = "FechaEstadoSAT"
        Me.colFechaEstadoSAT.Name = "colFechaEstadoSAT"
        Me.colFechaEstadoSAT.OptionsColumn.AllowEdit = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "Users"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 27)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.LookUpEdit4RepositoryItem, Me.RepositoryItemCheckEdit3, Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemCheckEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1360, 390)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnNombreHoja, Me.ColDescripcionConsulta, Me.cTotalOP, Me.ColFechaDOConsulta, Me.colReceptorNombre, Me.ColFechaConsulta, Me.DFechaCreacion, Me.DFormaPago, Me.DMetodoPago, Me.ColTotalConsulta, Me.DConsultaSubtotal, Me.DConsultaDescuento, Me.DConsultaRegistrosHeader, Me.ColDConsultaTieneCFD, Me.colCFDGUID, Me.colNumeroCertificado, Me.DRegimenFiscal, Me.DMoneda, Me.DConsultaOS, Me.ColHoraCreacionConsulta, Me.TipoCambio, Me.FolioInternoTimbradoRF, Me.ColDConsultaTieneCFD2, Me.FechaFin, Me.colEnviandoCorreo, Me.MostrarDecimales, Me.CFDRevocacion, Me.LugarExpedicion, Me.Condiciones})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(607, 480, 216, 183)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupPanelText = "Facturas"
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cTotalOPConsulta", Me.ColTotalConsulta, "n0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaSubtotal", Me.DConsultaSubtotal, "n0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaDescuento", Me.DConsultaDescuento, "n0"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaTieneCFD", Me.ColDConsultaTieneCFD2, String.Empty)})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'GridColumnNombreHoja
        '
        Me.GridColumnNombreHoja.Caption = "RFC"
        Me.GridColumnNombreHoja.FieldName = "ReceptorRFC"
        Me.GridColumnNombreHoja.Name = "GridColumnNombreHoja"
        Me.GridColumnNombreHoja.OptionsColumn.AllowEdit = False
        '
        'ColDescripcionConsulta
        '
        Me.ColDescripcionConsulta.Caption = "Descripcion"
        Me.ColDescripcionConsulta.FieldName = "Descripcion"
        Me.ColDescripcionConsulta.Name = "ColDescripcionConsulta"
        Me.ColDescripcionConsulta.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Descripcion", "{0}")})
        Me.ColDescripcionConsulta.Visible = True
        Me.ColDescripcionConsulta.VisibleIndex = 0
        '
        'cTotalOP
        '
        Me.cTotalOP.Caption = "Origen"
        Me.cTotalOP.FieldName = "EsDeMinetra"
        Me.cTotalOP.Name = "cTotalOP"
        Me.cTotalOP.OptionsColumn.AllowEdit = False
        Me.cTotalOP.OptionsColumn.ReadOnly = True
        Me.cTotalOP.Visible = True
        Me.cTotalOP.VisibleIndex = 1
        '
        'ColFechaDOConsulta
        '
        Me.ColFechaDOConsulta.Caption = "RFC emisor"
        Me.ColFechaDOConsulta.FieldName = "EmisorRFC"
        Me.ColFechaDOConsulta.Name = "ColFechaDOConsulta"
        Me.ColFechaDOConsulta.OptionsColumn.AllowEdit = False
        Me.ColFechaDOConsulta.OptionsColumn.ReadOnly = True
        Me.ColFechaDOConsulta.Visible = True
        Me.ColFechaDOConsulta.VisibleIndex = 2
        '
        'colReceptorNombre
        '
        Me.colReceptorNombre.Caption = "ReceptorNombre"
        Me.colReceptorNombre.FieldName = "ReceptorNombre"
        Me.colReceptorNombre.Name = "colReceptorNombre"
        Me.colReceptorNombre.OptionsColumn.AllowEdit = False
        Me.colReceptorNombre.OptionsColumn.AllowFocus = False
        Me.colReceptorNombre.OptionsColumn.ReadOnly = True
        Me.colReceptorNombre.Visible = True
        Me.colReceptorNombre.VisibleIndex = 3
        '
        'ColFechaConsulta
        '
        Me.ColFechaConsulta.Caption = "Periodo"
        Me.ColFechaConsulta.DisplayFormat.FormatString = "d"
        Me.ColFechaConsulta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColFechaConsulta.FieldName = "Periodo"
        Me.ColFechaConsulta.Name = "ColFechaConsulta"
        Me.ColFechaConsulta.OptionsColumn.AllowEdit = False
        Me.ColFechaConsulta.OptionsColumn.ReadOnly = True
        Me.ColFechaConsulta.Visible = True
        Me.ColFechaConsulta.VisibleIndex = 4
        '
        'DFechaCreacion
        '
        Me.DFechaCreacion.Caption = "Fecha"
        Me.DFechaCreacion.DisplayFormat.FormatString = "d"
        Me.DFechaCreacion.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DFechaCreacion.FieldName = "Fecha"
        Me.DFechaCreacion.Name = "DFechaCreacion"
        Me.DFechaCreacion.OptionsColumn.AllowEdit = False
        Me.DFechaCreacion.OptionsColumn.AllowFocus = False
        Me.DFechaCreacion.OptionsColumn.ReadOnly = True
        Me.DFechaCreacion.Visible = True
        Me.DFechaCreacion.VisibleIndex = 5
        '
        'DFormaPago
        '
        Me.DFormaPago.Caption = "Forma de Pago"
        Me.DFormaPago.FieldName = "FormaPago"
        Me.DFormaPago.Name = "DFormaPago"
        Me.DFormaPago.OptionsColumn.AllowEdit = False
        Me.DFormaPago.OptionsColumn.ReadOnly = True
        Me.DFormaPago.Visible = True
        Me.DFormaPago.VisibleIndex = 6
        '
        'DMetodoPago
        '
        Me.DMetodoPago.Caption = "Metodo de Pago"
        Me.DMetodoPago.FieldName = "MetodoPago"
        Me.DMetodoPago.Name = "DMetodoPago"
        Me.DMetodoPago.OptionsColumn.AllowEdit = False
        Me.DMetodoPago.OptionsColumn.ReadOnly = True
        Me.DMetodoPago.Visible = True
        Me.DMetodoPago.VisibleIndex = 7
        '
        'ColTotalConsulta
        '
        Me.ColTotalConsulta.Caption = "Total"
        Me.ColTotalConsulta.DisplayFormat.FormatString = "n0"
        Me.ColTotalConsulta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTotalConsulta.FieldName = "cTotalOPConsulta"
        Me.ColTotalConsulta.Name = "ColTotalConsulta"
        Me.ColTotalConsulta.OptionsColumn.AllowEdit = False
        Me.ColTotalConsulta.OptionsColumn.ReadOnly = True
        Me.ColTotalConsulta.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cTotalOPConsulta", "n0")})
        Me.ColTotalConsulta.Visible = True
        Me.ColTotalConsulta.VisibleIndex = 8
        '
        'DConsultaSubtotal
        '
        Me.DConsultaSubtotal.Caption = "DConsultaSubtotal"
        Me.DConsultaSubtotal.DisplayFormat.FormatString = "n0"
        Me.DConsultaSubtotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DConsultaSubtotal.FieldName = "DConsultaSubtotal"
        Me.DConsultaSubtotal.Name = "DConsultaSubtotal"
        Me.DConsultaSubtotal.OptionsColumn.AllowEdit = False
        Me.DConsultaSubtotal.OptionsColumn.ReadOnly = True
        Me.DConsultaSubtotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaSubtotal", "n0")})
        Me.DConsultaSubtotal.Visible = True
        Me.DConsultaSubtotal.VisibleIndex = 9
        '
        'DConsultaDescuento
        '
        Me.DConsultaDescuento.Caption = "DConsultaDescuento"
        Me.DConsultaDescuento.DisplayFormat.FormatString = "n0"
        Me.DConsultaDescuento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DConsultaDescuento.FieldName = "DConsultaDescuento"
        Me.DConsultaDescuento.Name = "DConsultaDescuento"
        Me.DConsultaDescuento.OptionsColumn.AllowEdit = False
        Me.DConsultaDescuento.OptionsColumn.ReadOnly = True
        Me.DConsultaDescuento.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaDescuento", "n0")})
        Me.DConsultaDescuento.Visible = True
        Me.DConsultaDescuento.VisibleIndex = 10
        '
        'DConsultaRegistrosHeader
        '
        Me.DConsultaRegistrosHeader.Caption = "DConsultaRegistros"
        Me.DConsultaRegistrosHeader.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.DConsultaRegistrosHeader.FieldName = "Registros"
        Me.DConsultaRegistrosHeader.Name = "DConsultaRegistrosHeader"
        Me.DConsultaRegistrosHeader.OptionsColumn.AllowEdit = False
        Me.DConsultaRegistrosHeader.OptionsColumn.ReadOnly = True
        Me.DConsultaRegistrosHeader.Visible = True
        Me.DConsultaRegistrosHeader.VisibleIndex = 11
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.bullet_green
        '
        'ColDConsultaTieneCFD
        '
        Me.ColDConsultaTieneCFD.Caption = "Tiene CFD"
        Me.ColDConsultaTieneCFD.ColumnEdit = Me.LookUpEdit4RepositoryItem
        Me.ColDConsultaTieneCFD.FieldName = "TieneCFD"
        Me.ColDConsultaTieneCFD.Name = "ColDConsultaTieneCFD"
        Me.ColDConsultaTieneCFD.OptionsColumn.AllowEdit = False
        Me.ColDConsultaTieneCFD.OptionsColumn.ReadOnly = True
        Me.ColDConsultaTieneCFD.Visible = True
        Me.ColDConsultaTieneCFD.VisibleIndex = 12
        '
        'LookUpEdit4RepositoryItem
        '
        Me.LookUpEdit4RepositoryItem.AutoHeight = False
        Me.LookUpEdit4RepositoryItem.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.LookUpEdit4RepositoryItem.Name = "LookUpEdit4RepositoryItem"
        Me.LookUpEdit4RepositoryItem.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.flag_green
        '
        'colCFDGUID
        '
        Me.colCFDGUID.Caption = "CFDGUID"
        Me.colCFDGUID.FieldName = "CFDGUID"
        Me.colCFDGUID.Name = "colCFDGUID"
        Me.colCFDGUID.OptionsColumn.AllowEdit = False
        Me.colCFDGUID.OptionsColumn.ReadOnly = True
        Me.colCFDGUID.Visible = True
        Me.colCFDGUID.VisibleIndex = 14
        '
        'colNumeroCertificado
        '
        Me.colNumeroCertificado.Caption = "NumeroCertificado"
        Me.colNumeroCertificado.FieldName = "NumeroCertificado"
        Me.colNumeroCertificado.Name = "colNumeroCertificado"
        Me.colNumeroCertificado.OptionsColumn.AllowEdit = False
        Me.colNumeroCertificado.OptionsColumn.AllowFocus = False
        Me.colNumeroCertificado.OptionsColumn.ReadOnly = True
        Me.colNumeroCertificado.Visible = True
        Me.colNumeroCertificado.VisibleIndex = 15
        '
        'DRegimenFiscal
        '
        Me.DRegimenFiscal.Caption = "RegimenFiscal"
        Me.DRegimenFiscal.FieldName = "RegimenFiscal"
        Me.DRegimenFiscal.Name = "DRegimenFiscal"
        Me.DRegimenFiscal.OptionsColumn.AllowEdit = False
        Me.DRegimenFiscal.OptionsColumn.ReadOnly = True
        '
        'DMoneda
        '
        Me.DMoneda.Caption = "Moneda"
        Me.DMoneda.FieldName = "Moneda"
        Me.DMoneda.Name = "DMoneda"
        Me.DMoneda.OptionsColumn.AllowEdit = False
        Me.DMoneda.OptionsColumn.ReadOnly = True
        '
        'DConsultaOS
        '
        Me.DConsultaOS.Caption = "Orden de Salida"
        Me.DConsultaOS.FieldName = "SerieFolioOrdenSalida"
        Me.DConsultaOS.Name = "DConsultaOS"
        Me.DConsultaOS.OptionsColumn.AllowEdit = False
        Me.DConsultaOS.OptionsColumn.ReadOnly = True
        '
        'ColHoraCreacionConsulta
        '
        Me.ColHoraCreacionConsulta.Caption = "Hora Creacion"
        Me.ColHoraCreacionConsulta.FieldName = "HoraCreacion"
        Me.ColHoraCreacionConsulta.Name = "ColHoraCreacionConsulta"
        Me.ColHoraCreacionConsulta.OptionsColumn.AllowEdit = False
        Me.ColHoraCreacionConsulta.OptionsColumn.ReadOnly = True
        '
        'TipoCambio
        '
        Me.TipoCambio.Caption = "TipoCambio"
        Me.TipoCambio.FieldName = "TipoCambio"
        Me.TipoCambio.Name = "TipoCambio"
        Me.TipoCambio.OptionsColumn.AllowEdit = False
        Me.TipoCambio.OptionsColumn.ReadOnly = True
        '
        'FolioInternoTimbradoRF
        '
        Me.FolioInternoTimbradoRF.Caption = "GridColumn1"
        Me.FolioInternoTimbradoRF.DisplayFormat.FormatString = "n0"
        Me.FolioInternoTimbradoRF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.FolioInternoTimbradoRF.FieldName = "FolioInternoTimbradoRF"
        Me.FolioInternoTimbradoRF.Name = "FolioInternoTimbradoRF"
        Me.FolioInternoTimbradoRF.OptionsColumn.AllowEdit = False
        Me.FolioInternoTimbradoRF.OptionsColumn.ReadOnly = True
        '
        'ColDConsultaTieneCFD2
        '
        Me.ColDConsultaTieneCFD2.Caption = "GridColumn1"
        Me.ColDConsultaTieneCFD2.ColumnEdit = Me.LookUpEdit4RepositoryItem
        Me.ColDConsultaTieneCFD2.FieldName = "DConsultaTieneCFD"
        Me.ColDConsultaTieneCFD2.Name = "ColDConsultaTieneCFD2"
        Me.ColDConsultaTieneCFD2.OptionsColumn.AllowEdit = False
        Me.ColDConsultaTieneCFD2.OptionsColumn.ReadOnly = True
        Me.ColDConsultaTieneCFD2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DConsultaTieneCFD", "n0")})
        Me.ColDConsultaTieneCFD2.Visible = True
        Me.ColDConsultaTieneCFD2.VisibleIndex = 13
        '
        'FechaFin
        '
        Me.FechaFin.Caption = "GridColumn1"
        Me.FechaFin.FieldName = "FechaFin"
        Me.FechaFin.Name = "FechaFin"
        '
        'colEnviandoCorreo
        '
        Me.colEnviandoCorreo.Caption = "Enviando"
        Me.colEnviandoCorreo.ColumnEdit = Me.LookUpEdit4RepositoryItem
        Me.colEnviandoCorreo.FieldName = "Enviando"
        Me.colEnviandoCorreo.Name = "colEnviandoCorreo"
        Me.colEnviandoCorreo.OptionsColumn.AllowEdit = False
        Me.colEnviandoCorreo.OptionsColumn.ReadOnly = True
        Me.colEnviandoCorreo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Enviando", "n0")})
        Me.colEnviandoCorreo.Visible = True
        Me.colEnviandoCorreo.VisibleIndex = 16
        '
        'MostrarDecimales
        '
        Me.MostrarDecimales.Caption = "MostrarDecimales"
        Me.MostrarDecimales.DisplayFormat.FormatString = "n0"
        Me.MostrarDecimales.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MostrarDecimales.FieldName = "MostrarDecimales"
        Me.MostrarDecimales.Name = "MostrarDecimales"
        Me.MostrarDecimales.OptionsColumn.AllowEdit = False
        Me.MostrarDecimales.OptionsColumn.ReadOnly = True
        Me.MostrarDecimales.Visible = True
        Me.MostrarDecimales.VisibleIndex = 17
        '
        'CFDRevocacion
        '
        Me.CFDRevocacion.Caption = "CFDRevocacion"
        Me.CFDRevocacion.ColumnEdit = Me.RepositoryItemPopupContainerEdit1
        Me.CFDRevocacion.FieldName = "CFDRevocacion"
        Me.CFDRevocacion.Name = "CFDRevocacion"
        Me.CFDRevocacion.OptionsColumn.AllowEdit = False
        Me.CFDRevocacion.OptionsColumn.ReadOnly = True
        Me.CFDRevocacion.Visible = True
        Me.CFDRevocacion.VisibleIndex = 18
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        Me.RepositoryItemPopupContainerEdit1.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.flag_green
        Me.RepositoryItemPopupContainerEdit1.PictureGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.flag_yellow
        Me.RepositoryItemPopupContainerEdit1.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.flag_red
        '
        'LugarExpedicion
        '
        Me.LugarExpedicion.Caption = "LugarExpedicion"
        Me.LugarExpedicion.FieldName = "LugarExpedicionTexto"
        Me.LugarExpedicion.Name = "LugarExpedicion"
        '
        'Condiciones
        '
        Me.Condiciones.Caption = "Condiciones"
        Me.Condiciones.FieldName = "Condiciones"
        Me.Condiciones.Name = "Condiciones"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit3.DisplayValueChecked = "con factura"
        Me.RepositoryItemCheckEdit3.DisplayValueGrayed = "sinfactura"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'ImageCollection6
        '
        Me.ImageCollection6.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection6.ImageStream = CType(resources.GetObject("ImageCollection6.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection6.Images.SetKeyName(0, "add.png")
        Me.ImageCollection6.Images.SetKeyName(1, "print_preview.png")
        Me.ImageCollection6.Images.SetKeyName(2, "print.png")
        Me.ImageCollection6.Images.SetKeyName(3, "conState.png")
        Me.ImageCollection6.Images.SetKeyName(4, "recover.png")
        Me.ImageCollection6.Images.SetKeyName(5, "undo.png")
        Me.ImageCollection6.Images.SetKeyName(6, "currency.png")
        Me.ImageCollection6.Images.SetKeyName(7, "Save2.png")
        Me.ImageCollection6.Images.SetKeyName(8, "application_cascade.png")
        Me.ImageCollection6.Images.SetKeyName(9, "folder_go.png")
        Me.ImageCollection6.Images.SetKeyName(10, "report_disk.png")
        Me.ImageCollection6.Images.SetKeyName(11, "document_add.png")
        Me.ImageCollection6.Images.SetKeyName(12, "layout_sidebar.png")
        Me.ImageCollection6.Images.SetKeyName(13, "html_go.png")
        Me.ImageCollection6.Images.SetKeyName(14, "enable_selection.png")
        Me.ImageCollection6.Images.SetKeyName(15, "enable.png")
        Me.ImageCollection6.Images.SetKeyName(16, "fileDoc.png")
        Me.ImageCollection6.Images.SetKeyName(17, "account_add.png")
        Me.ImageCollection6.Images.SetKeyName(18, "account_delete.png")
        Me.ImageCollection6.Images.SetKeyName(19, "users.png")
        Me.ImageCollection6.Images.SetKeyName(20, "excel14logo.png")
        Me.ImageCollection6.Images.SetKeyName(21, "certificate_delete.png")
        Me.ImageCollection6.Images.SetKeyName(22, "check_process.png")
        Me.ImageCollection6.Images.SetKeyName(23, "user_silhouette_edit.png")
        Me.ImageCollection6.Images.SetKeyName(24, "car_add.png")
        Me.ImageCollection6.Images.SetKeyName(25, "car_delete.png")
        Me.ImageCollection6.Images.SetKeyName(26, "connector.png")
        Me.ImageCollection6.Images.SetKeyName(27, "windows_select_one.png")
        '
        'WaitingControl
        '
        Me.WaitingControl.Location = New System.Drawing.Point(351, 101)
        Me.WaitingControl.MaxValue = 100
        Me.WaitingControl.MinValue = 0
        Me.WaitingControl.Name = "WaitingControl"
        Me.WaitingControl.ShowPorcentage = False
        Me.WaitingControl.Size = New System.Drawing.Size(126, 121)
        Me.WaitingControl.Step = 0
        Me.WaitingControl.TabIndex = 11
        Me.WaitingControl.Value = 0
        Me.WaitingControl.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ButtonEdit2)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.ButtonEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1360, 27)
        Me.PanelControl1.TabIndex = 10
        '
        'ButtonEdit2
        '
        Me.ButtonEdit2.Location = New System.Drawing.Point(150, 2)
        Me.ButtonEdit2.MenuManager = Me.RibbonControl
        Me.ButtonEdit2.Name = "ButtonEdit2"
        Me.ButtonEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ButtonEdit2.Properties.Items.AddRange(New Object() {"Todas", "Generales", "Nomina", "Alta", "Baja", "Aumento Salario", "Despensa", "Esp Actividad", "Prima Dominical", "Depósito", "Pago", "Cheque"})
        Me.ButtonEdit2.Size = New System.Drawing.Size(100, 20)
        Me.ButtonEdit2.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(123, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Tipo:"
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.ButtonEdit1.Location = New System.Drawing.Point(41, 2)
        Me.ButtonEdit1.MenuManager = Me.RibbonControl
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ButtonEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ButtonEdit1.Properties.IsFloatValue = False
        Me.ButtonEdit1.Properties.Mask.EditMask = "\d+"
        Me.ButtonEdit1.Properties.MaxLength = 4
        Me.ButtonEdit1.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.ButtonEdit1.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.ButtonEdit1.Size = New System.Drawing.Size(61, 20)
        Me.ButtonEdit1.TabIndex = 4
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl8.TabIndex = 3
        Me.LabelControl8.Text = "Año:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(268, 1)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 23)
        Me.LabelControl9.TabIndex = 2
        Me.LabelControl9.Text = "Usuarios"
        '
        'BarButtonItem2Imprimir
        '
        Me.BarButtonItem2Imprimir.Caption = "Imprimir"
        Me.BarButtonItem2Imprimir.Description = "Imprime el comprobante a partir de un formato elegido o por omisión."
        Me.BarButtonItem2Imprimir.Id = 7
        Me.BarButtonItem2Imprimir.LargeImageIndex = 0
        Me.BarButtonItem2Imprimir.Name = "BarButtonItem2Imprimir"
        ToolTipTitleItem1.Text = "Imprimir"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Imprime el comprobante a partir de un formato elegido o por omisión."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "[F1] Ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonItem2Imprimir.SuperTip = SuperToolTip1
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupMisConsultas, Me.RibbonPageGroupOtrasConsultas, Me.RibbonPageGroupConfiguracionConsulta, Me.RibbonPageGroupGlobalReporte, Me.RibbonPageGroupReporteIntegrado})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Acciones"
        '
        'RibbonPageGroupMisConsultas
        '
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem2Imprimir)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem3PDF)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem4Visualizar)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem5Exportar)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItemOtrasOpcionesConsulta)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem19ReadonlyCFDI)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.ListarFacturasBarButtonItem)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem9Retencion)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItemFCopias)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItemFiltrar)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.AcuseExcelBarButtonItem)
        Me.RibbonPageGroupMisConsultas.ItemLinks.Add(Me.BarButtonItem32ModalFCopias)
        Me.RibbonPageGroupMisConsultas.Name = "RibbonPageGroupMisConsultas"
        Me.RibbonPageGroupMisConsultas.Text = "Acciones"
        '
        'BarButtonItem3PDF
        '
        Me.BarButtonItem3PDF.Caption = "Salvar PDF"
        Me.BarButtonItem3PDF.Description = "Genera un archivo de Adobe PDF a partir del formato del comprobante y lo almacen" &
    "a en un lugar conocido."
        Me.BarButtonItem3PDF.Id = 8
        Me.BarButtonItem3PDF.LargeImageIndex = 2
        Me.BarButtonItem3PDF.Name = "BarButtonItem3PDF"
        ToolTipTitleItem3.Text = "Salvar PDF"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Genera un archivo de Adobe PDF a partir del formato del comprobante y lo almacena" &
    " en un lugar conocido."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "[F1] Ayuda"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem3PDF.SuperTip = SuperToolTip2
        '
        'BarButtonItem4Visualizar
        '
        Me.BarButtonItem4Visualizar.Caption = "Visualizar"
        Me.BarButtonItem4Visualizar.Description = "Visualiza en pantalla el documento"
        Me.BarButtonItem4Visualizar.Id = 9
        Me.BarButtonItem4Visualizar.LargeImageIndex = 7
        Me.BarButtonItem4Visualizar.Name = "BarButtonItem4Visualizar"
        ToolTipTitleItem5.Text = "Visualizar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Visualiza en pantalla el documento"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "[F1] Ayuda"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem4Visualizar.SuperTip = SuperToolTip3
        '
        'BarButtonItem5Exportar
        '
        Me.BarButtonItem5Exportar.Caption = "Exportar"
        Me.BarButtonItem5Exportar.Description = "Exporta el lote a formatos como Excel, PDF o Texto."
        Me.BarButtonItem5Exportar.Id = 10
        Me.BarButtonItem5Exportar.LargeImageIndex = 1
        Me.BarButtonItem5Exportar.Name = "BarButtonItem5Exportar"
        ToolTipTitleItem7.Text = "Exportar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Exporta el lote a formatos como Excel, PDF o Texto."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "[F1] Ayuda"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem5Exportar.SuperTip = SuperToolTip4
        '
        'BarButtonItemOtrasOpcionesConsulta
        '
        Me.BarButtonItemOtrasOpcionesConsulta.Caption = "Otras Opciones"
        Me.BarButtonItemOtrasOpcionesConsulta.Description = "Menu de opciones para realizar el filtrado del lote de comprobantes."
        Me.BarButtonItemOtrasOpcionesConsulta.Id = 11
        Me.BarButtonItemOtrasOpcionesConsulta.LargeImageIndex = 6
        Me.BarButtonItemOtrasOpcionesConsulta.Name = "BarButtonItemOtrasOpcionesConsulta"
        ToolTipTitleItem9.Text = "Otras Opciones"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Menu de opciones para realizar el filtrado del lote de comprobantes."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "[F1] Ayuda"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.BarButtonItemOtrasOpcionesConsulta.SuperTip = SuperToolTip5
        '
        'BarButtonItem19ReadonlyCFDI
        '
        Me.BarButtonItem19ReadonlyCFDI.Caption = "Solo Lectura CFDI"
        Me.BarButtonItem19ReadonlyCFDI.Description = "Solo Lectura CFDI"
        Me.BarButtonItem19ReadonlyCFDI.Id = 24
        Me.BarButtonItem19ReadonlyCFDI.LargeImageIndex = 22
        Me.BarButtonItem19ReadonlyCFDI.Name = "BarButtonItem19ReadonlyCFDI"
        '
        'ListarFacturasBarButtonItem
        '
        Me.ListarFacturasBarButtonItem.Caption = "ListadoDeFacturas"
        Me.ListarFacturasBarButtonItem.Id = 27
        Me.ListarFacturasBarButtonItem.LargeImageIndex = 26
        Me.ListarFacturasBarButtonItem.Name = "ListarFacturasBarButtonItem"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 25
        Me.BarButtonItem25.Name = "BarButtonItem25"
        Me.BarButtonItem25.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem9Retencion
        '
        Me.BarButtonItem9Retencion.Caption = "Reporte"
        Me.BarButtonItem9Retencion.Description = "Genera el reporte de retenciones."
        Me.BarButtonItem9Retencion.Id = 15
        Me.BarButtonItem9Retencion.LargeImageIndex = 8
        Me.BarButtonItem9Retencion.Name = "BarButtonItem9Retencion"
        ToolTipTitleItem11.Text = "Reporte"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Genera el reporte de retenciones."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "[F1] Ayuda"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.BarButtonItem9Retencion.SuperTip = SuperToolTip6
        '
        'BarButtonItemFCopias
        '
        Me.BarButtonItemFCopias.Caption = "Copias"
        Me.BarButtonItemFCopias.Id = 20
        Me.BarButtonItemFCopias.LargeImageIndex = 16
        Me.BarButtonItemFCopias.Name = "BarButtonItemFCopias"
        ToolTipTitleItem13.Text = "Copias"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Formato de copias del comprobante."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "[F1] Ayuda"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.BarButtonItemFCopias.SuperTip = SuperToolTip7
        '
        'BarButtonItemFiltrar
        '
        Me.BarButtonItemFiltrar.Caption = "Filtrar"
        Me.BarButtonItemFiltrar.Id = 23
        Me.BarButtonItemFiltrar.Name = "BarButtonItemFiltrar"
        '
        'AcuseExcelBarButtonItem
        '
        Me.AcuseExcelBarButtonItem.Caption = "AcuseExcelBarButtonItem"
        Me.AcuseExcelBarButtonItem.Id = 29
        Me.AcuseExcelBarButtonItem.LargeImageIndex = 24
        Me.AcuseExcelBarButtonItem.Name = "AcuseExcelBarButtonItem"
        '
        'BarButtonItem32ModalFCopias
        '
        Me.BarButtonItem32ModalFCopias.Caption = "Formato de Copias"
        Me.BarButtonItem32ModalFCopias.Id = 30
        Me.BarButtonItem32ModalFCopias.LargeImageIndex = 27
        Me.BarButtonItem32ModalFCopias.Name = "BarButtonItem32ModalFCopias"
        '
        'RibbonPageGroupOtrasConsultas
        '
        Me.RibbonPageGroupOtrasConsultas.ItemLinks.Add(Me.BarButtonItemFiltrar)
        Me.RibbonPageGroupOtrasConsultas.Name = "RibbonPageGroupOtrasConsultas"
        Me.RibbonPageGroupOtrasConsultas.Text = "Filtrar"
        '
        'RibbonPageGroupConfiguracionConsulta
        '
        Me.RibbonPageGroupConfiguracionConsulta.ItemLinks.Add(Me.BarButtonItem20AsignarFormatoCBB)
        Me.RibbonPageGroupConfiguracionConsulta.Name = "RibbonPageGroupConfiguracionConsulta"
        Me.RibbonPageGroupConfiguracionConsulta.Text = "Opciones"
        Me.RibbonPageGroupConfiguracionConsulta.Visible = False
        '
        'BarButtonItem20AsignarFormatoCBB
        '
        Me.BarButtonItem20AsignarFormatoCBB.Caption = "Asignar Formato CBB"
        Me.BarButtonItem20AsignarFormatoCBB.Id = 22
        Me.BarButtonItem20AsignarFormatoCBB.LargeImageIndex = 23
        Me.BarButtonItem20AsignarFormatoCBB.Name = "BarButtonItem20AsignarFormatoCBB"
        '
        'RibbonPageGroupGlobalReporte
        '
        Me.RibbonPageGroupGlobalReporte.ItemLinks.Add(Me.BarButtonItemQuitarUsuario)
        Me.RibbonPageGroupGlobalReporte.ItemLinks.Add(Me.BarButtonItem8Enviocorreo)
        Me.RibbonPageGroupGlobalReporte.ItemLinks.Add(Me.BarButtonItemUsuarios)
        Me.RibbonPageGroupGlobalReporte.Name = "RibbonPageGroupGlobalReporte"
        Me.RibbonPageGroupGlobalReporte.Text = "Reporte Global"
        '
        'BarButtonItemQuitarUsuario
        '
        Me.BarButtonItemQuitarUsuario.Caption = "Quitar Usuario"
        Me.BarButtonItemQuitarUsuario.Id = 21
        Me.BarButtonItemQuitarUsuario.LargeImageIndex = 18
        Me.BarButtonItemQuitarUsuario.Name = "BarButtonItemQuitarUsuario"
        '
        'BarButtonItem8Enviocorreo
        '
        Me.BarButtonItem8Enviocorreo.Caption = "Enviar Correo"
        Me.BarButtonItem8Enviocorreo.Description = "Envía por correo electrónico los comprobantes seleccionados."
        Me.BarButtonItem8Enviocorreo.Id = 12
        Me.BarButtonItem8Enviocorreo.LargeImageIndex = 17
        Me.BarButtonItem8Enviocorreo.Name = "BarButtonItem8Enviocorreo"
        ToolTipTitleItem15.Text = "Enviar Correo"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Envía por correo electrónico los comprobantes seleccionados."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "[F1] Ayuda"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.BarButtonItem8Enviocorreo.SuperTip = SuperToolTip8
        '
        'BarButtonItemUsuarios
        '
        Me.BarButtonItemUsuarios.Caption = "Usuarios"
        Me.BarButtonItemUsuarios.Description = "Muestra la lista de usuarios."
        Me.BarButtonItemUsuarios.Id = 16
        Me.BarButtonItemUsuarios.LargeImageIndex = 19
        Me.BarButtonItemUsuarios.Name = "BarButtonItemUsuarios"
        ToolTipTitleItem17.Text = "Lista de Usuarios"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Muestra la lista de usuarios."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "[F1] Ayuda"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.BarButtonItemUsuarios.SuperTip = SuperToolTip9
        '
        'RibbonPageGroupReporteIntegrado
        '
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem33ModalFCBB)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem17CancelarFacturas)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem18ReadonlyCFD)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem10XML)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem15AcusePasivoConsulta)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroupReporteIntegrado.ItemLinks.Add(Me.BarButtonItem16AccionTomada)
        Me.RibbonPageGroupReporteIntegrado.Name = "RibbonPageGroupReporteIntegrado"
        Me.RibbonPageGroupReporteIntegrado.Text = "Reporte Integrado"
        '
        'BarButtonItem33ModalFCBB
        '
        Me.BarButtonItem33ModalFCBB.Caption = "Formato CBB"
        Me.BarButtonItem33ModalFCBB.Id = 19
        Me.BarButtonItem33ModalFCBB.LargeImageIndex = 20
        Me.BarButtonItem33ModalFCBB.Name = "BarButtonItem33ModalFCBB"
        '
        'BarButtonItem17CancelarFacturas
        '
        Me.BarButtonItem17CancelarFacturas.Caption = "Cancelar Facturas"
        Me.BarButtonItem17CancelarFacturas.Description = "Cancela las facturas seleccionadas."
        Me.BarButtonItem17CancelarFacturas.Id = 13
        Me.BarButtonItem17CancelarFacturas.LargeImageIndex = 21
        Me.BarButtonItem17CancelarFacturas.Name = "BarButtonItem17CancelarFacturas"
        ToolTipTitleItem19.Text = "Cancelar Facturas"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Cancela las facturas seleccionadas."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "[F1] Ayuda"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.BarButtonItem17CancelarFacturas.SuperTip = SuperToolTip10
        '
        'BarButtonItem18ReadonlyCFD
        '
        Me.BarButtonItem18ReadonlyCFD.Caption = "Solo Lectura CFD"
        Me.BarButtonItem18ReadonlyCFD.Description = "Solo Lectura CFD"
        Me.BarButtonItem18ReadonlyCFD.Id = 14
        Me.BarButtonItem18ReadonlyCFD.LargeImageIndex = 22
        Me.BarButtonItem18ReadonlyCFD.Name = "BarButtonItem18ReadonlyCFD"
        ToolTipTitleItem21.Text = "Solo Lectura CFD"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Solo Lectura CFD"
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "[F1] Ayuda"
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.BarButtonItem18ReadonlyCFD.SuperTip = SuperToolTip11
        '
        'BarButtonItem10XML
        '
        Me.BarButtonItem10XML.Caption = "XML"
        Me.BarButtonItem10XML.Id = 17
        Me.BarButtonItem10XML.LargeImageIndex = 14
        Me.BarButtonItem10XML.Name = "BarButtonItem10XML"
        ToolTipTitleItem23.Text = "XML"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Guarda los comprobantes y cancelaciones en formato XML en el directorio de salida." &
    ""
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = "Version del XML"
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem24)
        Me.BarButtonItem10XML.SuperTip = SuperToolTip12
        '
        'BarButtonItem15AcusePasivoConsulta
        '
        Me.BarButtonItem15AcusePasivoConsulta.Caption = "Acuse"
        Me.BarButtonItem15AcusePasivoConsulta.Id = 18
        Me.BarButtonItem15AcusePasivoConsulta.LargeImageIndex = 5
        Me.BarButtonItem15AcusePasivoConsulta.Name = "BarButtonItem15AcusePasivoConsulta"
        Me.BarButtonItem15AcusePasivoConsulta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem16AccionTomada
        '
        Me.BarButtonItem16AccionTomada.Caption = "Liberar Foliador"
        Me.BarButtonItem16AccionTomada.Id = 28
        Me.BarButtonItem16AccionTomada.LargeImageIndex = 26
        Me.BarButtonItem16AccionTomada.Name = "BarButtonItem16AccionTomada"
        '
        'xFEC540110
        '
        '
        'Controles que usa el código de la forma y que no creaba este diseño
        '
        Me.speAnio = New DevExpress.XtraEditors.SpinEdit()
        Me.speAnio.Location = New System.Drawing.Point(360, 1)
        Me.speAnio.Name = "speAnio"
        Me.speAnio.Size = New System.Drawing.Size(70, 20)
        Me.txtMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMes.Location = New System.Drawing.Point(436, 1)
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(110, 20)
        For mes As Integer = 1 To 12
            Me.txtMes.Properties.Items.Add(MonthName(mes, False))
        Next
        Me.btnConsultar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConsultar.Location = New System.Drawing.Point(552, 1)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(80, 22)
        Me.btnConsultar.Text = "Consultar"
        Me.PanelControl1.Controls.Add(Me.speAnio)
        Me.PanelControl1.Controls.Add(Me.txtMes)
        Me.PanelControl1.Controls.Add(Me.btnConsultar)
        Me.EditorYear = Me.speAnio
        Me.EditorMonth = Me.txtMes
        Me.btnActualizar = Me.btnConsultar
        Me.gcComprobantes = Me.GridControl1
        Me.gvComprobantes = Me.GridView1
        Me.bgvComprobantes = Me.GridView1
        Me.grid_vw_cfdis_recibidos_detalle = Me.GridView2
        Me.pbOperaciones = Me.WaitingControl
        Me.ProgramTextsStaticItem = Me.WaitingControl
        Me.SplashScreenManager = Me.SplashScreenManager1
        Me.bbiVoid = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cancelar", .Name = "bbiVoid"}
        Me.BtnExportarXMLYCBB = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Exportar XML y CBB", .Name = "BtnExportarXMLYCBB"}
        Me.btnShowAcuse = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Acuse", .Name = "btnShowAcuse"}
        Me.btnProduccionBeta = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Producción", .Name = "btnProduccionBeta"}
        Me.ButtonImportComp = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Importar complemento", .Name = "ButtonImportComp"}
        Me.btnRecuperar = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Recuperar", .Name = "btnRecuperar"}
        Me.btnEnviarFacturasFijas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Enviar a facturas fijas", .Name = "btnEnviarFacturasFijas"}
        Me.btnActualizarPolizaPago = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Recepción de pagos", .Name = "btnActualizarPolizaPago"}
        Me.btnRelacionCfdis = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Relación de CFDI", .Name = "btnRelacionCfdis"}
        Me.btnGenerarCfdiPagos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "CFDI de pagos", .Name = "btnGenerarCfdiPagos"}
        Me.btnGenerarCfdiSustitucion = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "CFDI de sustitución", .Name = "btnGenerarCfdiSustitucion"}
        Me.btnActualizarCfdi = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Actualizar CFDI", .Name = "btnActualizarCfdi"}
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem() With {.Caption = "Digitalizador", .Name = "BarSubItem1"}
        Me.bbiAdjuntoXMLPasivo = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Adjuntar XML pasivo", .Name = "bbiAdjuntoXMLPasivo"}
        Me.btBookDefault = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Libro general", .Name = "btBookDefault"}
        Me.btProductivity = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Productividad", .Name = "btProductivity"}
        Me.btActualizaDesdeSAT = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Actualizar desde el SAT", .Name = "btActualizaDesdeSAT"}
        Me.RibbonPageGroupEmitidos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Text = "Emitidos", .Name = "RibbonPageGroupEmitidos"}
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiVoid, Me.BtnExportarXMLYCBB, Me.btnShowAcuse, Me.btnProduccionBeta, Me.ButtonImportComp, Me.btnRecuperar, Me.btnEnviarFacturasFijas, Me.btnActualizarPolizaPago, Me.btnRelacionCfdis, Me.btnGenerarCfdiPagos, Me.btnGenerarCfdiSustitucion, Me.btnActualizarCfdi, Me.BarSubItem1, Me.bbiAdjuntoXMLPasivo, Me.btBookDefault, Me.btProductivity, Me.btActualizaDesdeSAT})
        For Each item As DevExpress.XtraBars.BarItem In New DevExpress.XtraBars.BarItem() {Me.bbiVoid, Me.BtnExportarXMLYCBB, Me.btnShowAcuse, Me.btnProduccionBeta, Me.ButtonImportComp, Me.btnRecuperar, Me.btnEnviarFacturasFijas, Me.btnActualizarPolizaPago, Me.btnRelacionCfdis, Me.btnGenerarCfdiPagos, Me.btnGenerarCfdiSustitucion, Me.btnActualizarCfdi, Me.BarSubItem1, Me.btBookDefault, Me.btProductivity, Me.btActualizaDesdeSAT}
            Me.RibbonPageGroupEmitidos.ItemLinks.Add(item)
        Next
        Me.BarSubItem1.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAdjuntoXMLPasivo))
        Me.RibbonPage2.Groups.Add(Me.RibbonPageGroupEmitidos)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1360, 579)
        Me.Name = "xFEC540110"
        Me.Text = "Facturas y Documentos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit4RepositoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Nombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DatosRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DSerieConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DFolioConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EsDeMinetra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmisorRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReceptorRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CFDGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumeroCertificado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EstadoCFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusSAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaEstadoSAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnNombreHoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDescripcionConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cTotalOP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFechaDOConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFechaConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DFechaCreacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DFormaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DMetodoPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DConsultaSubtotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DConsultaDescuento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DConsultaRegistrosHeader As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDConsultaTieneCFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEdit4RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCFDGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumeroCertificado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DRegimenFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DConsultaOS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColHoraCreacionConsulta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TipoCambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioInternoTimbradoRF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDConsultaTieneCFD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FechaFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnviandoCorreo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MostrarDecimales As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CFDRevocacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LugarExpedicion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Condiciones As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ImageCollection6 As DevExpress.Utils.ImageCollection
    Friend WithEvents WaitingControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarButtonItem2Imprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupMisConsultas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3PDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4Visualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5Exportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOtrasOpcionesConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19ReadonlyCFDI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ListarFacturasBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9Retencion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFCopias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFiltrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AcuseExcelBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32ModalFCopias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupOtrasConsultas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroupConfiguracionConsulta As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem20AsignarFormatoCBB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupGlobalReporte As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemQuitarUsuario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8Enviocorreo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUsuarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupReporteIntegrado As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem33ModalFCBB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17CancelarFacturas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18ReadonlyCFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10XML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15AcusePasivoConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16AccionTomada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents gncFctrkCFDsLista As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents gncDatosRFC As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncFctrkCFDsListadoTotales As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncFctrkCFDsListadoDetalle As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncrrptCfdsFactura As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncrptCFDs As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncrptCFDsListado As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents gncrptFctrk_ReporteRetenciones As CachedRpt_Fctrk_Retencion
    Friend WithEvents gncrptFctrk_ReporteRetencionesGlobal As CachedRpt_Fctrk_Retencion
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents speAnio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnConsultar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditorYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents EditorMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnActualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcComprobantes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvComprobantes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bgvComprobantes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grid_vw_cfdis_recibidos_detalle As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pbOperaciones As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents ProgramTextsStaticItem As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents bbiVoid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExportarXMLYCBB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowAcuse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProduccionBeta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonImportComp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecuperar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnviarFacturasFijas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnActualizarPolizaPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRelacionCfdis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGenerarCfdiPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGenerarCfdiSustitucion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnActualizarCfdi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiAdjuntoXMLPasivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btBookDefault As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btProductivity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btActualizaDesdeSAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupEmitidos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
