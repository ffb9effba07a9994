Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Common
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore

Partial Class xFEC500211
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500211))
    Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.imgcCACFonline = New DevExpress.Utils.ImageCollection(Me.components)
    Me.imglCACFonline = New DevExpress.Utils.ImageCollection(Me.components)
    Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
    Me.Bar1 = New DevExpress.XtraBars.Bar()
    Me.cmdPUP = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.cmdDevolucion = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.cmdImportarExcel = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarStaticItem8 = New DevExpress.XtraBars.BarStaticItem()
    Me.cmdRenovar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
    Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
    Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
    Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
    Me.lblAmbiente = New DevExpress.XtraBars.BarStaticItem()
    Me.iLogout = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
    Me.TiempoCierre = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
    Me.cbxListaModos = New DevExpress.XtraBars.BarEditItem()
    Me.ListaModos = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.cmdLocation = New DevExpress.XtraBars.BarButtonItem()
    Me.cmdBuscar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.cmdNuevo = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.cmdCancelar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.txtBuscarPor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    Me.xTraCFDs = New DevExpress.XtraTab.XtraTabControl()
    Me.tpCFD = New DevExpress.XtraTab.XtraTabPage()
    Me.spEncabezado = New System.Windows.Forms.Panel()
    Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
    Me.txtLugarExpedicion = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
    Me.txtFolioFiscal = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.cmbxEstatusRegistro = New DevExpress.XtraEditors.LookUpEdit()
    Me.splMaestro_Detalle = New System.Windows.Forms.Panel()
    Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
    Me.txtNumCtaPago = New DevExpress.XtraEditors.TextEdit()
    Me.txtSerieOrden = New DevExpress.XtraEditors.TextEdit()
    Me.txtLugarExpedicionPrincipal = New DevExpress.XtraEditors.TextEdit()
    Me.txtFechaPago = New DevExpress.XtraEditors.TextEdit()
    Me.txtFechaEmision = New DevExpress.XtraEditors.TextEdit()
    Me.txtFolioOrden = New DevExpress.XtraEditors.TextEdit()
    Me.txtFechaTimbrado = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.spBotones_Maestro_Detalle = New System.Windows.Forms.Panel()
    Me.btnVistaPreviaLista = New DevExpress.XtraEditors.SimpleButton()
    Me.btnImprimirLista = New DevExpress.XtraEditors.SimpleButton()
    Me.btnCancelarCFD = New DevExpress.XtraEditors.SimpleButton()
    Me.grdControlCFDs = New DevExpress.XtraGrid.GridControl()
    Me.grdViewCFDs = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.grdViewColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumnCliente = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumnEstatus = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumnDescargado = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.repositoryItemEstatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.GridColumnCancelar = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.grdViewColumnDuplicado = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnTableBookmarkEstatus = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.CboColumSort1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.xliCheckImporteReqIVA = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.xliCheckImporteReqTa = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.xPageBotonesFooter = New System.Windows.Forms.Panel()
    Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
    Me.txtcurrentUNI2colLinCantidad = New DevExpress.XtraEditors.TextEdit()
    Me.prgItemsImport = New XtraImportCFDGrid()
    Me.txtColCFDkey = New DevExpress.XtraEditors.TextEdit()
    Me.txtFechaTimbre = New DevExpress.XtraEditors.DateEdit()
    Me.txtFechaCancela = New DevExpress.XtraEditors.DateEdit()
    Me.btnHidenEstatus = New DevExpress.XtraEditors.SimpleButton()
    Me.txtColTotal = New DevExpress.XtraEditors.TextEdit()
    Me.txtColSubTotal = New DevExpress.XtraEditors.TextEdit()
    Me.txtColImpuestoIVA = New DevExpress.XtraEditors.TextEdit()
    Me.txtColTaTexto = New DevExpress.XtraEditors.TextEdit()
    Me.txtColTaImpuesto = New DevExpress.XtraEditors.TextEdit()
    Me.txtcolTablebookMark = New DevExpress.XtraEditors.TextEdit()
    Me.txtcolBookmarkEstatus = New DevExpress.XtraEditors.TextEdit()
    Me.txtcolColDescglOut = New DevExpress.XtraEditors.TextEdit()
    Me.txtColMArca = New DevExpress.XtraEditors.TextEdit()
    Me.txtColUsoDocumento = New DevExpress.XtraEditors.TextEdit()
    Me.txtColDefault = New DevExpress.XtraEditors.TextEdit()
    Me.txtEstatusTransaccion = New DevExpress.XtraEditors.TextEdit()
    Me.txtNomUsuario = New DevExpress.XtraEditors.TextEdit()
    Me.txtCveUsuario = New DevExpress.XtraEditors.TextEdit()
    Me.txtNumSerieTimbre = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
    Me.rptCFDListado = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFDListado_old = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFDXtraInvoice20_old = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFD_CachedReport_CFD32Clasico = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFD_CachedReport = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFDRetenciones_CachedReport = New CachedRpt_Fctrk_CFDsListado()
    Me.ControlNavigator1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.rptCFDConcentrado = New CachedRpt_Fctrk_CFDsListado()
    Me.rptCFDRetenciones = New CachedRpt_Fctrk_Retencion()
        CType(Me.imgcCACFonline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imglCACFonline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListaModos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuscarPor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xTraCFDs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTraCFDs.SuspendLayout()
        Me.tpCFD.SuspendLayout()
        Me.spEncabezado.SuspendLayout()
        CType(Me.txtLugarExpedicion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolioFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbxEstatusRegistro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splMaestro_Detalle.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtNumCtaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerieOrden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugarExpedicionPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaEmision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolioOrden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaTimbrado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spBotones_Maestro_Detalle.SuspendLayout()
        CType(Me.grdControlCFDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCFDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemEstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboColumSort1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xliCheckImporteReqIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xliCheckImporteReqTa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xPageBotonesFooter.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtcurrentUNI2colLinCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColCFDkey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaTimbre.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaTimbre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaCancela.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaCancela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColSubTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColImpuestoIVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColTaTexto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColTaImpuesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcolTablebookMark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcolBookmarkEstatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcolColDescglOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColMArca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColUsoDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstatusTransaccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCveUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumSerieTimbre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ControlNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 588)
        Me.StatusMinetraXtraStatusBar.Version = "v3.3.0.23"
        '
        'imgcCACFonline
        '
        Me.imgcCACFonline.ImageStream = CType(resources.GetObject("imgcCACFonline.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgcCACFonline.Images.SetKeyName(0, "Info.png")
        Me.imgcCACFonline.Images.SetKeyName(1, "iInfo.GIF")
        Me.imgcCACFonline.Images.SetKeyName(2, "Delivery.png")
        Me.imgcCACFonline.Images.SetKeyName(3, "Paid.png")
        Me.imgcCACFonline.Images.SetKeyName(4, "searchhs.png")
        Me.imgcCACFonline.Images.SetKeyName(5, "delivery.png")
        Me.imgcCACFonline.Images.SetKeyName(6, "Delivery.png")
        Me.imgcCACFonline.Images.SetKeyName(7, "Print.png")
        '
        'imglCACFonline
        '
        Me.imglCACFonline.ImageSize = New System.Drawing.Size(32, 32)
        Me.imglCACFonline.ImageStream = CType(resources.GetObject("imglCACFonline.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imglCACFonline.Images.SetKeyName(0, "search_32x32.gif")
        Me.imglCACFonline.Images.SetKeyName(1, "iInfo.GIF")
        Me.imglCACFonline.Images.SetKeyName(2, "failure.gif")
        Me.imglCACFonline.Images.SetKeyName(3, "Paid.png")
        Me.imglCACFonline.Images.SetKeyName(4, "Document-Help.gif")
        Me.imglCACFonline.Images.SetKeyName(5, "Blue-PrinterHS.gif")
        Me.imglCACFonline.Images.SetKeyName(6, "PrinterHS.gif")
        Me.imglCACFonline.Images.SetKeyName(7, "Print.gif")
        Me.imglCACFonline.Images.SetKeyName(8, "Out_Box.gif")
        Me.imglCACFonline.Images.SetKeyName(9, "page_error.png")
        Me.imglCACFonline.Images.SetKeyName(10, "disk.png")
        Me.imglCACFonline.Images.SetKeyName(11, "warning.png")
        Me.imglCACFonline.Images.SetKeyName(12, "Folder-Open.png")
        Me.imglCACFonline.Images.SetKeyName(13, "folder_page.png")
        Me.imglCACFonline.Images.SetKeyName(14, "Printer.gif")
        Me.imglCACFonline.Images.SetKeyName(15, "application_edit.png")
        Me.imglCACFonline.Images.SetKeyName(16, "application_put.png")
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.imgcCACFonline
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblAmbiente, Me.iLogout, Me.BarStaticItem1, Me.cmdRenovar, Me.TiempoCierre, Me.cbxListaModos, Me.cmdLocation, Me.cmdPUP, Me.cmdBuscar, Me.cmdNuevo, Me.cmdDevolucion, Me.cmdImportarExcel, Me.cmdCancelar, Me.BarStaticItem8})
        Me.BarManager1.LargeImages = Me.imglCACFonline
        Me.BarManager1.MaxItemId = 34
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtBuscarPor, Me.RepositoryItemSpinEdit1, Me.ListaModos})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPUP), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDevolucion), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdImportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem8), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdRenovar, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Menu"
        '
        'cmdPUP
        '
        Me.cmdPUP.Caption = "PUP"
        Me.cmdPUP.Id = 26
        Me.cmdPUP.ImageIndex = 1
        Me.cmdPUP.ImageIndexDisabled = 1
        Me.cmdPUP.Name = "cmdPUP"
        ToolTipTitleItem4.Text = "PUP"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Copiar al portapapeles"
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        Me.cmdPUP.SuperTip = SuperToolTip4
        '
        'cmdDevolucion
        '
        Me.cmdDevolucion.Caption = "Devolución"
        Me.cmdDevolucion.Id = 29
        Me.cmdDevolucion.ImageIndex = 2
        Me.cmdDevolucion.Name = "cmdDevolucion"
        ToolTipTitleItem5.Text = "Devolución"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Procesar las devoluciones de Mercancías"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Ejemplo"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.cmdDevolucion.SuperTip = SuperToolTip5
        '
        'cmdImportarExcel
        '
        Me.cmdImportarExcel.Caption = "Importar Excel"
        Me.cmdImportarExcel.Id = 31
        Me.cmdImportarExcel.ImageIndex = 8
        Me.cmdImportarExcel.Name = "cmdImportarExcel"
        Me.cmdImportarExcel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticItem8
        '
        Me.BarStaticItem8.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem8.Caption = "Ambiente:"
        Me.BarStaticItem8.Id = 33
        Me.BarStaticItem8.Name = "BarStaticItem8"
        Me.BarStaticItem8.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'cmdRenovar
        '
        Me.cmdRenovar.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.cmdRenovar.Caption = "Cerrar Sesión"
        Me.cmdRenovar.Id = 16
        Me.cmdRenovar.ImageIndex = 3
        Me.cmdRenovar.Name = "cmdRenovar"
        ToolTipTitleItem7.Text = "Cerrar Sesión"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Regresar al menu principal y reiniciar la conexión"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.cmdRenovar.SuperTip = SuperToolTip6
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(774, 31)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 615)
        Me.BarDockControl2.Size = New System.Drawing.Size(774, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 31)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 584)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(774, 31)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 584)
        '
        'lblAmbiente
        '
        Me.lblAmbiente.Caption = "Ambiente:"
        Me.lblAmbiente.Id = 0
        Me.lblAmbiente.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbiente.ItemAppearance.Normal.Options.UseFont = True
        Me.lblAmbiente.LargeImageIndex = 0
        Me.lblAmbiente.Name = "lblAmbiente"
        Me.lblAmbiente.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.lblAmbiente.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iLogout
        '
        Me.iLogout.Caption = "Cerrar Sesión"
        Me.iLogout.Id = 1
        Me.iLogout.LargeImageIndex = 0
        Me.iLogout.Name = "iLogout"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem1.Caption = "Conectado con:"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.BarStaticItem1.Width = 32
        '
        'TiempoCierre
        '
        Me.TiempoCierre.Caption = "Cierre en"
        Me.TiempoCierre.Edit = Me.RepositoryItemSpinEdit1
        Me.TiempoCierre.Id = 21
        Me.TiempoCierre.Name = "TiempoCierre"
        Me.TiempoCierre.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.TiempoCierre.Width = 75
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'cbxListaModos
        '
        Me.cbxListaModos.Caption = "Ambiente"
        Me.cbxListaModos.Edit = Me.ListaModos
        Me.cbxListaModos.Id = 22
        Me.cbxListaModos.Name = "cbxListaModos"
        Me.cbxListaModos.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.cbxListaModos.Width = 100
        '
        'ListaModos
        '
        Me.ListaModos.AutoHeight = False
        Me.ListaModos.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ListaModos.Items.AddRange(New Object() {"Seleccione un Valor", "Desarrollo", "Préproducción", "Producción", "", "", "", "", "", "", "", ""})
        Me.ListaModos.Name = "ListaModos"
        '
        'cmdLocation
        '
        Me.cmdLocation.Caption = "Cambiar Localidad"
        Me.cmdLocation.Id = 23
        Me.cmdLocation.ImageIndex = 0
        Me.cmdLocation.Name = "cmdLocation"
        '
        'cmdBuscar
        '
        Me.cmdBuscar.Caption = "Buscar"
        Me.cmdBuscar.Id = 27
        Me.cmdBuscar.Name = "Buscar"
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Caption = "Devolución"
        Me.cmdNuevo.Id = 28
        Me.cmdNuevo.Name = "cmdNuevo"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Caption = "Cancelar"
        Me.cmdCancelar.Id = 32
        Me.cmdCancelar.Name = "Cancelar"
        '
        'txtBuscarPor
        '
        Me.txtBuscarPor.AutoHeight = False
        Me.txtBuscarPor.MaxLength = 50
        Me.txtBuscarPor.Name = "txtBuscarPor"
        '
        'xTraCFDs
        '
        Me.xTraCFDs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xTraCFDs.Location = New System.Drawing.Point(0, 31)
        Me.xTraCFDs.Name = "xTraCFDs"
        Me.xTraCFDs.SelectedTabPage = Me.tpCFD
        Me.xTraCFDs.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.xTraCFDs.Size = New System.Drawing.Size(774, 584)
        Me.xTraCFDs.TabIndex = 6
        Me.xTraCFDs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpCFD})
        '
        'tpCFD
        '
        Me.tpCFD.Controls.Add(Me.spEncabezado)
        Me.tpCFD.Controls.Add(Me.splMaestro_Detalle)
        Me.tpCFD.Controls.Add(Me.spBotones_Maestro_Detalle)
        Me.tpCFD.Controls.Add(Me.xPageBotonesFooter)
        Me.tpCFD.Name = "tpCFD"
        Me.tpCFD.Size = New System.Drawing.Size(768, 578)
        Me.tpCFD.Text = "Facturas (CFD)"
        Me.tpCFD.Tooltip = "Selecciona una o mas facturas para su almacenamiento o para continuar con su flujo" & _
    " documental."
        '
        'spEncabezado
        '
        Me.spEncabezado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spEncabezado.Controls.Add(Me.LabelControl8)
        Me.spEncabezado.Controls.Add(Me.txtLugarExpedicion)
        Me.spEncabezado.Controls.Add(Me.LabelControl16)
        Me.spEncabezado.Controls.Add(Me.txtFolioFiscal)
        Me.spEncabezado.Controls.Add(Me.LabelControl1)
        Me.spEncabezado.Controls.Add(Me.cmbxEstatusRegistro)
        Me.spEncabezado.Location = New System.Drawing.Point(10, 383)
        Me.spEncabezado.Name = "spEncabezado"
        Me.spEncabezado.Size = New System.Drawing.Size(434, 166)
        Me.spEncabezado.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl8.Location = New System.Drawing.Point(4, 97)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl8.TabIndex = 4
        Me.LabelControl8.Text = "Reg. Hacienda"
        '
        'txtLugarExpedicion
        '
        Me.txtLugarExpedicion.Location = New System.Drawing.Point(4, 71)
        Me.txtLugarExpedicion.MenuManager = Me.BarManager1
        Me.txtLugarExpedicion.Name = "txtLugarExpedicion"
        Me.txtLugarExpedicion.Size = New System.Drawing.Size(415, 20)
        Me.txtLugarExpedicion.TabIndex = 3
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl16.Location = New System.Drawing.Point(4, 51)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl16.TabIndex = 2
        Me.LabelControl16.Text = "Folio Fiscal (UUID)"
        '
        'txtFolioFiscal
        '
        Me.txtFolioFiscal.Location = New System.Drawing.Point(4, 24)
        Me.txtFolioFiscal.MenuManager = Me.BarManager1
        Me.txtFolioFiscal.Name = "txtFolioFiscal"
        Me.txtFolioFiscal.Size = New System.Drawing.Size(415, 20)
        Me.txtFolioFiscal.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl1.Location = New System.Drawing.Point(4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Estatus Folio"
        '
        'cmbxEstatusRegistro
        '
        Me.cmbxEstatusRegistro.Location = New System.Drawing.Point(4, 116)
        Me.cmbxEstatusRegistro.MenuManager = Me.BarManager1
        Me.cmbxEstatusRegistro.Name = "cmbxEstatusRegistro"
        Me.cmbxEstatusRegistro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbxEstatusRegistro.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EstatusDescripcion", 10, "EstatusDescripcion"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Estatus", "Razon Social Receptor")})
        Me.cmbxEstatusRegistro.Properties.DisplayMember = "EstatusDescripcion"
        Me.cmbxEstatusRegistro.Properties.PopupSizeable = False
        Me.cmbxEstatusRegistro.Properties.ValueMember = "Estatus"
        Me.cmbxEstatusRegistro.Size = New System.Drawing.Size(415, 20)
        Me.cmbxEstatusRegistro.TabIndex = 5
        '
        'splMaestro_Detalle
        '
        Me.splMaestro_Detalle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.splMaestro_Detalle.Controls.Add(Me.LayoutControl2)
        Me.splMaestro_Detalle.Location = New System.Drawing.Point(454, 385)
        Me.splMaestro_Detalle.Name = "splMaestro_Detalle"
        Me.splMaestro_Detalle.Size = New System.Drawing.Size(310, 166)
        Me.splMaestro_Detalle.TabIndex = 5
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtNumCtaPago)
        Me.LayoutControl2.Controls.Add(Me.txtSerieOrden)
        Me.LayoutControl2.Controls.Add(Me.txtLugarExpedicionPrincipal)
        Me.LayoutControl2.Controls.Add(Me.txtFechaPago)
        Me.LayoutControl2.Controls.Add(Me.txtFechaEmision)
        Me.LayoutControl2.Controls.Add(Me.txtFolioOrden)
        Me.LayoutControl2.Controls.Add(Me.txtFechaTimbrado)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(813, 173, 250, 350))
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(306, 162)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtNumCtaPago
        '
        Me.txtNumCtaPago.Location = New System.Drawing.Point(78, 108)
        Me.txtNumCtaPago.MenuManager = Me.BarManager1
        Me.txtNumCtaPago.Name = "txtNumCtaPago"
        Me.txtNumCtaPago.Properties.DisplayFormat.FormatString = "N2"
        Me.txtNumCtaPago.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumCtaPago.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtNumCtaPago.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNumCtaPago.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtNumCtaPago.Size = New System.Drawing.Size(199, 20)
        Me.txtNumCtaPago.StyleController = Me.LayoutControl2
        Me.txtNumCtaPago.TabIndex = 10
        '
        'txtSerieOrden
        '
        Me.txtSerieOrden.Location = New System.Drawing.Point(78, 132)
        Me.txtSerieOrden.MenuManager = Me.BarManager1
        Me.txtSerieOrden.Name = "txtSerieOrden"
        Me.txtSerieOrden.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSerieOrden.Properties.Appearance.Options.UseFont = True
        Me.txtSerieOrden.Properties.DisplayFormat.FormatString = "N2"
        Me.txtSerieOrden.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSerieOrden.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtSerieOrden.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSerieOrden.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSerieOrden.Size = New System.Drawing.Size(199, 20)
        Me.txtSerieOrden.StyleController = Me.LayoutControl2
        Me.txtSerieOrden.TabIndex = 9
        '
        'txtLugarExpedicionPrincipal
        '
        Me.txtLugarExpedicionPrincipal.Location = New System.Drawing.Point(78, 84)
        Me.txtLugarExpedicionPrincipal.MenuManager = Me.BarManager1
        Me.txtLugarExpedicionPrincipal.Name = "txtLugarExpedicionPrincipal"
        Me.txtLugarExpedicionPrincipal.Properties.DisplayFormat.FormatString = "N2"
        Me.txtLugarExpedicionPrincipal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtLugarExpedicionPrincipal.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtLugarExpedicionPrincipal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLugarExpedicionPrincipal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLugarExpedicionPrincipal.Size = New System.Drawing.Size(199, 20)
        Me.txtLugarExpedicionPrincipal.StyleController = Me.LayoutControl2
        Me.txtLugarExpedicionPrincipal.TabIndex = 8
        '
        'txtFechaPago
        '
        Me.txtFechaPago.Location = New System.Drawing.Point(212, 36)
        Me.txtFechaPago.MenuManager = Me.BarManager1
        Me.txtFechaPago.Name = "txtFechaPago"
        Me.txtFechaPago.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFechaPago.Properties.Appearance.Options.UseFont = True
        Me.txtFechaPago.Properties.DisplayFormat.FormatString = "N2"
        Me.txtFechaPago.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFechaPago.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtFechaPago.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFechaPago.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFechaPago.Size = New System.Drawing.Size(65, 20)
        Me.txtFechaPago.StyleController = Me.LayoutControl2
        Me.txtFechaPago.TabIndex = 7
        '
        'txtFechaEmision
        '
        Me.txtFechaEmision.Location = New System.Drawing.Point(78, 60)
        Me.txtFechaEmision.MenuManager = Me.BarManager1
        Me.txtFechaEmision.Name = "txtFechaEmision"
        Me.txtFechaEmision.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFechaEmision.Properties.Appearance.Options.UseFont = True
        Me.txtFechaEmision.Properties.DisplayFormat.FormatString = "N2"
        Me.txtFechaEmision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFechaEmision.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtFechaEmision.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFechaEmision.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFechaEmision.Properties.ReadOnly = True
        Me.txtFechaEmision.Size = New System.Drawing.Size(199, 20)
        Me.txtFechaEmision.StyleController = Me.LayoutControl2
        Me.txtFechaEmision.TabIndex = 6
        '
        'txtFolioOrden
        '
        Me.txtFolioOrden.Location = New System.Drawing.Point(78, 36)
        Me.txtFolioOrden.MenuManager = Me.BarManager1
        Me.txtFolioOrden.Name = "txtFolioOrden"
        Me.txtFolioOrden.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFolioOrden.Properties.Appearance.Options.UseFont = True
        Me.txtFolioOrden.Properties.DisplayFormat.FormatString = "N2"
        Me.txtFolioOrden.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFolioOrden.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtFolioOrden.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFolioOrden.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFolioOrden.Properties.ReadOnly = True
        Me.txtFolioOrden.Size = New System.Drawing.Size(64, 20)
        Me.txtFolioOrden.StyleController = Me.LayoutControl2
        Me.txtFolioOrden.TabIndex = 5
        '
        'txtFechaTimbrado
        '
        Me.txtFechaTimbrado.Location = New System.Drawing.Point(78, 12)
        Me.txtFechaTimbrado.MenuManager = Me.BarManager1
        Me.txtFechaTimbrado.Name = "txtFechaTimbrado"
        Me.txtFechaTimbrado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFechaTimbrado.Properties.Appearance.Options.UseFont = True
        Me.txtFechaTimbrado.Properties.DisplayFormat.FormatString = "N2"
        Me.txtFechaTimbrado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFechaTimbrado.Properties.Mask.EditMask = "(\d){4}?$"
        Me.txtFechaTimbrado.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFechaTimbrado.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFechaTimbrado.Properties.ReadOnly = True
        Me.txtFechaTimbrado.Size = New System.Drawing.Size(199, 20)
        Me.txtFechaTimbrado.StyleController = Me.LayoutControl2
        Me.txtFechaTimbrado.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem33, Me.LayoutControlItem27, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(289, 164)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtFechaTimbrado
        Me.LayoutControlItem13.CustomizationFormText = "Fecha timbrado"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem36"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem13.Text = "Fecha timbrado"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem33.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem33.Control = Me.txtFechaEmision
        Me.LayoutControlItem33.CustomizationFormText = "Fecha del comprobante"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem33.Name = "LayoutControlItem46"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem33.Text = "Fecha Emisión"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtFolioOrden
        Me.LayoutControlItem27.CustomizationFormText = "FolioOrden"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem47"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(134, 24)
        Me.LayoutControlItem27.Text = "FolioOrden"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLugarExpedicionPrincipal
        Me.LayoutControlItem7.CustomizationFormText = "Lugar Expedición"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem7.Text = "Lugar Expedición"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSerieOrden
        Me.LayoutControlItem8.CustomizationFormText = "SerieOrden"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem40"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem8.Text = "SerieOrden"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtFechaPago
        Me.LayoutControlItem11.CustomizationFormText = "Fecha de Pago"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(134, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem51"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem11.Text = "Fecha de Pago"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtNumCtaPago
        Me.LayoutControlItem1.CustomizationFormText = "# Cta. Pago"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem9"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem1.Text = "# Cta. Pago"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'spBotones_Maestro_Detalle
        '
        Me.spBotones_Maestro_Detalle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spBotones_Maestro_Detalle.Controls.Add(Me.btnVistaPreviaLista)
        Me.spBotones_Maestro_Detalle.Controls.Add(Me.btnImprimirLista)
        Me.spBotones_Maestro_Detalle.Controls.Add(Me.btnCancelarCFD)
        Me.spBotones_Maestro_Detalle.Controls.Add(Me.grdControlCFDs)
        Me.spBotones_Maestro_Detalle.Dock = System.Windows.Forms.DockStyle.Top
        Me.spBotones_Maestro_Detalle.Location = New System.Drawing.Point(0, 194)
        Me.spBotones_Maestro_Detalle.Name = "spBotones_Maestro_Detalle"
        Me.spBotones_Maestro_Detalle.Size = New System.Drawing.Size(768, 185)
        Me.spBotones_Maestro_Detalle.TabIndex = 3
        '
        'btnVistaPreviaLista
        '
        Me.btnVistaPreviaLista.ImageIndex = 7
        Me.btnVistaPreviaLista.ImageList = Me.imgcCACFonline
        Me.btnVistaPreviaLista.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVistaPreviaLista.Location = New System.Drawing.Point(720, 100)
        Me.btnVistaPreviaLista.Name = "btnVistaPreviaLista"
        Me.btnVistaPreviaLista.Size = New System.Drawing.Size(42, 42)
        Me.btnVistaPreviaLista.TabIndex = 6
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.ImageIndex = 4
        Me.btnImprimirLista.ImageList = Me.imgcCACFonline
        Me.btnImprimirLista.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImprimirLista.Location = New System.Drawing.Point(720, 6)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        Me.btnImprimirLista.Size = New System.Drawing.Size(42, 41)
        Me.btnImprimirLista.TabIndex = 5
        Me.btnImprimirLista.ToolTip = "Haz click para enviar a imprimir la vista previa del reporte que habilitaste"
        Me.btnImprimirLista.ToolTipTitle = "Imprimir"
        '
        'btnCancelarCFD
        '
        Me.btnCancelarCFD.ImageIndex = 6
        Me.btnCancelarCFD.ImageList = Me.imgcCACFonline
        Me.btnCancelarCFD.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancelarCFD.Location = New System.Drawing.Point(720, 53)
        Me.btnCancelarCFD.Name = "btnCancelarCFD"
        Me.btnCancelarCFD.Size = New System.Drawing.Size(42, 41)
        Me.btnCancelarCFD.TabIndex = 4
        Me.btnCancelarCFD.ToolTip = "Haz click para cancelar los documentos (CFD) seleccionados en la lista"
        Me.btnCancelarCFD.ToolTipTitle = "Cancelar Documentos (CFD)"
        '
        'grdControlCFDs
        '
        Me.grdControlCFDs.Dock = System.Windows.Forms.DockStyle.Left
        Me.grdControlCFDs.Location = New System.Drawing.Point(0, 0)
        Me.grdControlCFDs.MainView = Me.grdViewCFDs
        Me.grdControlCFDs.Name = "grdControlCFDs"
        Me.grdControlCFDs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CboColumSort1, Me.xliCheckImporteReqIVA, Me.repositoryItemEstatus, Me.xliCheckImporteReqTa})
        Me.grdControlCFDs.Size = New System.Drawing.Size(717, 181)
        Me.grdControlCFDs.TabIndex = 2
        Me.grdControlCFDs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCFDs})
        '
        'grdViewCFDs
        '
        Me.grdViewCFDs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.grdViewColumn1, Me.grdViewColumn2, Me.grdViewColumn3, Me.grdViewColumn4, Me.GridColumnTableBookmarkEstatus, Me.grdViewColumnCliente, Me.grdViewColumn6, Me.grdViewColumn8, Me.grdViewColumnEstatus, Me.grdViewColumnDescargado, Me.GridColumnCancelar, Me.grdViewColumnDuplicado})
        Me.grdViewCFDs.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
        Me.grdViewCFDs.GridControl = Me.grdControlCFDs
        Me.grdViewCFDs.GroupCount = 1
        Me.grdViewCFDs.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.grdViewCFDs.GroupPanelText = "Arrastra una columna aquí para agrupar por esa columna"
        Me.grdViewCFDs.GroupRowHeight = 0
        Me.grdViewCFDs.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fecha", Me.grdViewColumn8, "C2"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "EstatusDescripcion", Me.GridColumnTableBookmarkEstatus, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Average, "Total", Me.grdViewColumn6, "C2")})
        Me.grdViewCFDs.Name = "grdViewCFDs"
        Me.grdViewCFDs.OptionsView.ShowChildrenInGroupPanel = True
        Me.grdViewCFDs.OptionsView.ShowFooter = True
        Me.grdViewCFDs.OptionsView.ShowGroupedColumns = True
        Me.grdViewCFDs.OptionsView.ShowGroupPanel = False
        Me.grdViewCFDs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.grdViewColumnCliente, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'grdViewColumn1
        '
        Me.grdViewColumn1.Caption = "#"
        Me.grdViewColumn1.FieldName = "fctrkNumLinea"
        Me.grdViewColumn1.Name = "grdViewColumn1"
        Me.grdViewColumn1.OptionsColumn.AllowEdit = False
        Me.grdViewColumn1.OptionsColumn.ReadOnly = True
        Me.grdViewColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.grdViewColumn1.Width = 32
        '
        'grdViewColumn2
        '
        Me.grdViewColumn2.Caption = "Fila"
        Me.grdViewColumn2.FieldName = "Fila"
        Me.grdViewColumn2.Name = "grdViewColumn2"
        Me.grdViewColumn2.OptionsColumn.AllowEdit = False
        Me.grdViewColumn2.OptionsColumn.ReadOnly = True
        Me.grdViewColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Fila", "Filas: {0:N0}")})
        Me.grdViewColumn2.Width = 25
        '
        'grdViewColumn3
        '
        Me.grdViewColumn3.Caption = "Fol. Fiscal"
        Me.grdViewColumn3.FieldName = "FolioFiscal"
        Me.grdViewColumn3.Name = "grdViewColumn3"
        Me.grdViewColumn3.OptionsColumn.AllowEdit = False
        Me.grdViewColumn3.OptionsColumn.ReadOnly = True
        Me.grdViewColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.grdViewColumn3.Width = 80
        '
        'grdViewColumn4
        '
        Me.grdViewColumn4.Caption = "Nombre del Archivo (PDF)"
        Me.grdViewColumn4.FieldName = "NombreArchivoPDF"
        Me.grdViewColumn4.Name = "grdViewColumn4"
        Me.grdViewColumn4.Visible = True
        Me.grdViewColumn4.VisibleIndex = 0
        Me.grdViewColumn4.Width = 80
        '
        'GridColumnTableBookmarkEstatus
        '
        Me.GridColumnTableBookmarkEstatus.Caption = "EstatusDescripcion"
        Me.GridColumnTableBookmarkEstatus.FieldName = "EstatusDescripcion"
        Me.GridColumnTableBookmarkEstatus.Name = "GridColumnTableBookmarkEstatus"
        Me.GridColumnTableBookmarkEstatus.OptionsColumn.AllowEdit = False
        Me.GridColumnTableBookmarkEstatus.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.GridColumnTableBookmarkEstatus.Visible = True
        Me.GridColumnTableBookmarkEstatus.VisibleIndex = 2
        Me.GridColumnTableBookmarkEstatus.Width = 80
        '
        'grdViewColumnCliente
        '
        Me.grdViewColumnCliente.Caption = "Razon Social Receptor"
        Me.grdViewColumnCliente.FieldName = "Estatus"
        Me.grdViewColumnCliente.Name = "grdViewColumnCliente"
        Me.grdViewColumnCliente.ShowUnboundExpressionMenu = True
        Me.grdViewColumnCliente.Visible = True
        Me.grdViewColumnCliente.VisibleIndex = 1
        Me.grdViewColumnCliente.Width = 250
        '
        'grdViewColumn6
        '
        Me.grdViewColumn6.Caption = "Valor Total"
        Me.grdViewColumn6.DisplayFormat.FormatString = "C2"
        Me.grdViewColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.grdViewColumn6.FieldName = "Total"
        Me.grdViewColumn6.Name = "grdViewColumn6"
        Me.grdViewColumn6.OptionsColumn.AllowEdit = False
        Me.grdViewColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "C2")})
        Me.grdViewColumn6.Visible = True
        Me.grdViewColumn6.VisibleIndex = 3
        Me.grdViewColumn6.Width = 100
        '
        'grdViewColumn8
        '
        Me.grdViewColumn8.Caption = "Fecha"
        Me.grdViewColumn8.DisplayFormat.FormatString = "C2"
        Me.grdViewColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.grdViewColumn8.FieldName = "Fecha"
        Me.grdViewColumn8.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.grdViewColumn8.Name = "grdViewColumn8"
        Me.grdViewColumn8.OptionsColumn.AllowEdit = False
        Me.grdViewColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fecha", "C2")})
        Me.grdViewColumn8.Visible = True
        Me.grdViewColumn8.VisibleIndex = 5
        Me.grdViewColumn8.Width = 106
        '
        'grdViewColumnEstatus
        '
        Me.grdViewColumnEstatus.Caption = "Estatus"
        Me.grdViewColumnEstatus.ColumnEdit = Me.repositoryItemEstatus
        Me.grdViewColumnEstatus.Name = "grdViewColumnEstatus"
        Me.grdViewColumnEstatus.OptionsColumn.TabStop = False
        '
        'repositoryItemEstatus
        '
        Me.repositoryItemEstatus.AutoHeight = False
        Me.repositoryItemEstatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemEstatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Estatus", "Estatus")})
        Me.repositoryItemEstatus.Name = "repositoryItemEstatus"
        Me.repositoryItemEstatus.NullText = "Selecciona el estatus y guarda los cambios a...."
        Me.repositoryItemEstatus.ValidateOnEnterKey = True
        '
        'grdViewColumnDescargado
        '
        Me.grdViewColumnDescargado.Caption = "Descarga:"
        Me.grdViewColumnDescargado.FieldName = "Descargado"
        Me.grdViewColumnDescargado.Name = "grdViewColumnDescargado"
        Me.grdViewColumnDescargado.Visible = True
        Me.grdViewColumnDescargado.VisibleIndex = 6
        '
        'GridColumnCancelar
        '
        Me.GridColumnCancelar.Caption = "Cancelar:"
        Me.GridColumnCancelar.Name = "GridColumnCancelar"
        '
        'grdViewColumnDuplicado
        '
        Me.grdViewColumnDuplicado.Caption = "Duplicado"
        Me.grdViewColumnDuplicado.FieldName = "Duplicado"
        Me.grdViewColumnDuplicado.Name = "grdViewColumnDuplicado"
        Me.grdViewColumnDuplicado.Visible = True
        Me.grdViewColumnDuplicado.VisibleIndex = 4
        '
        'CboColumSort1
        '
        Me.CboColumSort1.AutoHeight = False
        Me.CboColumSort1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboColumSort1.Items.AddRange(New Object() {"Vigente", "Cancelado"})
        Me.CboColumSort1.Name = "CboColumSort1"
        '
        'xliCheckImporteReqIVA
        '
        Me.xliCheckImporteReqIVA.AutoHeight = False
        Me.xliCheckImporteReqIVA.Name = "xliCheckImporteReqIVA"
        '
        'xliCheckImporteReqTa
        '
        Me.xliCheckImporteReqTa.AutoHeight = False
        Me.xliCheckImporteReqTa.Name = "xliCheckImporteReqTa"
        Me.xliCheckImporteReqTa.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.xliCheckImporteReqTa.ValueChecked = New Decimal(New Integer() {10, 0, 0, 65536})
        Me.xliCheckImporteReqTa.ValueUnchecked = New Decimal(New Integer() {0, 0, 0, 65536})
        '
        'xPageBotonesFooter
        '
        Me.xPageBotonesFooter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xPageBotonesFooter.Controls.Add(Me.LayoutControl3)
        Me.xPageBotonesFooter.Dock = System.Windows.Forms.DockStyle.Top
        Me.xPageBotonesFooter.Location = New System.Drawing.Point(0, 0)
        Me.xPageBotonesFooter.Name = "xPageBotonesFooter"
        Me.xPageBotonesFooter.Size = New System.Drawing.Size(768, 194)
        Me.xPageBotonesFooter.TabIndex = 4
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtcurrentUNI2colLinCantidad)
        Me.LayoutControl3.Controls.Add(Me.prgItemsImport)
        Me.LayoutControl3.Controls.Add(Me.txtColCFDkey)
        Me.LayoutControl3.Controls.Add(Me.txtFechaTimbre)
        Me.LayoutControl3.Controls.Add(Me.txtFechaCancela)
        Me.LayoutControl3.Controls.Add(Me.btnHidenEstatus)
        Me.LayoutControl3.Controls.Add(Me.txtColTotal)
        Me.LayoutControl3.Controls.Add(Me.txtColSubTotal)
        Me.LayoutControl3.Controls.Add(Me.txtColImpuestoIVA)
        Me.LayoutControl3.Controls.Add(Me.txtColTaTexto)
        Me.LayoutControl3.Controls.Add(Me.txtColTaImpuesto)
        Me.LayoutControl3.Controls.Add(Me.txtcolTablebookMark)
        Me.LayoutControl3.Controls.Add(Me.txtcolBookmarkEstatus)
        Me.LayoutControl3.Controls.Add(Me.txtcolColDescglOut)
        Me.LayoutControl3.Controls.Add(Me.txtColMArca)
        Me.LayoutControl3.Controls.Add(Me.txtColUsoDocumento)
        Me.LayoutControl3.Controls.Add(Me.txtColDefault)
        Me.LayoutControl3.Controls.Add(Me.txtEstatusTransaccion)
        Me.LayoutControl3.Controls.Add(Me.txtNomUsuario)
        Me.LayoutControl3.Controls.Add(Me.txtCveUsuario)
        Me.LayoutControl3.Controls.Add(Me.txtNumSerieTimbre)
        Me.LayoutControl3.Location = New System.Drawing.Point(1, 1)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(748, 193)
        Me.LayoutControl3.TabIndex = 1
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtcurrentUNI2colLinCantidad
        '
        Me.txtcurrentUNI2colLinCantidad.Location = New System.Drawing.Point(642, 86)
        Me.txtcurrentUNI2colLinCantidad.MenuManager = Me.BarManager1
        Me.txtcurrentUNI2colLinCantidad.Name = "txtcurrentUNI2colLinCantidad"
        Me.txtcurrentUNI2colLinCantidad.Size = New System.Drawing.Size(77, 20)
        Me.txtcurrentUNI2colLinCantidad.StyleController = Me.LayoutControl3
        Me.txtcurrentUNI2colLinCantidad.TabIndex = 29
        '
        'prgItemsImport
        '
        Me.prgItemsImport.Location = New System.Drawing.Point(116, 182)
        Me.prgItemsImport.Name = "prgItemsImport"
        Me.prgItemsImport.ShowValidationColums = True
        Me.prgItemsImport.Size = New System.Drawing.Size(603, 20)
        Me.prgItemsImport.TabIndex = 28
        Me.prgItemsImport.Visible = False
        '
        'txtColCFDkey
        '
        Me.txtColCFDkey.Location = New System.Drawing.Point(641, 38)
        Me.txtColCFDkey.MenuManager = Me.BarManager1
        Me.txtColCFDkey.Name = "txtColCFDkey"
        Me.txtColCFDkey.Size = New System.Drawing.Size(78, 20)
        Me.txtColCFDkey.StyleController = Me.LayoutControl3
        Me.txtColCFDkey.TabIndex = 27
        '
        'txtFechaTimbre
        '
        Me.txtFechaTimbre.EditValue = Nothing
        Me.txtFechaTimbre.Location = New System.Drawing.Point(630, 158)
        Me.txtFechaTimbre.MenuManager = Me.BarManager1
        Me.txtFechaTimbre.Name = "txtFechaTimbre"
        Me.txtFechaTimbre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFechaTimbre.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFechaTimbre.Size = New System.Drawing.Size(89, 20)
        Me.txtFechaTimbre.StyleController = Me.LayoutControl3
        Me.txtFechaTimbre.TabIndex = 26
        '
        'txtFechaCancela
        '
        Me.txtFechaCancela.EditValue = Nothing
        Me.txtFechaCancela.Location = New System.Drawing.Point(433, 158)
        Me.txtFechaCancela.MenuManager = Me.BarManager1
        Me.txtFechaCancela.Name = "txtFechaCancela"
        Me.txtFechaCancela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFechaCancela.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFechaCancela.Size = New System.Drawing.Size(89, 20)
        Me.txtFechaCancela.StyleController = Me.LayoutControl3
        Me.txtFechaCancela.TabIndex = 25
        '
        'btnHidenEstatus
        '
        Me.btnHidenEstatus.Location = New System.Drawing.Point(227, 12)
        Me.btnHidenEstatus.Name = "btnHidenEstatus"
        Me.btnHidenEstatus.Size = New System.Drawing.Size(80, 22)
        Me.btnHidenEstatus.StyleController = Me.LayoutControl3
        Me.btnHidenEstatus.TabIndex = 24
        Me.btnHidenEstatus.Text = "Estatus XML:"
        '
        'txtColTotal
        '
        Me.txtColTotal.Location = New System.Drawing.Point(116, 158)
        Me.txtColTotal.MenuManager = Me.BarManager1
        Me.txtColTotal.Name = "txtColTotal"
        Me.txtColTotal.Size = New System.Drawing.Size(50, 20)
        Me.txtColTotal.StyleController = Me.LayoutControl3
        Me.txtColTotal.TabIndex = 21
        '
        'txtColSubTotal
        '
        Me.txtColSubTotal.Location = New System.Drawing.Point(274, 158)
        Me.txtColSubTotal.MenuManager = Me.BarManager1
        Me.txtColSubTotal.Name = "txtColSubTotal"
        Me.txtColSubTotal.Size = New System.Drawing.Size(51, 20)
        Me.txtColSubTotal.StyleController = Me.LayoutControl3
        Me.txtColSubTotal.TabIndex = 20
        '
        'txtColImpuestoIVA
        '
        Me.txtColImpuestoIVA.Location = New System.Drawing.Point(287, 134)
        Me.txtColImpuestoIVA.MenuManager = Me.BarManager1
        Me.txtColImpuestoIVA.Name = "txtColImpuestoIVA"
        Me.txtColImpuestoIVA.Size = New System.Drawing.Size(114, 20)
        Me.txtColImpuestoIVA.StyleController = Me.LayoutControl3
        Me.txtColImpuestoIVA.TabIndex = 19
        '
        'txtColTaTexto
        '
        Me.txtColTaTexto.Location = New System.Drawing.Point(509, 134)
        Me.txtColTaTexto.MenuManager = Me.BarManager1
        Me.txtColTaTexto.Name = "txtColTaTexto"
        Me.txtColTaTexto.Size = New System.Drawing.Size(210, 20)
        Me.txtColTaTexto.StyleController = Me.LayoutControl3
        Me.txtColTaTexto.TabIndex = 18
        '
        'txtColTaImpuesto
        '
        Me.txtColTaImpuesto.Location = New System.Drawing.Point(116, 134)
        Me.txtColTaImpuesto.MenuManager = Me.BarManager1
        Me.txtColTaImpuesto.Name = "txtColTaImpuesto"
        Me.txtColTaImpuesto.Size = New System.Drawing.Size(63, 20)
        Me.txtColTaImpuesto.StyleController = Me.LayoutControl3
        Me.txtColTaImpuesto.TabIndex = 17
        '
        'txtcolTablebookMark
        '
        Me.txtcolTablebookMark.Location = New System.Drawing.Point(424, 110)
        Me.txtcolTablebookMark.MenuManager = Me.BarManager1
        Me.txtcolTablebookMark.Name = "txtcolTablebookMark"
        Me.txtcolTablebookMark.Size = New System.Drawing.Size(295, 20)
        Me.txtcolTablebookMark.StyleController = Me.LayoutControl3
        Me.txtcolTablebookMark.TabIndex = 16
        '
        'txtcolBookmarkEstatus
        '
        Me.txtcolBookmarkEstatus.Location = New System.Drawing.Point(116, 110)
        Me.txtcolBookmarkEstatus.MenuManager = Me.BarManager1
        Me.txtcolBookmarkEstatus.Name = "txtcolBookmarkEstatus"
        Me.txtcolBookmarkEstatus.Size = New System.Drawing.Size(200, 20)
        Me.txtcolBookmarkEstatus.StyleController = Me.LayoutControl3
        Me.txtcolBookmarkEstatus.TabIndex = 15
        '
        'txtcolColDescglOut
        '
        Me.txtcolColDescglOut.Location = New System.Drawing.Point(495, 86)
        Me.txtcolColDescglOut.MenuManager = Me.BarManager1
        Me.txtcolColDescglOut.Name = "txtcolColDescglOut"
        Me.txtcolColDescglOut.Size = New System.Drawing.Size(82, 20)
        Me.txtcolColDescglOut.StyleController = Me.LayoutControl3
        Me.txtcolColDescglOut.TabIndex = 14
        '
        'txtColMArca
        '
        Me.txtColMArca.Location = New System.Drawing.Point(116, 86)
        Me.txtColMArca.MenuManager = Me.BarManager1
        Me.txtColMArca.Name = "txtColMArca"
        Me.txtColMArca.Size = New System.Drawing.Size(128, 20)
        Me.txtColMArca.StyleController = Me.LayoutControl3
        Me.txtColMArca.TabIndex = 13
        '
        'txtColUsoDocumento
        '
        Me.txtColUsoDocumento.Location = New System.Drawing.Point(288, 86)
        Me.txtColUsoDocumento.MenuManager = Me.BarManager1
        Me.txtColUsoDocumento.Name = "txtColUsoDocumento"
        Me.txtColUsoDocumento.Size = New System.Drawing.Size(140, 20)
        Me.txtColUsoDocumento.StyleController = Me.LayoutControl3
        Me.txtColUsoDocumento.TabIndex = 12
        '
        'txtColDefault
        '
        Me.txtColDefault.Location = New System.Drawing.Point(116, 62)
        Me.txtColDefault.MenuManager = Me.BarManager1
        Me.txtColDefault.Name = "txtColDefault"
        Me.txtColDefault.Size = New System.Drawing.Size(603, 20)
        Me.txtColDefault.StyleController = Me.LayoutControl3
        Me.txtColDefault.TabIndex = 8
        '
        'txtEstatusTransaccion
        '
        Me.txtEstatusTransaccion.Location = New System.Drawing.Point(116, 38)
        Me.txtEstatusTransaccion.MenuManager = Me.BarManager1
        Me.txtEstatusTransaccion.Name = "txtEstatusTransaccion"
        Me.txtEstatusTransaccion.Size = New System.Drawing.Size(417, 20)
        Me.txtEstatusTransaccion.StyleController = Me.LayoutControl3
        Me.txtEstatusTransaccion.TabIndex = 7
        '
        'txtNomUsuario
        '
        Me.txtNomUsuario.Location = New System.Drawing.Point(116, 12)
        Me.txtNomUsuario.MenuManager = Me.BarManager1
        Me.txtNomUsuario.Name = "txtNomUsuario"
        Me.txtNomUsuario.Properties.ReadOnly = True
        Me.txtNomUsuario.Size = New System.Drawing.Size(107, 20)
        Me.txtNomUsuario.StyleController = Me.LayoutControl3
        Me.txtNomUsuario.TabIndex = 6
        '
        'txtCveUsuario
        '
        Me.txtCveUsuario.Location = New System.Drawing.Point(665, 12)
        Me.txtCveUsuario.MenuManager = Me.BarManager1
        Me.txtCveUsuario.Name = "txtCveUsuario"
        Me.txtCveUsuario.Properties.ReadOnly = True
        Me.txtCveUsuario.Size = New System.Drawing.Size(54, 20)
        Me.txtCveUsuario.StyleController = Me.LayoutControl3
        Me.txtCveUsuario.TabIndex = 5
        '
        'txtNumSerieTimbre
        '
        Me.txtNumSerieTimbre.Location = New System.Drawing.Point(415, 12)
        Me.txtNumSerieTimbre.MenuManager = Me.BarManager1
        Me.txtNumSerieTimbre.Name = "txtNumSerieTimbre"
        Me.txtNumSerieTimbre.Properties.ReadOnly = True
        Me.txtNumSerieTimbre.Size = New System.Drawing.Size(142, 20)
        Me.txtNumSerieTimbre.StyleController = Me.LayoutControl3
        Me.txtNumSerieTimbre.TabIndex = 4
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(731, 214)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtCveUsuario
        Me.LayoutControlItem9.CustomizationFormText = "Fila"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(549, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(162, 26)
        Me.LayoutControlItem9.Text = "Fila"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtColDefault
        Me.LayoutControlItem10.CustomizationFormText = "Num. Secuencia"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(711, 24)
        Me.LayoutControlItem10.Text = "Num. Secuencia"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtNumSerieTimbre
        Me.LayoutControlItem19.CustomizationFormText = "Serie del certificado"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(299, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(250, 26)
        Me.LayoutControlItem19.Text = "Serie del certificado"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtNomUsuario
        Me.LayoutControlItem20.CustomizationFormText = "Version SAT"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(215, 26)
        Me.LayoutControlItem20.Text = "Version SAT"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtEstatusTransaccion
        Me.LayoutControlItem21.CustomizationFormText = "Estatus Documentos"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(525, 24)
        Me.LayoutControlItem21.Text = "Estatus Documentos"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtColUsoDocumento
        Me.LayoutControlItem22.CustomizationFormText = "ColTableBookmarkEstatus"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(236, 74)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem22.Text = "ColTableBookmarkEstatus"
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtColMArca
        Me.LayoutControlItem23.CustomizationFormText = "ColDefault"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem23.Text = "ColDefault"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtcolColDescglOut
        Me.LayoutControlItem24.CustomizationFormText = ""
        Me.LayoutControlItem24.Location = New System.Drawing.Point(420, 74)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(149, 24)
        Me.LayoutControlItem24.Text = ""
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtcolBookmarkEstatus
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem25.Text = ""
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtcolTablebookMark
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(308, 98)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(403, 24)
        Me.LayoutControlItem26.Text = ""
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtColTaImpuesto
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem2.Text = ""
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtColTaTexto
        Me.LayoutControlItem3.CustomizationFormText = ""
        Me.LayoutControlItem3.Location = New System.Drawing.Point(393, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem3.Text = ""
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtColImpuestoIVA
        Me.LayoutControlItem4.CustomizationFormText = ""
        Me.LayoutControlItem4.Location = New System.Drawing.Point(171, 122)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(222, 24)
        Me.LayoutControlItem4.Text = ""
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnHidenEstatus
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(215, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtFechaCancela
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(317, 146)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem6.Text = ""
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtFechaTimbre
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(514, 146)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem12.Text = ""
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtColSubTotal
        Me.LayoutControlItem14.CustomizationFormText = ""
        Me.LayoutControlItem14.Location = New System.Drawing.Point(158, 146)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem14.Text = ""
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtColTotal
        Me.LayoutControlItem15.CustomizationFormText = ""
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem15.Text = ""
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtColCFDkey
        Me.LayoutControlItem16.CustomizationFormText = ""
        Me.LayoutControlItem16.Location = New System.Drawing.Point(525, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem16.Text = ""
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.prgItemsImport
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(711, 24)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtcurrentUNI2colLinCantidad
        Me.LayoutControlItem18.CustomizationFormText = ""
        Me.LayoutControlItem18.Location = New System.Drawing.Point(569, 74)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem18.Text = ""
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'ControlNavigator1
        '
        Me.ControlNavigator1.Control = Me.txtLugarExpedicionPrincipal
        Me.ControlNavigator1.CustomizationFormText = "Lugar Expedición"
        Me.ControlNavigator1.Location = New System.Drawing.Point(0, 72)
        Me.ControlNavigator1.Name = "LayoutControlItem7"
        Me.ControlNavigator1.Size = New System.Drawing.Size(286, 24)
        Me.ControlNavigator1.Text = "Lugar Expedición"
        Me.ControlNavigator1.TextSize = New System.Drawing.Size(50, 13)
        Me.ControlNavigator1.TextToControlDistance = 5
        '
        'xFEC500211
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 615)
        Me.Controls.Add(Me.xTraCFDs)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(790, 700)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(782, 639)
        Me.Name = "xFEC500211"
        Me.Text = "Administrador local de Facturas electrónicas (CFD, PDF y XML)"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.xTraCFDs, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        CType(Me.imgcCACFonline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imglCACFonline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListaModos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuscarPor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xTraCFDs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTraCFDs.ResumeLayout(False)
        Me.tpCFD.ResumeLayout(False)
        Me.spEncabezado.ResumeLayout(False)
        Me.spEncabezado.PerformLayout()
        CType(Me.txtLugarExpedicion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolioFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbxEstatusRegistro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splMaestro_Detalle.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtNumCtaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerieOrden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugarExpedicionPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaEmision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolioOrden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaTimbrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spBotones_Maestro_Detalle.ResumeLayout(False)
        CType(Me.grdControlCFDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCFDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemEstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboColumSort1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xliCheckImporteReqIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xliCheckImporteReqTa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xPageBotonesFooter.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtcurrentUNI2colLinCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColCFDkey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaTimbre.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaTimbre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaCancela.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaCancela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColSubTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColImpuestoIVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColTaTexto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColTaImpuesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcolTablebookMark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcolBookmarkEstatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcolColDescglOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColMArca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColUsoDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstatusTransaccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCveUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumSerieTimbre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ControlNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imgcCACFonline As DevExpress.Utils.ImageCollection
    Friend WithEvents imglCACFonline As DevExpress.Utils.ImageCollection
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents cmdPUP As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents cmdDevolucion As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents cmdImportarExcel As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarStaticItem8 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents cmdRenovar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents lblAmbiente As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents iLogout As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents TiempoCierre As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents cbxListaModos As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ListaModos As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents cmdLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdBuscar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents cmdNuevo As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents cmdCancelar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents txtBuscarPor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents xTraCFDs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpCFD As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents spEncabezado As System.Windows.Forms.Panel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLugarExpedicion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFolioFiscal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbxEstatusRegistro As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents splMaestro_Detalle As System.Windows.Forms.Panel
    Friend WithEvents txtNumCtaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSerieOrden As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLugarExpedicionPrincipal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechaEmision As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFolioOrden As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechaTimbrado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents spBotones_Maestro_Detalle As System.Windows.Forms.Panel
    Friend WithEvents btnVistaPreviaLista As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimirLista As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelarCFD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlCFDs As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCFDs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdViewColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumnCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumnEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumnDescargado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repositoryItemEstatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnCancelar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdViewColumnDuplicado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTableBookmarkEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CboColumSort1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents xliCheckImporteReqIVA As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents xliCheckImporteReqTa As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents xPageBotonesFooter As System.Windows.Forms.Panel
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtcurrentUNI2colLinCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prgItemsImport As XtraImportCFDGrid
    Friend WithEvents txtColCFDkey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechaTimbre As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtFechaCancela As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnHidenEstatus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtColTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColSubTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColImpuestoIVA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColTaTexto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColTaImpuesto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcolTablebookMark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcolBookmarkEstatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcolColDescglOut As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColMArca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColUsoDocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColDefault As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEstatusTransaccion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCveUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumSerieTimbre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents rptCFDListado As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFDListado_old As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFDXtraInvoice20_old As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFD_CachedReport_CFD32Clasico As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFD_CachedReport As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFDRetenciones_CachedReport As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents ControlNavigator1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rptCFDConcentrado As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptCFDRetenciones As CachedRpt_Fctrk_Retencion
    ' Controles que usan las otras piezas y que InitializeComponent no crea: existen desde la construcción de la forma.
    Friend WithEvents BarCalcularImpuestos As New DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEdit1005 As New DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarEdit1006 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarEdit1008 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarEditIEPS As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarEditIsh As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarEditItem1 As New DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarEditIva As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarEditUndersub As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarGridLookUp_Dec_neto As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarGridLookUp_IVA As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarSubItemImportar As New DevExpress.XtraBars.BarSubItem
    Friend WithEvents CExtraNumerico3 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CTotalDespuesIEPS As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CTotalFlete As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CTotalImporte As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CeMail As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmetodoPago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CsubTotal As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtotalFac As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtotalISH As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CvObservaciones4 As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CvObservaciones5 As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CxCalle As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxCodigoPostal As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxColonia As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxEstado As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxMunicipio As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxNoExterior As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxNoInterior As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxNomCom As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxNumCtaPago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxObservaciones1 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxObservaciones2 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxObservaciones3 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxPais As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxRFC_R As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxRazonSocial As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents CxUsuario As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailGridControl As New DevExpress.XtraGrid.GridControl
    Friend WithEvents CCedfec500221_04 As DevExpress.XtraGrid.GridControl = DetailGridControl
    Friend WithEvents DetailGridView As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemGridLookUpEdit_Forma_Pago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemGridLookUpEdit_Moneda As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemGridLookUpEdit_Prov As New DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RepositoryItemTextEdit10 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit11 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit12 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit13 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit15 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit16 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit17 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit18 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit19 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit21 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit23 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit25 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit5 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit6 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit7 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit8 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemTextEdit9 As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit_Caracteristica As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItem_IVA As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bar_Fecha As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents bar_Total_Neto As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDatoAdicional1 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDatoAdicional2 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoEconomico As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPeriodoAl As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtPeriodoDel As New DevExpress.XtraEditors.DateEdit
End Class
