#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
#End Region

Partial Public Class xFEC500210
  Inherits DevExpress.XtraEditors.XtraForm

  Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents GridViewOperations As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents ProgressBarControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
  Friend WithEvents ProgressBarControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
  Friend WithEvents ProgressPanel1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
  Friend WithEvents BarConsultar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarBuscar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarImportarXLS As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarImportarXML As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarTimbrarIO As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarEliminar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarCancelarFactura As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarCerrar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnEditar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents AbrirOperacion As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnSeries As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnEnvio As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnLog As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnXmlIn As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnXsl As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnCargarConfiguracionesIn As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarButtonItemImportarPac As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarButtonItemImportarLayout As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarButtonItemCargasMasivas As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarButtonItemVerInfoVersion As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents colTax As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
  Friend WithEvents gcListado As DevExpress.XtraGrid.GridControl
  Friend WithEvents gvListado As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colboSerie As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colFechaFin As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colTotalUI As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRazon As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCalle As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colFechaEmision As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRFCCliente As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCP As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colUsoCFDI As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colpaisReceptor As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colMunicipio As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colEstatusSW As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colTieneCancelacionFecha As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colTieneAcuse As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnBuscar As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnUnCFDI As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnTodosCFDI As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem11 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnGeneraExcel As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnCambiosDeddPAC As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnSalir As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem12 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents btnValidarStatus As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem3 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem4 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem5 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem6 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem7 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarLargeButtonItem10 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents imageCollection3 As DevExpress.Utils.ImageCollection
  Friend WithEvents BarLargeButtonItem8 As DevExpress.XtraBars.BarLargeButtonItem
  Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnRemoverBusquedaAvanzada As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents ChkBoxES As DevExpress.XtraEditors.CheckedComboBoxEdit
  Friend WithEvents LblStatusSW As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ChkBoxCancelacion As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
  Friend WithEvents ProgressConf As LORVAVEX.MINETRA.WinForms.XtraProgressControl
  Friend WithEvents CachedRpt_Fctrk_CFDsListado4 As CachedRpt_Fctrk_CFDsListado
  Friend WithEvents CachedRpt_Fctrk_CFDsListado5 As CachedRpt_Fctrk_CFDsListado
  Friend WithEvents CachedRpt_Fctrk_CFDsListado6 As CachedRpt_Fctrk_CFDsListado


#Region "System.Windows.Forms.Form generado por el Diseñador"
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500210))
    Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim superToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim superToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim toolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim toolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
    Me.pnlGrid = New DevExpress.XtraEditors.PanelControl()
    Me.gcListado = New DevExpress.XtraGrid.GridControl()
    Me.gvListado = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colboSerie = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colFechaFin = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colTotalUI = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colRazon = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colCalle = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colFechaEmision = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colRFCCliente = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colCP = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colUsoCFDI = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colpaisReceptor = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colMunicipio = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colEstatusSW = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colTieneCancelacionFecha = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colTieneAcuse = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
    Me.bar1 = New DevExpress.XtraBars.Bar()
    Me.btnBuscar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnUnCFDI = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnTodosCFDI = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem11 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnGeneraExcel = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnCambiosDeddPAC = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnSalir = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem12 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnValidarStatus = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem3 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem4 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem6 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem7 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarLargeButtonItem10 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.Bar2 = New DevExpress.XtraBars.Bar()
    Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
    Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
    Me.Bar3 = New DevExpress.XtraBars.Bar()
    Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.imageCollection3 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.BarLargeButtonItem8 = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
    Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
    Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
    Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
    Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
    Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
    Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
    Me.btnRemoverBusquedaAvanzada = New DevExpress.XtraEditors.SimpleButton()
    Me.ChkBoxES = New DevExpress.XtraEditors.CheckedComboBoxEdit()
    Me.LblStatusSW = New DevExpress.XtraEditors.LabelControl()
    Me.ChkBoxCancelacion = New DevExpress.XtraEditors.ComboBoxEdit()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
    Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
    Me.ProgressConf = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
    Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
    Me.CachedRpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado()
    Me.CachedRpt_Fctrk_CFDsListado2 = New CachedRpt_Fctrk_CFDsListado()
    Me.CachedRpt_Fctrk_CFDsListado3 = New CachedRpt_Fctrk_CFDsListado()
    Me.CachedRpt_Fctrk_CFDsListado4 = New CachedRpt_Fctrk_CFDsListado()
    Me.CachedRpt_Fctrk_CFDsListado5 = New CachedRpt_Fctrk_CFDsListado()
    Me.CachedRpt_Fctrk_CFDsListado6 = New CachedRpt_Fctrk_CFDsListado()
    Dim BarLargeButtonItem9 As DevExpress.XtraBars.BarLargeButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlGrid.SuspendLayout()
    CType(Me.gcListado, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gvListado, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.NavBarControl1.SuspendLayout()
    Me.NavBarGroupControlContainer1.SuspendLayout()
    CType(Me.ChkBoxES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChkBoxCancelacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.NavBarGroupControlContainer2.SuspendLayout()
    Me.SuspendLayout()
    '
    'Controles que el código de la forma usa: la rejilla gcListado/gvListado bajo los nombres de cada pieza,
    'las barras de progreso y los botones de sus eventos
    '
    Me.GridControl = Me.gcListado
    Me.GridControl1 = Me.gcListado
    Me.GridView = Me.gvListado
    Me.GridView1 = Me.gvListado
    Me.GridViewOperations = Me.gvListado
    Me.ProgressBarControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
    Me.ProgressBarControl1.Name = "ProgressBarControl1"
    Me.ProgressBarControl1.Size = New System.Drawing.Size(300, 60)
    Me.ProgressBarControl1.Visible = False
    Me.pnlGrid.Controls.Add(Me.ProgressBarControl1)
    Me.ProgressBarControl = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
    Me.ProgressBarControl.Name = "ProgressBarControl"
    Me.ProgressBarControl.Size = New System.Drawing.Size(300, 60)
    Me.ProgressBarControl.Visible = False
    Me.pnlGrid.Controls.Add(Me.ProgressBarControl)
    Me.ProgressPanel1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
    Me.ProgressPanel1.Name = "ProgressPanel1"
    Me.ProgressPanel1.Size = New System.Drawing.Size(300, 60)
    Me.ProgressPanel1.Visible = False
    Me.pnlGrid.Controls.Add(Me.ProgressPanel1)
    Me.BarConsultar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarConsultar.Caption = "Consultar"
    Me.BarConsultar.Id = 100
    Me.BarConsultar.Name = "BarConsultar"
    Me.BarBuscar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarBuscar.Caption = "Buscar"
    Me.BarBuscar.Id = 101
    Me.BarBuscar.Name = "BarBuscar"
    Me.BarImportarXLS = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarImportarXLS.Caption = "Importar XLS"
    Me.BarImportarXLS.Id = 102
    Me.BarImportarXLS.Name = "BarImportarXLS"
    Me.BarImportarXML = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarImportarXML.Caption = "Importar XML"
    Me.BarImportarXML.Id = 103
    Me.BarImportarXML.Name = "BarImportarXML"
    Me.BarTimbrarIO = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarTimbrarIO.Caption = "Timbrar"
    Me.BarTimbrarIO.Id = 104
    Me.BarTimbrarIO.Name = "BarTimbrarIO"
    Me.BarEliminar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarEliminar.Caption = "Eliminar"
    Me.BarEliminar.Id = 105
    Me.BarEliminar.Name = "BarEliminar"
    Me.BarCancelarFactura = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarCancelarFactura.Caption = "Cancelar Factura"
    Me.BarCancelarFactura.Id = 106
    Me.BarCancelarFactura.Name = "BarCancelarFactura"
    Me.BarCerrar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarCerrar.Caption = "Cerrar"
    Me.BarCerrar.Id = 107
    Me.BarCerrar.Name = "BarCerrar"
    Me.btnEditar = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnEditar.Caption = "Editar"
    Me.btnEditar.Id = 108
    Me.btnEditar.Name = "btnEditar"
    Me.AbrirOperacion = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.AbrirOperacion.Caption = "Abrir Operación"
    Me.AbrirOperacion.Id = 109
    Me.AbrirOperacion.Name = "AbrirOperacion"
    Me.btnSeries = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnSeries.Caption = "Series"
    Me.btnSeries.Id = 110
    Me.btnSeries.Name = "btnSeries"
    Me.btnEnvio = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnEnvio.Caption = "Envío"
    Me.btnEnvio.Id = 111
    Me.btnEnvio.Name = "btnEnvio"
    Me.btnLog = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnLog.Caption = "Log"
    Me.btnLog.Id = 112
    Me.btnLog.Name = "btnLog"
    Me.btnXmlIn = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnXmlIn.Caption = "XML de Entrada"
    Me.btnXmlIn.Id = 113
    Me.btnXmlIn.Name = "btnXmlIn"
    Me.btnXsl = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnXsl.Caption = "XSL"
    Me.btnXsl.Id = 114
    Me.btnXsl.Name = "btnXsl"
    Me.btnCargarConfiguracionesIn = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnCargarConfiguracionesIn.Caption = "Cargar Configuraciones"
    Me.btnCargarConfiguracionesIn.Id = 115
    Me.btnCargarConfiguracionesIn.Name = "btnCargarConfiguracionesIn"
    Me.BarButtonItemImportarPac = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarButtonItemImportarPac.Caption = "Importar PAC"
    Me.BarButtonItemImportarPac.Id = 116
    Me.BarButtonItemImportarPac.Name = "BarButtonItemImportarPac"
    Me.BarButtonItemImportarPac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.BarButtonItemImportarLayout = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarButtonItemImportarLayout.Caption = "Importar Layout"
    Me.BarButtonItemImportarLayout.Id = 117
    Me.BarButtonItemImportarLayout.Name = "BarButtonItemImportarLayout"
    Me.BarButtonItemImportarLayout.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.BarButtonItemCargasMasivas = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarButtonItemCargasMasivas.Caption = "Cargas Masivas"
    Me.BarButtonItemCargasMasivas.Id = 118
    Me.BarButtonItemCargasMasivas.Name = "BarButtonItemCargasMasivas"
    Me.BarButtonItemCargasMasivas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.BarButtonItemVerInfoVersion = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.BarButtonItemVerInfoVersion.Caption = "Versión"
    Me.BarButtonItemVerInfoVersion.Id = 119
    Me.BarButtonItemVerInfoVersion.Name = "BarButtonItemVerInfoVersion"
    Me.colTax = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.colTax.Caption = "Impuesto Retenido"
    Me.colTax.Id = 120
    Me.colTax.Name = "colTax"
    Me.colTax.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.fpv = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.fpv.Caption = "Nueva Operación"
    Me.fpv.Id = 120
    Me.fpv.Name = "fpv"
    Me.fqk = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.fqk.Caption = "Generar Comprobantes"
    Me.fqk.Id = 121
    Me.fqk.Name = "fqk"
    Me.fql = New DevExpress.XtraBars.BarButtonItem()
    Me.fql.Caption = "Editar Addenda"
    Me.fql.Id = 122
    Me.fql.Name = "fql"
    Me.fqd = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.fqd.Caption = "Mostrar Operaciones de Cliente"
    Me.fqd.Id = 123
    Me.fqd.Name = "fqd"
    Me.fqd.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Me.btnImprimir = New DevExpress.XtraBars.BarLargeButtonItem()
    Me.btnImprimir.Caption = "Imprimir"
    Me.btnImprimir.Id = 124
    Me.btnImprimir.Name = "btnImprimir"
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.fpv, Me.fqk, Me.fql, Me.fqd})
    Me.BarManager1.Items.Add(Me.btnImprimir)
    Me.bar1.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimir))
    Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.fpv), New DevExpress.XtraBars.LinkPersistInfo(Me.fqk), New DevExpress.XtraBars.LinkPersistInfo(Me.fql), New DevExpress.XtraBars.LinkPersistInfo(Me.fqd)})
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarConsultar, Me.BarBuscar, Me.BarImportarXLS, Me.BarImportarXML, Me.BarTimbrarIO, Me.BarEliminar, Me.BarCancelarFactura, Me.BarCerrar, Me.btnEditar, Me.AbrirOperacion, Me.btnSeries, Me.btnEnvio, Me.btnLog, Me.btnXmlIn, Me.btnXsl, Me.btnCargarConfiguracionesIn, Me.BarButtonItemImportarPac, Me.BarButtonItemImportarLayout, Me.BarButtonItemCargasMasivas, Me.BarButtonItemVerInfoVersion, Me.colTax})
    Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarConsultar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBuscar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarImportarXLS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarImportarXML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarTimbrarIO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEliminar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCancelarFactura), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCerrar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEditar), New DevExpress.XtraBars.LinkPersistInfo(Me.AbrirOperacion), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeries), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnvio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLog), New DevExpress.XtraBars.LinkPersistInfo(Me.btnXmlIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnXsl), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCargarConfiguracionesIn), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportarPac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportarLayout), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCargasMasivas), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVerInfoVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.colTax)})
    '
    'BarLargeButtonItem9
    '
    BarLargeButtonItem9.Id = 26
    BarLargeButtonItem9.Name = "BarLargeButtonItem9"
    '
    'ImageCollection1
    '
    Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
    Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    Me.ImageCollection1.Images.SetKeyName(0, "Ventana_Error_32x32")
    Me.ImageCollection1.Images.SetKeyName(1, "System.Configuration.ico")
    Me.ImageCollection1.Images.SetKeyName(2, "Configuracion_32x32")
    Me.ImageCollection1.Images.SetKeyName(3, "Consulta_32x32")
    Me.ImageCollection1.Images.SetKeyName(4, "Emisor_32x32")
    Me.ImageCollection1.Images.SetKeyName(5, "UsoCFDI_32x32")
    Me.ImageCollection1.Images.SetKeyName(6, "Timbrado_Recepcion_32x32")
    Me.ImageCollection1.Images.SetKeyName(7, "Pacs_32x32")
    Me.ImageCollection1.Images.SetKeyName(8, "CanceladosSATNatiloSat_32x32")
    Me.ImageCollection1.Images.SetKeyName(9, "Basura_32x32x32")
    Me.ImageCollection1.Images.SetKeyName(10, "DestrabarStatusSW_32x32")
    Me.ImageCollection1.Images.SetKeyName(11, "DescargaPDF_32x32")
    Me.ImageCollection1.Images.SetKeyName(12, "ReasigSerieFolio_32x32")
    '
    'Panel1
    '
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 184)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(1101, 33)
    Me.Panel1.TabIndex = 0
    Me.Panel1.Visible = False
    '
    'pnlGrid
    '
    Me.pnlGrid.Controls.Add(Me.gcListado)
    Me.pnlGrid.Controls.Add(Me.NavBarControl1)
    Me.pnlGrid.Controls.Add(Me.ProgressConf)
    Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlGrid.Location = New System.Drawing.Point(0, 217)
    Me.pnlGrid.Name = "pnlGrid"
    Me.pnlGrid.Size = New System.Drawing.Size(1101, 222)
    Me.pnlGrid.TabIndex = 1
    '
    'gcListado
    '
    Me.gcListado.Dock = System.Windows.Forms.DockStyle.Fill
    Me.gcListado.Location = New System.Drawing.Point(205, 2)
    Me.gcListado.MainView = Me.gvListado
    Me.gcListado.MenuManager = Me.BarManager1
    Me.gcListado.Name = "gcListado"
    Me.gcListado.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
    Me.gcListado.Size = New System.Drawing.Size(894, 218)
    Me.gcListado.TabIndex = 1
    Me.gcListado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvListado})
    '
    'gvListado
    '
    Me.gvListado.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colboSerie, Me.colFechaFin, Me.colFolio, Me.colTotalUI, Me.colCliente, Me.colRazon, Me.colCalle, Me.colFechaEmision, Me.colRFCCliente, Me.colCP, Me.colUsoCFDI, Me.colpaisReceptor, Me.colMoneda, Me.colMunicipio, Me.colEstatusSW, Me.colTieneCancelacionFecha, Me.colTieneAcuse})
    Me.gvListado.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
    Me.gvListado.GridControl = Me.gcListado
    Me.gvListado.GroupPanelText = "Arrastre la columna de Cliente a cualquier columna de listado, para agrupar los C" &
    "lientes"
    Me.gvListado.Name = "gvListado"
    Me.gvListado.OptionsView.ColumnAutoWidth = False
    Me.gvListado.OptionsView.ShowFooter = True
    Me.gvListado.OptionsView.ShowGroupPanel = False
    '
    'colboSerie
    '
    Me.colboSerie.Caption = "Serie"
    Me.colboSerie.FieldName = "Serie"
    Me.colboSerie.Name = "colboSerie"
    Me.colboSerie.OptionsColumn.AllowEdit = False
    Me.colboSerie.OptionsColumn.AllowFocus = False
    Me.colboSerie.OptionsColumn.ReadOnly = True
    Me.colboSerie.Visible = True
    Me.colboSerie.VisibleIndex = 0
    Me.colboSerie.Width = 32
    '
    'colFechaFin
    '
    Me.colFechaFin.Caption = "Fecha Timbrado"
    Me.colFechaFin.FieldName = "Fecha Timbrado"
    Me.colFechaFin.Name = "colFechaFin"
    Me.colFechaFin.OptionsColumn.AllowEdit = False
    Me.colFechaFin.OptionsColumn.AllowFocus = False
    Me.colFechaFin.OptionsColumn.ReadOnly = True
    Me.colFechaFin.Width = 100
    '
    'colFolio
    '
    Me.colFolio.Caption = "Folio"
    Me.colFolio.FieldName = "Folio"
    Me.colFolio.Name = "colFolio"
    Me.colFolio.OptionsColumn.AllowEdit = False
    Me.colFolio.OptionsColumn.AllowFocus = False
    Me.colFolio.OptionsColumn.ReadOnly = True
    Me.colFolio.Visible = True
    Me.colFolio.VisibleIndex = 1
    Me.colFolio.Width = 150
    '
    'colTotalUI
    '
    Me.colTotalUI.Caption = "UI"
    Me.colTotalUI.FieldName = "UI"
    Me.colTotalUI.Name = "colTotalUI"
    Me.colTotalUI.OptionsColumn.AllowEdit = False
    Me.colTotalUI.OptionsColumn.AllowFocus = False
    Me.colTotalUI.OptionsColumn.ReadOnly = True
    Me.colTotalUI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "UI", "{0}")})
    Me.colTotalUI.Visible = True
    Me.colTotalUI.VisibleIndex = 2
    Me.colTotalUI.Width = 35
    '
    'colCliente
    '
    Me.colCliente.Caption = "No Cliente"
    Me.colCliente.DisplayFormat.FormatString = "0000000"
    Me.colCliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.colCliente.FieldName = "Cliente"
    Me.colCliente.Name = "colCliente"
    Me.colCliente.OptionsColumn.AllowEdit = False
    Me.colCliente.OptionsColumn.AllowFocus = False
    Me.colCliente.OptionsColumn.ReadOnly = True
    Me.colCliente.Visible = True
    Me.colCliente.VisibleIndex = 3
    '
    'colRazon
    '
    Me.colRazon.Caption = "Razon"
    Me.colRazon.FieldName = "Razon"
    Me.colRazon.Name = "colRazon"
    Me.colRazon.OptionsColumn.AllowEdit = False
    Me.colRazon.OptionsColumn.AllowFocus = False
    Me.colRazon.OptionsColumn.ReadOnly = True
    Me.colRazon.Visible = True
    Me.colRazon.VisibleIndex = 4
    Me.colRazon.Width = 100
    '
    'colCalle
    '
    Me.colCalle.Caption = "Dirección"
    Me.colCalle.FieldName = "CalleCliente"
    Me.colCalle.Name = "colCalle"
    Me.colCalle.OptionsColumn.AllowEdit = False
    Me.colCalle.OptionsColumn.AllowFocus = False
    Me.colCalle.OptionsColumn.ReadOnly = True
    Me.colCalle.Visible = True
    Me.colCalle.VisibleIndex = 5
    Me.colCalle.Width = 200
    '
    'colFechaEmision
    '
    Me.colFechaEmision.Caption = "Fecha Emisión"
    Me.colFechaEmision.FieldName = "Fecha"
    Me.colFechaEmision.Name = "colFechaEmision"
    Me.colFechaEmision.OptionsColumn.AllowEdit = False
    Me.colFechaEmision.OptionsColumn.AllowFocus = False
    Me.colFechaEmision.OptionsColumn.ReadOnly = True
    Me.colFechaEmision.Visible = True
    Me.colFechaEmision.VisibleIndex = 6
    Me.colFechaEmision.Width = 150
    '
    'colRFCCliente
    '
    Me.colRFCCliente.Caption = "RFCCliente"
    Me.colRFCCliente.FieldName = "RFCCliente"
    Me.colRFCCliente.Name = "colRFCCliente"
    Me.colRFCCliente.OptionsColumn.AllowEdit = False
    Me.colRFCCliente.OptionsColumn.AllowFocus = False
    Me.colRFCCliente.OptionsColumn.ReadOnly = True
    Me.colRFCCliente.Visible = True
    Me.colRFCCliente.VisibleIndex = 7
    Me.colRFCCliente.Width = 150
    '
    'colCP
    '
    Me.colCP.Caption = "CP"
    Me.colCP.FieldName = "CPCliente"
    Me.colCP.Name = "colCP"
    Me.colCP.OptionsColumn.AllowEdit = False
    Me.colCP.OptionsColumn.AllowFocus = False
    Me.colCP.OptionsColumn.ReadOnly = True
    Me.colCP.Visible = True
    Me.colCP.VisibleIndex = 8
    Me.colCP.Width = 150
    '
    'colUsoCFDI
    '
    Me.colUsoCFDI.Caption = "Uso CFDI ID"
    Me.colUsoCFDI.DisplayFormat.FormatString = "f0"
    Me.colUsoCFDI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colUsoCFDI.FieldName = "UsoCFDI_ID"
    Me.colUsoCFDI.Name = "colUsoCFDI"
    Me.colUsoCFDI.OptionsColumn.AllowEdit = False
    Me.colUsoCFDI.OptionsColumn.AllowFocus = False
    Me.colUsoCFDI.OptionsColumn.ReadOnly = True
    Me.colUsoCFDI.Visible = True
    Me.colUsoCFDI.VisibleIndex = 9
    Me.colUsoCFDI.Width = 90
    '
    'colpaisReceptor
    '
    Me.colpaisReceptor.Caption = "Pais Receptor"
    Me.colpaisReceptor.DisplayFormat.FormatString = "f0"
    Me.colpaisReceptor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colpaisReceptor.FieldName = "Pais"
    Me.colpaisReceptor.Name = "colpaisReceptor"
    Me.colpaisReceptor.OptionsColumn.AllowEdit = False
    Me.colpaisReceptor.OptionsColumn.AllowFocus = False
    Me.colpaisReceptor.OptionsColumn.ReadOnly = True
    Me.colpaisReceptor.Visible = True
    Me.colpaisReceptor.VisibleIndex = 10
    Me.colpaisReceptor.Width = 90
    '
    'colMoneda
    '
    Me.colMoneda.Caption = "Moneda"
    Me.colMoneda.DisplayFormat.FormatString = "f0"
    Me.colMoneda.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colMoneda.FieldName = "Moneda_ID"
    Me.colMoneda.Name = "colMoneda"
    Me.colMoneda.OptionsColumn.AllowEdit = False
    Me.colMoneda.OptionsColumn.AllowFocus = False
    Me.colMoneda.OptionsColumn.ReadOnly = True
    Me.colMoneda.Visible = True
    Me.colMoneda.VisibleIndex = 11
    Me.colMoneda.Width = 90
    '
    'colMunicipio
    '
    Me.colMunicipio.Caption = "Municipio"
    Me.colMunicipio.FieldName = "Municipio"
    Me.colMunicipio.Name = "colMunicipio"
    Me.colMunicipio.OptionsColumn.AllowEdit = False
    Me.colMunicipio.OptionsColumn.AllowFocus = False
    Me.colMunicipio.OptionsColumn.ReadOnly = True
    Me.colMunicipio.Visible = True
    Me.colMunicipio.VisibleIndex = 12
    Me.colMunicipio.Width = 100
    '
    'colEstatusSW
    '
    Me.colEstatusSW.Caption = "EstatusSW"
    Me.colEstatusSW.FieldName = "EstatusSW"
    Me.colEstatusSW.Name = "colEstatusSW"
    Me.colEstatusSW.OptionsColumn.AllowEdit = False
    Me.colEstatusSW.OptionsColumn.AllowFocus = False
    Me.colEstatusSW.OptionsColumn.ReadOnly = True
    Me.colEstatusSW.Visible = True
    Me.colEstatusSW.VisibleIndex = 13
    Me.colEstatusSW.Width = 150
    '
    'colTieneCancelacionFecha
    '
    Me.colTieneCancelacionFecha.Caption = "TieneCancelacionFecha"
    Me.colTieneCancelacionFecha.FieldName = "TieneCancelacionFecha"
    Me.colTieneCancelacionFecha.Name = "colTieneCancelacionFecha"
    Me.colTieneCancelacionFecha.OptionsColumn.AllowEdit = False
    Me.colTieneCancelacionFecha.OptionsColumn.AllowFocus = False
    Me.colTieneCancelacionFecha.OptionsColumn.ReadOnly = True
    Me.colTieneCancelacionFecha.Visible = True
    Me.colTieneCancelacionFecha.VisibleIndex = 14
    Me.colTieneCancelacionFecha.Width = 90
    '
    'colTieneAcuse
    '
    Me.colTieneAcuse.Caption = "Tiene Acuse"
    Me.colTieneAcuse.FieldName = "TieneAcuse"
    Me.colTieneAcuse.Name = "colTieneAcuse"
    Me.colTieneAcuse.OptionsColumn.AllowEdit = False
    Me.colTieneAcuse.OptionsColumn.AllowFocus = False
    Me.colTieneAcuse.OptionsColumn.ReadOnly = True
    Me.colTieneAcuse.Visible = True
    Me.colTieneAcuse.VisibleIndex = 15
    Me.colTieneAcuse.Width = 100
    '
    'BarManager1
    '
    Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar1, Me.Bar2, Me.Bar3})
    Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Acciones", New System.Guid("46aeb764-8b2e-4f77-9333-e8cdd6c87e95"))})
    Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
    Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
    Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
    Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
    Me.BarManager1.Form = Me
    Me.BarManager1.Images = Me.imageCollection3
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnBuscar, Me.BarStaticItem1, Me.BarLargeButtonItem5, Me.BarLargeButtonItem8, Me.BarStaticItem4, Me.BarStaticItem2, Me.BarStaticItem3, Me.BarLargeButtonItem10, Me.btnUnCFDI, Me.BarButtonItem1, Me.btnTodosCFDI, Me.BarLargeButtonItem6, Me.BarLargeButtonItem1, Me.btnGeneraExcel, Me.btnCambiosDeddPAC, Me.btnSalir, Me.btnValidarStatus, Me.BarLargeButtonItem12, BarLargeButtonItem9, Me.BarLargeButtonItem2, Me.BarButtonItem2, Me.BarLargeButtonItem7, Me.BarLargeButtonItem3, Me.BarLargeButtonItem4, Me.BarButtonItem3, Me.BarLargeButtonItem11})
    Me.BarManager1.LargeImages = Me.ImageCollection1
    Me.BarManager1.MainMenu = Me.bar1
    Me.BarManager1.MaxItemId = 34
    Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemProgressBar2})
    Me.BarManager1.StatusBar = Me.Bar2
    '
    'bar1
    '
    Me.bar1.BarName = "Menú principal"
    Me.bar1.DockCol = 0
    Me.bar1.DockRow = 0
    Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnBuscar, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarStaticItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnUnCFDI, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnTodosCFDI, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem10, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem11, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem1, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnGeneraExcel, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnSalir, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem12, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnValidarStatus, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem2, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem3, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem4, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem5, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarLargeButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarLargeButtonItem7, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.btnCambiosDeddPAC, DevExpress.XtraBars.BarItem), True)})
    Me.bar1.OptionsBar.AllowQuickCustomization = False
    Me.bar1.OptionsBar.MultiLine = True
    Me.bar1.OptionsBar.UseWholeRow = True
    Me.bar1.Text = "Menú principal"
    '
    'btnBuscar
    '
    Me.btnBuscar.Caption = "Actualizar"
    Me.btnBuscar.CategoryGuid = New System.Guid("46aeb764-8b2e-4f77-9333-e8cdd6c87e95")
    Me.btnBuscar.Enabled = False
    Me.btnBuscar.Id = 0
    Me.btnBuscar.ImageOptions.ImageIndex = 0
    Me.btnBuscar.ImageOptions.LargeImageIndex = 0
    Me.btnBuscar.Name = "btnBuscar"
    toolTipTitleItem1.Text = "Actualizar"
    toolTipItem1.LeftIndent = 6
    toolTipItem1.Text = "Actualiza el estado de los CFDIs con el WS (Web Service)"
    toolTipTitleItem2.LeftIndent = 6
    toolTipTitleItem2.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip1.Items.Add(toolTipTitleItem1)
    superToolTip1.Items.Add(toolTipItem1)
    superToolTip1.Items.Add(toolTipSeparatorItem1)
    superToolTip1.Items.Add(toolTipTitleItem2)
    Me.btnBuscar.SuperTip = superToolTip1
    '
    'BarStaticItem1
    '
    Me.BarStaticItem1.Caption = "Búsqueda Avanzada"
    Me.BarStaticItem1.CategoryGuid = New System.Guid("46aeb764-8b2e-4f77-9333-e8cdd6c87e95")
    Me.BarStaticItem1.Id = 3
    Me.BarStaticItem1.ImageOptions.LargeImageIndex = 1
    Me.BarStaticItem1.Name = "BarStaticItem1"
    toolTipTitleItem3.Text = "Configuración"
    toolTipItem2.LeftIndent = 6
    toolTipItem2.Text = "Permite personalizar los datos de los clientes."
    toolTipTitleItem4.LeftIndent = 6
    toolTipTitleItem4.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip2.Items.Add(toolTipTitleItem3)
    superToolTip2.Items.Add(toolTipItem2)
    superToolTip2.Items.Add(toolTipTitleItem4)
    Me.BarStaticItem1.SuperTip = superToolTip2
    '
    'btnUnCFDI
    '
    Me.btnUnCFDI.Caption = "Consulta SDK Timbrador"
    Me.btnUnCFDI.Id = 14
    Me.btnUnCFDI.ImageOptions.LargeImageIndex = 5
    Me.btnUnCFDI.Name = "btnUnCFDI"
    toolTipTitleItem5.Text = "Consulta SDK Timbrador"
    toolTipItem3.LeftIndent = 6
    toolTipItem3.Text = "Muestra la bitácora de cambios en el emisor."
    toolTipTitleItem6.LeftIndent = 6
    toolTipTitleItem6.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip3.Items.Add(toolTipTitleItem5)
    superToolTip3.Items.Add(toolTipItem3)
    superToolTip3.Items.Add(toolTipTitleItem6)
    Me.btnUnCFDI.SuperTip = superToolTip3
    '
    'btnTodosCFDI
    '
    Me.btnTodosCFDI.Caption = "Usos CFDI"
    Me.btnTodosCFDI.Id = 16
    Me.btnTodosCFDI.ImageOptions.LargeImageIndex = 6
    Me.btnTodosCFDI.Name = "btnTodosCFDI"
    toolTipTitleItem7.Text = "Usos CFDI"
    toolTipItem4.LeftIndent = 6
    toolTipItem4.Text = "Consulte los diferentes Usos que se le pueden dar al CFDI"
    toolTipTitleItem8.LeftIndent = 6
    toolTipTitleItem8.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip4.Items.Add(toolTipTitleItem7)
    superToolTip4.Items.Add(toolTipItem4)
    superToolTip4.Items.Add(toolTipTitleItem8)
    Me.btnTodosCFDI.SuperTip = superToolTip4
    '
    'BarLargeButtonItem10
    '
    Me.BarLargeButtonItem10.Caption = "Custom 1"
    Me.BarLargeButtonItem10.Enabled = False
    Me.BarLargeButtonItem10.Id = 13
    Me.BarLargeButtonItem10.ImageOptions.LargeImageIndex = 4
    Me.BarLargeButtonItem10.Name = "BarLargeButtonItem10"
    toolTipTitleItem9.Text = "Custom 1"
    toolTipItem5.LeftIndent = 6
    toolTipItem5.Text = "Custom 1"
    toolTipTitleItem10.LeftIndent = 6
    toolTipTitleItem10.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip5.Items.Add(toolTipTitleItem9)
    superToolTip5.Items.Add(toolTipItem5)
    superToolTip5.Items.Add(toolTipSeparatorItem2)
    superToolTip5.Items.Add(toolTipTitleItem10)
    Me.BarLargeButtonItem10.SuperTip = superToolTip5
    '
    'BarLargeButtonItem11
    '
    Me.BarLargeButtonItem11.Caption = "BarLargeButtonItem11"
    Me.BarLargeButtonItem11.Id = 33
    Me.BarLargeButtonItem11.ImageOptions.LargeImageIndex = 11
    Me.BarLargeButtonItem11.Name = "BarLargeButtonItem11"
    '
    'BarLargeButtonItem1
    '
    Me.BarLargeButtonItem1.Caption = "Buscar Por XML Timbrado"
    Me.BarLargeButtonItem1.Enabled = False
    Me.BarLargeButtonItem1.Id = 19
    Me.BarLargeButtonItem1.ImageOptions.LargeImageIndex = 3
    Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
    toolTipTitleItem11.Text = "Buscar Por XML"
    toolTipItem6.LeftIndent = 6
    toolTipItem6.Text = "Buscar Por XML Timbrado"
    toolTipTitleItem12.LeftIndent = 6
    toolTipTitleItem12.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip6.Items.Add(toolTipTitleItem11)
    superToolTip6.Items.Add(toolTipItem6)
    superToolTip6.Items.Add(toolTipTitleItem12)
    Me.BarLargeButtonItem1.SuperTip = superToolTip6
    Me.BarLargeButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'btnGeneraExcel
    '
    Me.btnGeneraExcel.Caption = "PDFs de Cancelación"
    Me.btnGeneraExcel.Id = 20
    Me.btnGeneraExcel.ImageOptions.LargeImageIndex = 8
    Me.btnGeneraExcel.Name = "btnGeneraExcel"
    toolTipTitleItem13.Text = "PDFs de Cancelación"
    toolTipItem7.LeftIndent = 6
    toolTipItem7.Text = "Obtiene del SAT los PDFs de Acuses de Cancelación (SAT), información que será gua" &
    "rdada en el DMS"
    toolTipTitleItem14.LeftIndent = 6
    toolTipTitleItem14.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip7.Items.Add(toolTipTitleItem13)
    superToolTip7.Items.Add(toolTipItem7)
    superToolTip7.Items.Add(toolTipTitleItem14)
    Me.btnGeneraExcel.SuperTip = superToolTip7
    Me.btnGeneraExcel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'btnSalir
    '
    Me.btnSalir.Caption = "CFDs Cliente"
    Me.btnSalir.Id = 22
    Me.btnSalir.ImageOptions.LargeImageIndex = 11
    Me.btnSalir.Name = "btnSalir"
    Me.btnSalir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarLargeButtonItem12
    '
    Me.BarLargeButtonItem12.Caption = "Reporte de Timbrado"
    Me.BarLargeButtonItem12.Id = 24
    Me.BarLargeButtonItem12.ImageOptions.LargeImageIndex = 10
    Me.BarLargeButtonItem12.Name = "BarLargeButtonItem12"
    Me.BarLargeButtonItem12.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'btnValidarStatus
    '
    Me.btnValidarStatus.Caption = "Utilerías"
    Me.btnValidarStatus.Id = 23
    Me.btnValidarStatus.ImageOptions.LargeImageIndex = 12
    Me.btnValidarStatus.Name = "btnValidarStatus"
    Me.btnValidarStatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarLargeButtonItem2
    '
    Me.BarLargeButtonItem2.Caption = "Relación de Facturas"
    Me.BarLargeButtonItem2.Id = 27
    Me.BarLargeButtonItem2.ImageOptions.LargeImageIndex = 1
    Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
    '
    'BarLargeButtonItem3
    '
    Me.BarLargeButtonItem3.Caption = "Refacturación"
    Me.BarLargeButtonItem3.Id = 30
    Me.BarLargeButtonItem3.ImageOptions.DisabledLargeImageIndex = 0
    Me.BarLargeButtonItem3.ImageOptions.LargeImageIndex = 0
    Me.BarLargeButtonItem3.Name = "BarLargeButtonItem3"
    '
    'BarLargeButtonItem4
    '
    Me.BarLargeButtonItem4.Caption = "Re-Generación de PDF"
    Me.BarLargeButtonItem4.Id = 31
    Me.BarLargeButtonItem4.ImageOptions.DisabledLargeImageIndex = 4
    Me.BarLargeButtonItem4.ImageOptions.LargeImageIndex = 4
    Me.BarLargeButtonItem4.Name = "BarLargeButtonItem4"
    '
    'BarLargeButtonItem5
    '
    Me.BarLargeButtonItem5.Caption = "Ayuda"
    Me.BarLargeButtonItem5.Id = 6
    Me.BarLargeButtonItem5.ImageOptions.LargeImageIndex = 2
    Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
    toolTipTitleItem15.Text = "Ayuda"
    toolTipItem8.LeftIndent = 6
    toolTipItem8.Text = "Abre la ayuda en línea"
    toolTipTitleItem16.LeftIndent = 6
    toolTipTitleItem16.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip8.Items.Add(toolTipTitleItem15)
    superToolTip8.Items.Add(toolTipItem8)
    superToolTip8.Items.Add(toolTipTitleItem16)
    Me.BarLargeButtonItem5.SuperTip = superToolTip8
    '
    'BarLargeButtonItem6
    '
    Me.BarLargeButtonItem6.Caption = "Re-Búsqueda"
    Me.BarLargeButtonItem6.Id = 17
    Me.BarLargeButtonItem6.ImageOptions.DisabledLargeImageIndex = 7
    Me.BarLargeButtonItem6.ImageOptions.LargeImageIndex = 7
    Me.BarLargeButtonItem6.Name = "BarLargeButtonItem6"
    toolTipTitleItem17.Text = "Re-Búsqueda"
    toolTipItem9.LeftIndent = 6
    toolTipItem9.Text = "Re-Búsqueda de comprobantes con errores, erroneos en la predeterminada"
    toolTipTitleItem18.LeftIndent = 6
    toolTipTitleItem18.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip9.Items.Add(toolTipTitleItem17)
    superToolTip9.Items.Add(toolTipItem9)
    superToolTip9.Items.Add(toolTipTitleItem18)
    Me.BarLargeButtonItem6.SuperTip = superToolTip9
    '
    'BarLargeButtonItem7
    '
    Me.BarLargeButtonItem7.Caption = "Actualizar Generador de CFDs"
    Me.BarLargeButtonItem7.Id = 29
    Me.BarLargeButtonItem7.ImageOptions.DisabledLargeImageIndex = 7
    Me.BarLargeButtonItem7.ImageOptions.LargeImageIndex = 7
    Me.BarLargeButtonItem7.Name = "BarLargeButtonItem7"
    '
    'btnCambiosDeddPAC
    '
    Me.btnCambiosDeddPAC.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.btnCambiosDeddPAC.Caption = "Generar PDFs"
    Me.btnCambiosDeddPAC.Id = 21
    Me.btnCambiosDeddPAC.ImageOptions.LargeImageIndex = 9
    Me.btnCambiosDeddPAC.Name = "btnCambiosDeddPAC"
    '
    'Bar2
    '
    Me.Bar2.BarName = "Estado"
    Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
    Me.Bar2.DockCol = 0
    Me.Bar2.DockRow = 0
    Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarStaticItem2, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarStaticItem3, DevExpress.XtraBars.BarItem))})
    Me.Bar2.OptionsBar.AllowQuickCustomization = False
    Me.Bar2.OptionsBar.DrawDragBorder = False
    Me.Bar2.OptionsBar.UseWholeRow = True
    Me.Bar2.Text = "Estado"
    '
    'BarStaticItem2
    '
    Me.BarStaticItem2.Caption = "Estado: xxxxx"
    Me.BarStaticItem2.Id = 11
    Me.BarStaticItem2.Name = "BarStaticItem2"
    '
    'BarStaticItem3
    '
    Me.BarStaticItem3.Caption = "Usuario: xxxx"
    Me.BarStaticItem3.Id = 12
    Me.BarStaticItem3.Name = "BarStaticItem3"
    '
    'Bar3
    '
    Me.Bar3.BarName = "Custom 3"
    Me.Bar3.DockCol = 0
    Me.Bar3.DockRow = 1
    Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarButtonItem1, DevExpress.XtraBars.BarItem))})
    Me.Bar3.OptionsBar.AllowQuickCustomization = False
    Me.Bar3.OptionsBar.UseWholeRow = True
    Me.Bar3.Text = "Custom 3"
    '
    'BarButtonItem1
    '
    Me.BarButtonItem1.Caption = "Custom 3"
    Me.BarButtonItem1.Id = 15
    Me.BarButtonItem1.ImageOptions.ImageIndex = 3
    Me.BarButtonItem1.Name = "BarButtonItem1"
    toolTipTitleItem19.Text = "Custom 3"
    toolTipItem10.LeftIndent = 6
    toolTipItem10.Text = "Custom 3"
    superToolTip10.Items.Add(toolTipTitleItem19)
    superToolTip10.Items.Add(toolTipItem10)
    Me.BarButtonItem1.SuperTip = superToolTip10
    '
    'BarDockControlTop
    '
    Me.BarDockControlTop.CausesValidation = False
    Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.BarDockControlTop.Manager = Me.BarManager1
    Me.BarDockControlTop.Size = New System.Drawing.Size(1101, 184)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 439)
    Me.barDockControlBottom.Manager = Me.BarManager1
    Me.barDockControlBottom.Size = New System.Drawing.Size(1101, 25)
    '
    'BarDockControlLeft
    '
    Me.BarDockControlLeft.CausesValidation = False
    Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 184)
    Me.BarDockControlLeft.Manager = Me.BarManager1
    Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 255)
    '
    'BarDockControlRight
    '
    Me.BarDockControlRight.CausesValidation = False
    Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.BarDockControlRight.Location = New System.Drawing.Point(1101, 184)
    Me.BarDockControlRight.Manager = Me.BarManager1
    Me.BarDockControlRight.Size = New System.Drawing.Size(0, 255)
    '
    'imageCollection3
    '
    Me.imageCollection3.ImageStream = CType(resources.GetObject("imageCollection3.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    Me.imageCollection3.Images.SetKeyName(0, "Reportes_16x16.png")
    Me.imageCollection3.Images.SetKeyName(1, "UsuariosRoles_16x16.png")
    Me.imageCollection3.Images.SetKeyName(2, "Catalogos_16x16.png")
    Me.imageCollection3.Images.SetKeyName(3, "Help.png")
    '
    'BarLargeButtonItem8
    '
    Me.BarLargeButtonItem8.Caption = "Reporte de Timbrado"
    Me.BarLargeButtonItem8.Enabled = False
    Me.BarLargeButtonItem8.Id = 7
    Me.BarLargeButtonItem8.ImageOptions.LargeImageIndex = 3
    Me.BarLargeButtonItem8.Name = "BarLargeButtonItem8"
    toolTipTitleItem20.Text = "Reporte de Timbrado"
    toolTipItem11.LeftIndent = 6
    toolTipItem11.Text = "Genera el reporte de timbrado"
    toolTipTitleItem21.LeftIndent = 6
    toolTipTitleItem21.Text = "Tecla de acceso rápido: Ctrl+L"
    superToolTip11.Items.Add(toolTipTitleItem20)
    superToolTip11.Items.Add(toolTipItem11)
    superToolTip11.Items.Add(toolTipTitleItem21)
    Me.BarLargeButtonItem8.SuperTip = superToolTip11
    Me.BarLargeButtonItem8.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarStaticItem4
    '
    Me.BarStaticItem4.Caption = "BarStaticItem4"
    Me.BarStaticItem4.Id = 9
    Me.BarStaticItem4.Name = "BarStaticItem4"
    '
    'BarButtonItem2
    '
    Me.BarButtonItem2.Caption = "BarButtonItem2"
    Me.BarButtonItem2.Id = 28
    Me.BarButtonItem2.Name = "BarButtonItem2"
    '
    'BarButtonItem3
    '
    Me.BarButtonItem3.Caption = "Facturas agrupadas"
    Me.BarButtonItem3.Id = 32
    Me.BarButtonItem3.ImageOptions.LargeImageIndex = 11
    Me.BarButtonItem3.Name = "BarButtonItem3"
    '
    'RepositoryItemProgressBar1
    '
    Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
    Me.RepositoryItemProgressBar1.Step = 1
    '
    'RepositoryItemProgressBar2
    '
    Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
    '
    'RepositoryItemCheckEdit1
    '
    Me.RepositoryItemCheckEdit1.AutoHeight = False
    Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
    '
    'NavBarControl1
    '
    Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
    Me.NavBarControl1.ContentButtonHint = Nothing
    Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
    Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
    Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
    Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2})
    Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1})
    Me.NavBarControl1.Location = New System.Drawing.Point(2, 2)
    Me.NavBarControl1.Name = "NavBarControl1"
    Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 203
    Me.NavBarControl1.Size = New System.Drawing.Size(203, 218)
    Me.NavBarControl1.TabIndex = 0
    Me.NavBarControl1.Text = "NavBarControl1"
    Me.NavBarControl1.Visible = False
    '
    'NavBarGroup1
    '
    Me.NavBarGroup1.Caption = "Opciones de Listado"
    Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
    Me.NavBarGroup1.Expanded = True
    Me.NavBarGroup1.GroupClientHeight = 99
    Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
    Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1)})
    Me.NavBarGroup1.Name = "NavBarGroup1"
    '
    'NavBarGroupControlContainer1
    '
    Me.NavBarGroupControlContainer1.Controls.Add(Me.btnRemoverBusquedaAvanzada)
    Me.NavBarGroupControlContainer1.Controls.Add(Me.ChkBoxES)
    Me.NavBarGroupControlContainer1.Controls.Add(Me.LblStatusSW)
    Me.NavBarGroupControlContainer1.Controls.Add(Me.ChkBoxCancelacion)
    Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl4)
    Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
    Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(195, 95)
    Me.NavBarGroupControlContainer1.TabIndex = 0
    '
    'btnRemoverBusquedaAvanzada
    '
    Me.btnRemoverBusquedaAvanzada.ImageOptions.ImageIndex = 2
    Me.btnRemoverBusquedaAvanzada.ImageOptions.ImageList = Me.imageCollection3
    Me.btnRemoverBusquedaAvanzada.Location = New System.Drawing.Point(70, 64)
    Me.btnRemoverBusquedaAvanzada.Name = "btnRemoverBusquedaAvanzada"
    Me.btnRemoverBusquedaAvanzada.Size = New System.Drawing.Size(118, 23)
    Me.btnRemoverBusquedaAvanzada.TabIndex = 5
    Me.btnRemoverBusquedaAvanzada.Text = "Limpiar"
    '
    'ChkBoxES
    '
    Me.ChkBoxES.EditValue = ""
    Me.ChkBoxES.Location = New System.Drawing.Point(70, 38)
    Me.ChkBoxES.MenuManager = Me.BarManager1
    Me.ChkBoxES.Name = "ChkBoxES"
    Me.ChkBoxES.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ChkBoxES.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "Enviado al PAC"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "Respuesta del PAC"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing, "Validar XML Sellado")})
    Me.ChkBoxES.Size = New System.Drawing.Size(118, 20)
    Me.ChkBoxES.TabIndex = 4
    '
    'LblStatusSW
    '
    Me.LblStatusSW.Location = New System.Drawing.Point(8, 41)
    Me.LblStatusSW.Name = "LblStatusSW"
    Me.LblStatusSW.Size = New System.Drawing.Size(31, 13)
    Me.LblStatusSW.TabIndex = 3
    Me.LblStatusSW.Text = "Estatus"
    '
    'ChkBoxCancelacion
    '
    Me.ChkBoxCancelacion.Location = New System.Drawing.Point(70, 13)
    Me.ChkBoxCancelacion.MenuManager = Me.BarManager1
    Me.ChkBoxCancelacion.Name = "ChkBoxCancelacion"
    Me.ChkBoxCancelacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ChkBoxCancelacion.Size = New System.Drawing.Size(119, 20)
    Me.ChkBoxCancelacion.TabIndex = 2
    '
    'LabelControl4
    '
    Me.LabelControl4.Location = New System.Drawing.Point(8, 16)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(56, 13)
    Me.LabelControl4.TabIndex = 0
    Me.LabelControl4.Text = "Cancelación"
    '
    'NavBarItem1
    '
    Me.NavBarItem1.Caption = "NavBarItem1"
    Me.NavBarItem1.Name = "NavBarItem1"
    '
    'NavBarGroupControlContainer2
    '
    Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl2)
    Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl1)
    Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
    Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(195, 44)
    Me.NavBarGroupControlContainer2.TabIndex = 1
    '
    'LabelControl2
    '
    Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl2.Appearance.Options.UseBackColor = True
    Me.LabelControl2.Appearance.Options.UseTextOptions = True
    Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
    Me.LabelControl2.Location = New System.Drawing.Point(104, 11)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(84, 21)
    Me.LabelControl2.TabIndex = 1
    Me.LabelControl2.ToolTip = "Presiona y arrastra el encabezado de las columnas, para agrupar por Cliente."
    Me.LabelControl2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
    '
    'LabelControl1
    '
    Me.LabelControl1.Location = New System.Drawing.Point(8, 15)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(90, 13)
    Me.LabelControl1.TabIndex = 0
    Me.LabelControl1.Text = "Agrupar por cliente"
    '
    'NavBarGroup2
    '
    Me.NavBarGroup2.Caption = "Agrupar por Clientes"
    Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
    Me.NavBarGroup2.Expanded = True
    Me.NavBarGroup2.GroupClientHeight = 48
    Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
    Me.NavBarGroup2.Name = "NavBarGroup2"
    Me.NavBarGroup2.NavigationPaneVisible = False
    '
    'ProgressConf
    '
    Me.ProgressConf.Location = New System.Drawing.Point(336, 15)
    Me.ProgressConf.MaxValue = 100
    Me.ProgressConf.MinValue = 0
    Me.ProgressConf.Name = "ProgressConf"
    Me.ProgressConf.ShowPorcentage = False
    Me.ProgressConf.Size = New System.Drawing.Size(150, 150)
    Me.ProgressConf.Step = 0
    Me.ProgressConf.TabIndex = 2
    Me.ProgressConf.Value = 0
    Me.ProgressConf.Visible = False
    '
    'xFEC500210
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1101, 464)
    Me.Controls.Add(Me.pnlGrid)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.BarDockControlLeft)
    Me.Controls.Add(Me.BarDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.BarDockControlTop)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "xFEC500210"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Facturación de Clientes - Facturas"
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlGrid.ResumeLayout(False)
    CType(Me.gcListado, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gvListado, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.NavBarControl1.ResumeLayout(False)
    Me.NavBarGroupControlContainer1.ResumeLayout(False)
    Me.NavBarGroupControlContainer1.PerformLayout()
    CType(Me.ChkBoxES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkBoxCancelacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.NavBarGroupControlContainer2.ResumeLayout(False)
    Me.NavBarGroupControlContainer2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
#End Region

End Class
