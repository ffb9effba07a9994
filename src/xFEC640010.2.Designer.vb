Partial Public Class xFEC640010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC640010))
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
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim CLS_DatabaseConnectionInfo1 As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.leConfiguracionActual = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnAceptar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnGuardar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.bsiTitulo = New DevExpress.XtraBars.BarStaticItem()
        Me.btnSalir = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.beiLongitudCodigos = New DevExpress.XtraBars.BarEditItem()
        Me.rpiLongitudCodigos = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.beiCodigosCatalogo = New DevExpress.XtraBars.BarEditItem()
        Me.rpiCodigosCatalogo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnEliminar = New DevExpress.XtraBars.BarButtonItem()
        Me.rpiNombreConfiguracion = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.xtcBooks = New DevExpress.XtraTab.XtraTabControl()
        Me.xPage_DatosdelaEmpresa = New DevExpress.XtraTab.XtraTabPage()
        Me.lcConfiguracion = New DevExpress.XtraLayout.LayoutControl()
        Me.chkUsarTipoCambio = New DevExpress.XtraEditors.CheckEdit()
        Me.btnBuscaArchivoDeCertificado = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnBuscaArchivoDeCertificado2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnBuscaArchivoDeLlave = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkValidacionSistema = New DevExpress.XtraEditors.CheckEdit()
        Me.chkValidacionGeneral = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImportaComprobantesReceptorWorkFiles = New DevExpress.XtraEditors.CheckEdit()
        Me.lbIPAC = New DevExpress.XtraEditors.CheckEdit()
        Me.spLongitudCodigosCliente = New DevExpress.XtraEditors.SpinEdit()
        Me.txtCertificadoBase64 = New DevExpress.XtraEditors.TextEdit()
        Me.spLongitudCodigosProducto = New DevExpress.XtraEditors.SpinEdit()
        Me.txtCertificadoDER = New DevExpress.XtraEditors.TextEdit()
        Me.txtLlavePrivada = New DevExpress.XtraEditors.TextEdit()
        Me.cmbObjetoImp = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNumberOfCopies = New DevExpress.XtraEditors.TextEdit()
        Me.lcgRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNumberOfCopies = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObjetoImp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLlavePrivada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIPAC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciImportaComprobantes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValidacionGeneral = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValidacionSistema = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCertificadoDER = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCertificadoBase = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLongitudCodigosProducto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLongitudCodigosCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciArchivoDeLlave = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciArchivoDeCertificado2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciArchivoDeCertificado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciUsarTipoCambio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.xPage_UsosdeCFDI = New DevExpress.XtraTab.XtraTabPage()
        Me.lcUsosCFDI = New DevExpress.XtraLayout.LayoutControl()
        Me.btnRegimenFiscal = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbRegimenfiscal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnUsoCFDI = New DevExpress.XtraEditors.SimpleButton()
        Me.cbUsosCFDI = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgRoot_UsosCFDI = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgDatosadicionales = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnUsoCFDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUsosCFDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRegimenFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnRegimenFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ctrlDatabaseConnxUC = New LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl()
        Me.pnlBotones = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancelar2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRegimenCFDI = New DevExpress.XtraEditors.LabelControl()
        Me.btnGuardar2 = New DevExpress.XtraEditors.SimpleButton()
        Me.config = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpiLongitudCodigos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpiCodigosCatalogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpiNombreConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcBooks.SuspendLayout()
        Me.xPage_DatosdelaEmpresa.SuspendLayout()
        CType(Me.lcConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcConfiguracion.SuspendLayout()
        CType(Me.chkUsarTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscaArchivoDeCertificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscaArchivoDeCertificado2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscaArchivoDeLlave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValidacionSistema.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValidacionGeneral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportaComprobantesReceptorWorkFiles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbIPAC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spLongitudCodigosCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCertificadoBase64.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spLongitudCodigosProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCertificadoDER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLlavePrivada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbObjetoImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumberOfCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObjetoImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLlavePrivada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIPAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImportaComprobantes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValidacionGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValidacionSistema, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCertificadoDER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCertificadoBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLongitudCodigosProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLongitudCodigosCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciArchivoDeLlave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciArchivoDeCertificado2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciArchivoDeCertificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUsarTipoCambio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xPage_UsosdeCFDI.SuspendLayout()
        CType(Me.lcUsosCFDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcUsosCFDI.SuspendLayout()
        CType(Me.cmbRegimenfiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUsosCFDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRoot_UsosCFDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDatosadicionales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnUsoCFDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUsosCFDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRegimenFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnRegimenFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.ProgramMessage = String.Empty
        Me.StatusMinetraXtraStatusBar.Version = Global.ai.ez(-1451318757)
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject(Global.ai.ez(-1451386455)), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, Global.ai.ez(-1451443650))
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject(Global.ai.ez(-1451455787)), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, Global.ai.ez(-1451471577))
        Me.ImageCollection1.Images.SetKeyName(1, Global.ai.ez(-1451443599))
        Me.ImageCollection1.Images.SetKeyName(2, Global.ai.ez(-1451471553))
        Me.ImageCollection1.Images.SetKeyName(3, Global.ai.ez(-1451471595))
        Me.ImageCollection1.Images.SetKeyName(4, Global.ai.ez(-1451471125))
        Me.ImageCollection1.Images.SetKeyName(5, Global.ai.ez(-1451471166))
        Me.ImageCollection1.Images.SetKeyName(6, Global.ai.ez(-1451471139))
        Me.ImageCollection1.Images.SetKeyName(7, Global.ai.ez(-1451443668))
        Me.ImageCollection1.Images.SetKeyName(8, Global.ai.ez(-1451471181))
        Me.ImageCollection1.Images.SetKeyName(9, Global.ai.ez(-1451471222))
        Me.ImageCollection1.Images.SetKeyName(10, Global.ai.ez(-1451471259))
        Me.ImageCollection1.Images.SetKeyName(11, Global.ai.ez(-1451471295))
        Me.ImageCollection1.Images.SetKeyName(12, Global.ai.ez(-1451471267))
        Me.ImageCollection1.Images.SetKeyName(13, Global.ai.ez(-1451471305))
        Me.ImageCollection1.Images.SetKeyName(14, Global.ai.ez(-1451443648))
        Me.ImageCollection1.Images.SetKeyName(15, Global.ai.ez(-1451470896))
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection2
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bsiTitulo, Me.btnAceptar, Me.leConfiguracionActual, Me.btnSalir, Me.beiLongitudCodigos, Me.beiCodigosCatalogo, Me.btnEliminar, Me.btnGuardar})
        Me.BarManager1.LargeImages = Me.ImageCollection1
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 27
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rpiNombreConfiguracion, Me.rpiLongitudCodigos, Me.rpiCodigosCatalogo})
        '
        'Bar1
        '
        Me.Bar1.BarName = Global.ai.ez(-1451391458)
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.leConfiguracionActual)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = Global.ai.ez(-1451391458)
        '
        'leConfiguracionActual
        '
        Me.leConfiguracionActual.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.leConfiguracionActual.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.leConfiguracionActual.Caption = Global.ai.ez(-1451318292)
        Me.leConfiguracionActual.Id = 2
        Me.leConfiguracionActual.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.ai.ez(-1451432114), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leConfiguracionActual.ItemAppearance.Normal.Options.UseFont = True
        Me.leConfiguracionActual.Name = Global.ai.ez(-1451381169)
        Me.leConfiguracionActual.TextAlignment = System.Drawing.StringAlignment.Center
        Me.leConfiguracionActual.Width = 32
        '
        'Bar2
        '
        Me.Bar2.BarName = Global.ai.ez(-1451381206)
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 1
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGuardar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSalir)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = Global.ai.ez(-1451381206)
        '
        'btnGuardar
        '
        Me.btnGuardar.Caption = Global.ai.ez(-1451445498)
        Me.btnGuardar.Id = 26
        Me.btnGuardar.LargeImageIndex = 1
        Me.btnGuardar.Name = Global.ai.ez(-1451381194)
        ToolTipTitleItem1.Text = Global.ai.ez(-1451445498)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = Global.ai.ez(-1451381227)
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = Global.ai.ez(-1451431796)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnGuardar.SuperTip = SuperToolTip1
        '
        'btnSalir
        '
        Me.btnSalir.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnSalir.Caption = Global.ai.ez(-1451390422)
        Me.btnSalir.Id = 16
        Me.btnSalir.LargeImageIndex = 3
        Me.btnSalir.Name = Global.ai.ez(-1451390410)
        ToolTipTitleItem3.Text = Global.ai.ez(-1451390422)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = Global.ai.ez(-1451405075)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = Global.ai.ez(-1451431796)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnSalir.SuperTip = SuperToolTip2
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(774, 89)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 544)
        Me.BarDockControl2.Size = New System.Drawing.Size(774, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 89)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 455)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(774, 89)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 455)
        '
        'bsiTitulo
        '
        Me.bsiTitulo.Caption = Global.ai.ez(-1451405139)
        Me.bsiTitulo.Id = 0
        Me.bsiTitulo.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.ai.ez(-1451432114), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsiTitulo.ItemAppearance.Normal.Options.UseFont = True
        Me.bsiTitulo.LargeImageIndex = 0
        Me.bsiTitulo.Name = Global.ai.ez(-1451383389)
        Me.bsiTitulo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.bsiTitulo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnAceptar
        '
        Me.btnAceptar.Caption = Global.ai.ez(-1451390012)
        Me.btnAceptar.Id = 1
        Me.btnAceptar.LargeImageIndex = 0
        Me.btnAceptar.Name = Global.ai.ez(-1451389997)
        '
        'beiLongitudCodigos
        '
        Me.beiLongitudCodigos.Caption = Global.ai.ez(-1451371943)
        Me.beiLongitudCodigos.Edit = Me.rpiLongitudCodigos
        Me.beiLongitudCodigos.Id = 21
        Me.beiLongitudCodigos.Name = Global.ai.ez(-1451405164)
        Me.beiLongitudCodigos.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.beiLongitudCodigos.Width = 75
        '
        'rpiLongitudCodigos
        '
        Me.rpiLongitudCodigos.AutoHeight = False
        Me.rpiLongitudCodigos.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.rpiLongitudCodigos.Name = Global.ai.ez(-1451405206)
        '
        'beiCodigosCatalogo
        '
        Me.beiCodigosCatalogo.Caption = Global.ai.ez(-1451371998)
        Me.beiCodigosCatalogo.Edit = Me.rpiCodigosCatalogo
        Me.beiCodigosCatalogo.Id = 22
        Me.beiCodigosCatalogo.Name = Global.ai.ez(-1451405235)
        Me.beiCodigosCatalogo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.beiCodigosCatalogo.Width = 100
        '
        'rpiCodigosCatalogo
        '
        Me.rpiCodigosCatalogo.AutoHeight = False
        Me.rpiCodigosCatalogo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rpiCodigosCatalogo.Items.AddRange(New Object() {Global.ai.ez(-1451372246), Global.ai.ez(-1451372234), Global.ai.ez(-1451372284), Global.ai.ez(-1451372272), Global.ai.ez(-1451372260), Global.ai.ez(-1451371799), Global.ai.ez(-1451371787), Global.ai.ez(-1451371839), Global.ai.ez(-1451371828), Global.ai.ez(-1451371809), Global.ai.ez(-1451371859), Global.ai.ez(-1451371843)})
        Me.rpiCodigosCatalogo.Name = Global.ai.ez(-1451405278)
        '
        'btnEliminar
        '
        Me.btnEliminar.Caption = Global.ai.ez(-1451453311)
        Me.btnEliminar.Id = 23
        Me.btnEliminar.ImageIndex = 0
        Me.btnEliminar.Name = Global.ai.ez(-1451444147)
        '
        'rpiNombreConfiguracion
        '
        Me.rpiNombreConfiguracion.AutoHeight = False
        Me.rpiNombreConfiguracion.MaxLength = 50
        Me.rpiNombreConfiguracion.Name = Global.ai.ez(-1451389737)
        '
        'xtcBooks
        '
        Me.xtcBooks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcBooks.Location = New System.Drawing.Point(0, 89)
        Me.xtcBooks.Name = Global.ai.ez(-1451405464)
        Me.xtcBooks.SelectedTabPage = Me.xPage_DatosdelaEmpresa
        Me.xtcBooks.Size = New System.Drawing.Size(774, 428)
        Me.xtcBooks.TabIndex = 5
        Me.xtcBooks.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xPage_DatosdelaEmpresa, Me.xPage_UsosdeCFDI})
        '
        'xPage_DatosdelaEmpresa
        '
        Me.xPage_DatosdelaEmpresa.Controls.Add(Me.lcConfiguracion)
        Me.xPage_DatosdelaEmpresa.Name = Global.ai.ez(-1451405500)
        Me.xPage_DatosdelaEmpresa.Size = New System.Drawing.Size(768, 400)
        Me.xPage_DatosdelaEmpresa.Text = Global.ai.ez(-1451446202)
        Me.xPage_DatosdelaEmpresa.Tooltip = Global.ai.ez(-1451405473)
        '
        'lcConfiguracion
        '
        Me.lcConfiguracion.Controls.Add(Me.chkUsarTipoCambio)
        Me.lcConfiguracion.Controls.Add(Me.btnBuscaArchivoDeCertificado)
        Me.lcConfiguracion.Controls.Add(Me.btnBuscaArchivoDeCertificado2)
        Me.lcConfiguracion.Controls.Add(Me.btnBuscaArchivoDeLlave)
        Me.lcConfiguracion.Controls.Add(Me.chkValidacionSistema)
        Me.lcConfiguracion.Controls.Add(Me.chkValidacionGeneral)
        Me.lcConfiguracion.Controls.Add(Me.chkImportaComprobantesReceptorWorkFiles)
        Me.lcConfiguracion.Controls.Add(Me.lbIPAC)
        Me.lcConfiguracion.Controls.Add(Me.spLongitudCodigosCliente)
        Me.lcConfiguracion.Controls.Add(Me.txtCertificadoBase64)
        Me.lcConfiguracion.Controls.Add(Me.spLongitudCodigosProducto)
        Me.lcConfiguracion.Controls.Add(Me.txtCertificadoDER)
        Me.lcConfiguracion.Controls.Add(Me.txtLlavePrivada)
        Me.lcConfiguracion.Controls.Add(Me.cmbObjetoImp)
        Me.lcConfiguracion.Controls.Add(Me.txtNumberOfCopies)
        Me.lcConfiguracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcConfiguracion.Location = New System.Drawing.Point(0, 0)
        Me.lcConfiguracion.Name = Global.ai.ez(-1451387601)
        Me.lcConfiguracion.OptionsView.UseDefaultDragAndDropRendering = False
        Me.lcConfiguracion.Root = Me.lcgRoot
        Me.lcConfiguracion.Size = New System.Drawing.Size(768, 400)
        Me.lcConfiguracion.TabIndex = 0
        Me.lcConfiguracion.Text = Global.ai.ez(-1451437851)
        '
        'chkUsarTipoCambio
        '
        Me.chkUsarTipoCambio.Location = New System.Drawing.Point(244, 132)
        Me.chkUsarTipoCambio.MenuManager = Me.BarManager1
        Me.chkUsarTipoCambio.Name = Global.ai.ez(-1451318319)
        Me.chkUsarTipoCambio.Properties.Caption = Global.ai.ez(-1451318354)
        Me.chkUsarTipoCambio.Size = New System.Drawing.Size(512, 19)
        Me.chkUsarTipoCambio.StyleController = Me.lcConfiguracion
        Me.chkUsarTipoCambio.TabIndex = 19
        Me.chkUsarTipoCambio.ToolTip = Global.ai.ez(-1451318384)
        '
        'btnBuscaArchivoDeCertificado
        '
        Me.btnBuscaArchivoDeCertificado.Location = New System.Drawing.Point(165, 84)
        Me.btnBuscaArchivoDeCertificado.MenuManager = Me.BarManager1
        Me.btnBuscaArchivoDeCertificado.Name = Global.ai.ez(-1451318482)
        Me.btnBuscaArchivoDeCertificado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnBuscaArchivoDeCertificado.Properties.MaxLength = 250
        Me.btnBuscaArchivoDeCertificado.Size = New System.Drawing.Size(591, 20)
        Me.btnBuscaArchivoDeCertificado.StyleController = Me.lcConfiguracion
        ToolTipTitleItem5.Text = Global.ai.ez(-1451318514)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = Global.ai.ez(-1451318037)
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = Global.ai.ez(-1451431796)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnBuscaArchivoDeCertificado.SuperTip = SuperToolTip3
        Me.btnBuscaArchivoDeCertificado.TabIndex = 6
        '
        'btnBuscaArchivoDeCertificado2
        '
        Me.btnBuscaArchivoDeCertificado2.Location = New System.Drawing.Point(165, 60)
        Me.btnBuscaArchivoDeCertificado2.MenuManager = Me.BarManager1
        Me.btnBuscaArchivoDeCertificado2.Name = Global.ai.ez(-1451318143)
        Me.btnBuscaArchivoDeCertificado2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnBuscaArchivoDeCertificado2.Properties.MaxLength = 250
        Me.btnBuscaArchivoDeCertificado2.Size = New System.Drawing.Size(591, 20)
        Me.btnBuscaArchivoDeCertificado2.StyleController = Me.lcConfiguracion
        ToolTipTitleItem7.Text = Global.ai.ez(-1451364855)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = Global.ai.ez(-1451318114)
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = Global.ai.ez(-1451431796)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnBuscaArchivoDeCertificado2.SuperTip = SuperToolTip4
        Me.btnBuscaArchivoDeCertificado2.TabIndex = 5
        '
        'btnBuscaArchivoDeLlave
        '
        Me.btnBuscaArchivoDeLlave.Location = New System.Drawing.Point(165, 108)
        Me.btnBuscaArchivoDeLlave.Name = Global.ai.ez(-1451318271)
        Me.btnBuscaArchivoDeLlave.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnBuscaArchivoDeLlave.Properties.MaxLength = 250
        Me.btnBuscaArchivoDeLlave.Size = New System.Drawing.Size(591, 20)
        Me.btnBuscaArchivoDeLlave.StyleController = Me.lcConfiguracion
        ToolTipTitleItem9.Text = Global.ai.ez(-1451318241)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = Global.ai.ez(-1451317767)
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = Global.ai.ez(-1451431796)
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnBuscaArchivoDeLlave.SuperTip = SuperToolTip5
        Me.btnBuscaArchivoDeLlave.TabIndex = 7
        '
        'chkValidacionSistema
        '
        Me.chkValidacionSistema.Location = New System.Drawing.Point(386, 202)
        Me.chkValidacionSistema.MenuManager = Me.BarManager1
        Me.chkValidacionSistema.Name = Global.ai.ez(-1451317890)
        Me.chkValidacionSistema.Properties.Caption = Global.ai.ez(-1451317976)
        Me.chkValidacionSistema.Size = New System.Drawing.Size(370, 19)
        Me.chkValidacionSistema.StyleController = Me.lcConfiguracion
        ToolTipTitleItem11.Text = Global.ai.ez(-1451318004)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = Global.ai.ez(-1451317527)
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = Global.ai.ez(-1451317633)
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.chkValidacionSistema.SuperTip = SuperToolTip6
        Me.chkValidacionSistema.TabIndex = 18
        '
        'chkValidacionGeneral
        '
        Me.chkValidacionGeneral.Location = New System.Drawing.Point(12, 202)
        Me.chkValidacionGeneral.MenuManager = Me.BarManager1
        Me.chkValidacionGeneral.Name = Global.ai.ez(-1451317677)
        Me.chkValidacionGeneral.Properties.Caption = Global.ai.ez(-1451317698)
        Me.chkValidacionGeneral.Size = New System.Drawing.Size(370, 19)
        Me.chkValidacionGeneral.StyleController = Me.lcConfiguracion
        ToolTipTitleItem13.Text = Global.ai.ez(-1451318004)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = Global.ai.ez(-1451317273)
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = Global.ai.ez(-1451317387)
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.chkValidacionGeneral.SuperTip = SuperToolTip7
        Me.chkValidacionGeneral.TabIndex = 17
        '
        'chkImportaComprobantesReceptorWorkFiles
        '
        Me.chkImportaComprobantesReceptorWorkFiles.Location = New System.Drawing.Point(12, 155)
        Me.chkImportaComprobantesReceptorWorkFiles.MenuManager = Me.BarManager1
        Me.chkImportaComprobantesReceptorWorkFiles.Name = Global.ai.ez(-1451317433)
        Me.chkImportaComprobantesReceptorWorkFiles.Properties.Caption = Global.ai.ez(-1451317455)
        Me.chkImportaComprobantesReceptorWorkFiles.Size = New System.Drawing.Size(176, 19)
        Me.chkImportaComprobantesReceptorWorkFiles.StyleController = Me.lcConfiguracion
        ToolTipTitleItem15.Text = Global.ai.ez(-1451317487)
        ToolTipItem8.LeftIndent = 6
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = Global.ai.ez(-1451317387)
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.chkImportaComprobantesReceptorWorkFiles.SuperTip = SuperToolTip8
        Me.chkImportaComprobantesReceptorWorkFiles.TabIndex = 16
        '
        'lbIPAC
        '
        Me.lbIPAC.Location = New System.Drawing.Point(12, 132)
        Me.lbIPAC.MenuManager = Me.BarManager1
        Me.lbIPAC.Name = Global.ai.ez(-1451317012)
        Me.lbIPAC.Properties.Caption = Global.ai.ez(-1451317049)
        Me.lbIPAC.Size = New System.Drawing.Size(176, 19)
        Me.lbIPAC.StyleController = Me.lcConfiguracion
        Me.lbIPAC.TabIndex = 15
        '
        'spLongitudCodigosCliente
        '
        Me.spLongitudCodigosCliente.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spLongitudCodigosCliente.Location = New System.Drawing.Point(539, 249)
        Me.spLongitudCodigosCliente.MenuManager = Me.BarManager1
        Me.spLongitudCodigosCliente.Name = Global.ai.ez(-1451317083)
        Me.spLongitudCodigosCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spLongitudCodigosCliente.Properties.IsFloatValue = False
        Me.spLongitudCodigosCliente.Properties.Mask.EditMask = Global.ai.ez(-1451371915)
        Me.spLongitudCodigosCliente.Size = New System.Drawing.Size(217, 20)
        Me.spLongitudCodigosCliente.StyleController = Me.lcConfiguracion
        ToolTipTitleItem17.Text = Global.ai.ez(-1451317113)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = Global.ai.ez(-1451317151)
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = Global.ai.ez(-1451431796)
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.spLongitudCodigosCliente.SuperTip = SuperToolTip9
        Me.spLongitudCodigosCliente.TabIndex = 14
        '
        'txtCertificadoBase64
        '
        Me.txtCertificadoBase64.Location = New System.Drawing.Point(539, 225)
        Me.txtCertificadoBase64.MenuManager = Me.BarManager1
        Me.txtCertificadoBase64.Name = Global.ai.ez(-1451317195)
        Me.txtCertificadoBase64.Properties.MaxLength = 50
        Me.txtCertificadoBase64.Size = New System.Drawing.Size(217, 20)
        Me.txtCertificadoBase64.StyleController = Me.lcConfiguracion
        ToolTipTitleItem19.Text = Global.ai.ez(-1451317230)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = Global.ai.ez(-1451316751)
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = Global.ai.ez(-1451431796)
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.txtCertificadoBase64.SuperTip = SuperToolTip10
        Me.txtCertificadoBase64.TabIndex = 13
        '
        'spLongitudCodigosProducto
        '
        Me.spLongitudCodigosProducto.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spLongitudCodigosProducto.Location = New System.Drawing.Point(165, 249)
        Me.spLongitudCodigosProducto.MenuManager = Me.BarManager1
        Me.spLongitudCodigosProducto.Name = Global.ai.ez(-1451316925)
        Me.spLongitudCodigosProducto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spLongitudCodigosProducto.Properties.IsFloatValue = False
        Me.spLongitudCodigosProducto.Properties.Mask.EditMask = Global.ai.ez(-1451371915)
        Me.spLongitudCodigosProducto.Size = New System.Drawing.Size(217, 20)
        Me.spLongitudCodigosProducto.StyleController = Me.lcConfiguracion
        ToolTipTitleItem21.Text = Global.ai.ez(-1451316953)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = Global.ai.ez(-1451316985)
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = Global.ai.ez(-1451431796)
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.spLongitudCodigosProducto.SuperTip = SuperToolTip11
        Me.spLongitudCodigosProducto.TabIndex = 11
        '
        'txtCertificadoDER
        '
        Me.txtCertificadoDER.Location = New System.Drawing.Point(165, 225)
        Me.txtCertificadoDER.MenuManager = Me.BarManager1
        Me.txtCertificadoDER.Name = Global.ai.ez(-1451316523)
        Me.txtCertificadoDER.Properties.MaxLength = 50
        Me.txtCertificadoDER.Size = New System.Drawing.Size(217, 20)
        Me.txtCertificadoDER.StyleController = Me.lcConfiguracion
        ToolTipTitleItem23.Text = Global.ai.ez(-1451316556)
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = Global.ai.ez(-1451316588)
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = Global.ai.ez(-1451431796)
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip12.Items.Add(ToolTipTitleItem24)
        Me.txtCertificadoDER.SuperTip = SuperToolTip12
        Me.txtCertificadoDER.TabIndex = 10
        '
        'txtLlavePrivada
        '
        Me.txtLlavePrivada.Location = New System.Drawing.Point(165, 178)
        Me.txtLlavePrivada.MenuManager = Me.BarManager1
        Me.txtLlavePrivada.Name = Global.ai.ez(-1451316270)
        Me.txtLlavePrivada.Properties.MaxLength = 120
        Me.txtLlavePrivada.Size = New System.Drawing.Size(591, 20)
        Me.txtLlavePrivada.StyleController = Me.lcConfiguracion
        ToolTipTitleItem25.Text = Global.ai.ez(-1451316308)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = Global.ai.ez(-1451316352)
        ToolTipTitleItem26.LeftIndent = 6
        ToolTipTitleItem26.Text = Global.ai.ez(-1451431796)
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip13.Items.Add(ToolTipTitleItem26)
        Me.txtLlavePrivada.SuperTip = SuperToolTip13
        Me.txtLlavePrivada.TabIndex = 8
        '
        'cmbObjetoImp
        '
        Me.cmbObjetoImp.Location = New System.Drawing.Point(165, 12)
        Me.cmbObjetoImp.MenuManager = Me.BarManager1
        Me.cmbObjetoImp.Name = Global.ai.ez(-1451316461)
        Me.cmbObjetoImp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbObjetoImp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbObjetoImp.Size = New System.Drawing.Size(591, 20)
        Me.cmbObjetoImp.StyleController = Me.lcConfiguracion
        ToolTipTitleItem27.Text = Global.ai.ez(-1451315981)
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = Global.ai.ez(-1451316021)
        ToolTipTitleItem28.LeftIndent = 6
        ToolTipTitleItem28.Text = Global.ai.ez(-1451431796)
        SuperToolTip14.Items.Add(ToolTipTitleItem27)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip14.Items.Add(ToolTipTitleItem28)
        Me.cmbObjetoImp.SuperTip = SuperToolTip14
        Me.cmbObjetoImp.TabIndex = 5
        '
        'txtNumberOfCopies
        '
        Me.txtNumberOfCopies.Location = New System.Drawing.Point(165, 36)
        Me.txtNumberOfCopies.MenuManager = Me.BarManager1
        Me.txtNumberOfCopies.Name = Global.ai.ez(-1451316074)
        Me.txtNumberOfCopies.Properties.MaxLength = 50
        Me.txtNumberOfCopies.Size = New System.Drawing.Size(591, 20)
        Me.txtNumberOfCopies.StyleController = Me.lcConfiguracion
        ToolTipTitleItem29.Text = Global.ai.ez(-1451431582)
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = Global.ai.ez(-1451316107)
        ToolTipTitleItem30.LeftIndent = 6
        ToolTipTitleItem30.Text = Global.ai.ez(-1451431796)
        SuperToolTip15.Items.Add(ToolTipTitleItem29)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip15.Items.Add(ToolTipTitleItem30)
        Me.txtNumberOfCopies.SuperTip = SuperToolTip15
        Me.txtNumberOfCopies.TabIndex = 4
        '
        'lcgRoot
        '
        Me.lcgRoot.CustomizationFormText = Global.ai.ez(-1451437339)
        Me.lcgRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRoot.GroupBordersVisible = False
        Me.lcgRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNumberOfCopies, Me.lciObjetoImp, Me.lciLlavePrivada, Me.lciIPAC, Me.lciImportaComprobantes, Me.lciValidacionGeneral, Me.lciValidacionSistema, Me.lciCertificadoDER, Me.lciCertificadoBase, Me.lciLongitudCodigosProducto, Me.lciLongitudCodigosCliente, Me.lciArchivoDeLlave, Me.lciArchivoDeCertificado2, Me.lciArchivoDeCertificado, Me.EmptySpaceItem1, Me.lciUsarTipoCambio, Me.EmptySpaceItem4, Me.EmptySpaceItem6})
        Me.lcgRoot.Location = New System.Drawing.Point(0, 0)
        Me.lcgRoot.Name = Global.ai.ez(-1451430548)
        Me.lcgRoot.OptionsItemText.TextToControlDistance = 2
        Me.lcgRoot.Size = New System.Drawing.Size(768, 400)
        Me.lcgRoot.Text = Global.ai.ez(-1451430548)
        Me.lcgRoot.TextVisible = False
        '
        'lciNumberOfCopies
        '
        Me.lciNumberOfCopies.AppearanceItemCaption.Font = New System.Drawing.Font(Global.ai.ez(-1451432114), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumberOfCopies.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciNumberOfCopies.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumberOfCopies.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNumberOfCopies.Control = Me.txtNumberOfCopies
        Me.lciNumberOfCopies.CustomizationFormText = Global.ai.ez(-1451430367)
        Me.lciNumberOfCopies.Location = New System.Drawing.Point(0, 24)
        Me.lciNumberOfCopies.Name = Global.ai.ez(-1451316167)
        Me.lciNumberOfCopies.Size = New System.Drawing.Size(748, 24)
        Me.lciNumberOfCopies.Text = Global.ai.ez(-1451430367)
        Me.lciNumberOfCopies.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciObjetoImp
        '
        Me.lciObjetoImp.AppearanceItemCaption.Font = New System.Drawing.Font(Global.ai.ez(-1451432114), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObjetoImp.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciObjetoImp.AppearanceItemCaption.Options.UseFont = True
        Me.lciObjetoImp.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObjetoImp.Control = Me.cmbObjetoImp
        Me.lciObjetoImp.CustomizationFormText = Global.ai.ez(-1451316193)
        Me.lciObjetoImp.Location = New System.Drawing.Point(0, 0)
        Me.lciObjetoImp.Name = Global.ai.ez(-1451315721)
        Me.lciObjetoImp.Size = New System.Drawing.Size(748, 24)
        Me.lciObjetoImp.Text = Global.ai.ez(-1451316193)
        Me.lciObjetoImp.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciLlavePrivada
        '
        Me.lciLlavePrivada.Control = Me.txtLlavePrivada
        Me.lciLlavePrivada.CustomizationFormText = Global.ai.ez(-1451315750)
        Me.lciLlavePrivada.Location = New System.Drawing.Point(0, 166)
        Me.lciLlavePrivada.Name = Global.ai.ez(-1451315791)
        Me.lciLlavePrivada.Size = New System.Drawing.Size(748, 24)
        Me.lciLlavePrivada.Text = Global.ai.ez(-1451315750)
        Me.lciLlavePrivada.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciIPAC
        '
        Me.lciIPAC.Control = Me.lbIPAC
        Me.lciIPAC.CustomizationFormText = Global.ai.ez(-1451437313)
        Me.lciIPAC.Location = New System.Drawing.Point(0, 120)
        Me.lciIPAC.Name = Global.ai.ez(-1451437313)
        Me.lciIPAC.Size = New System.Drawing.Size(180, 23)
        Me.lciIPAC.Text = Global.ai.ez(-1451437313)
        Me.lciIPAC.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIPAC.TextToControlDistance = 0
        Me.lciIPAC.TextVisible = False
        '
        'lciImportaComprobantes
        '
        Me.lciImportaComprobantes.Control = Me.chkImportaComprobantesReceptorWorkFiles
        Me.lciImportaComprobantes.CustomizationFormText = Global.ai.ez(-1451437400)
        Me.lciImportaComprobantes.Location = New System.Drawing.Point(0, 143)
        Me.lciImportaComprobantes.Name = Global.ai.ez(-1451437400)
        Me.lciImportaComprobantes.Size = New System.Drawing.Size(180, 23)
        Me.lciImportaComprobantes.Text = Global.ai.ez(-1451437400)
        Me.lciImportaComprobantes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciImportaComprobantes.TextToControlDistance = 0
        Me.lciImportaComprobantes.TextVisible = False
        '
        'lciValidacionGeneral
        '
        Me.lciValidacionGeneral.Control = Me.chkValidacionGeneral
        Me.lciValidacionGeneral.CustomizationFormText = Global.ai.ez(-1451437506)
        Me.lciValidacionGeneral.Location = New System.Drawing.Point(0, 190)
        Me.lciValidacionGeneral.Name = Global.ai.ez(-1451437506)
        Me.lciValidacionGeneral.Size = New System.Drawing.Size(374, 23)
        Me.lciValidacionGeneral.Text = Global.ai.ez(-1451437506)
        Me.lciValidacionGeneral.TextSize = New System.Drawing.Size(0, 0)
        Me.lciValidacionGeneral.TextToControlDistance = 0
        Me.lciValidacionGeneral.TextVisible = False
        '
        'lciValidacionSistema
        '
        Me.lciValidacionSistema.Control = Me.chkValidacionSistema
        Me.lciValidacionSistema.CustomizationFormText = Global.ai.ez(-1451433393)
        Me.lciValidacionSistema.Location = New System.Drawing.Point(374, 190)
        Me.lciValidacionSistema.Name = Global.ai.ez(-1451433393)
        Me.lciValidacionSistema.Size = New System.Drawing.Size(374, 23)
        Me.lciValidacionSistema.Text = Global.ai.ez(-1451433393)
        Me.lciValidacionSistema.TextSize = New System.Drawing.Size(0, 0)
        Me.lciValidacionSistema.TextToControlDistance = 0
        Me.lciValidacionSistema.TextVisible = False
        '
        'lciCertificadoDER
        '
        Me.lciCertificadoDER.Control = Me.txtCertificadoDER
        Me.lciCertificadoDER.CustomizationFormText = Global.ai.ez(-1451315822)
        Me.lciCertificadoDER.Location = New System.Drawing.Point(0, 213)
        Me.lciCertificadoDER.Name = Global.ai.ez(-1451315854)
        Me.lciCertificadoDER.Size = New System.Drawing.Size(374, 24)
        Me.lciCertificadoDER.Text = Global.ai.ez(-1451315822)
        Me.lciCertificadoDER.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciCertificadoBase
        '
        Me.lciCertificadoBase.Control = Me.txtCertificadoBase64
        Me.lciCertificadoBase.CustomizationFormText = Global.ai.ez(-1451315876)
        Me.lciCertificadoBase.Location = New System.Drawing.Point(374, 213)
        Me.lciCertificadoBase.Name = Global.ai.ez(-1451315910)
        Me.lciCertificadoBase.Size = New System.Drawing.Size(374, 24)
        Me.lciCertificadoBase.Text = Global.ai.ez(-1451315876)
        Me.lciCertificadoBase.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciLongitudCodigosProducto
        '
        Me.lciLongitudCodigosProducto.Control = Me.spLongitudCodigosProducto
        Me.lciLongitudCodigosProducto.CustomizationFormText = Global.ai.ez(-1451315486)
        Me.lciLongitudCodigosProducto.Location = New System.Drawing.Point(0, 237)
        Me.lciLongitudCodigosProducto.Name = Global.ai.ez(-1451315514)
        Me.lciLongitudCodigosProducto.Size = New System.Drawing.Size(374, 24)
        Me.lciLongitudCodigosProducto.Text = Global.ai.ez(-1451315486)
        Me.lciLongitudCodigosProducto.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciLongitudCodigosCliente
        '
        Me.lciLongitudCodigosCliente.Control = Me.spLongitudCodigosCliente
        Me.lciLongitudCodigosCliente.CustomizationFormText = Global.ai.ez(-1451315531)
        Me.lciLongitudCodigosCliente.Location = New System.Drawing.Point(374, 237)
        Me.lciLongitudCodigosCliente.Name = Global.ai.ez(-1451315564)
        Me.lciLongitudCodigosCliente.Size = New System.Drawing.Size(374, 24)
        Me.lciLongitudCodigosCliente.Text = Global.ai.ez(-1451315531)
        Me.lciLongitudCodigosCliente.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciArchivoDeLlave
        '
        Me.lciArchivoDeLlave.AppearanceItemCaption.Font = New System.Drawing.Font(Global.ai.ez(-1451432114), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciArchivoDeLlave.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciArchivoDeLlave.AppearanceItemCaption.Options.UseFont = True
        Me.lciArchivoDeLlave.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciArchivoDeLlave.Control = Me.btnBuscaArchivoDeLlave
        Me.lciArchivoDeLlave.CustomizationFormText = Global.ai.ez(-1451315647)
        Me.lciArchivoDeLlave.Location = New System.Drawing.Point(0, 96)
        Me.lciArchivoDeLlave.Name = Global.ai.ez(-1451315622)
        Me.lciArchivoDeLlave.Size = New System.Drawing.Size(748, 24)
        Me.lciArchivoDeLlave.Text = Global.ai.ez(-1451315647)
        Me.lciArchivoDeLlave.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciArchivoDeCertificado2
        '
        Me.lciArchivoDeCertificado2.Control = Me.btnBuscaArchivoDeCertificado2
        Me.lciArchivoDeCertificado2.CustomizationFormText = Global.ai.ez(-1451315711)
        Me.lciArchivoDeCertificado2.Location = New System.Drawing.Point(0, 48)
        Me.lciArchivoDeCertificado2.Name = Global.ai.ez(-1451315684)
        Me.lciArchivoDeCertificado2.Size = New System.Drawing.Size(748, 24)
        Me.lciArchivoDeCertificado2.Text = Global.ai.ez(-1451315711)
        Me.lciArchivoDeCertificado2.TextSize = New System.Drawing.Size(151, 13)
        '
        'lciArchivoDeCertificado
        '
        Me.lciArchivoDeCertificado.Control = Me.btnBuscaArchivoDeCertificado
        Me.lciArchivoDeCertificado.CustomizationFormText = Global.ai.ez(-1451315262)
        Me.lciArchivoDeCertificado.Location = New System.Drawing.Point(0, 72)
        Me.lciArchivoDeCertificado.Name = Global.ai.ez(-1451315234)
        Me.lciArchivoDeCertificado.Size = New System.Drawing.Size(748, 24)
        Me.lciArchivoDeCertificado.Text = Global.ai.ez(-1451315262)
        Me.lciArchivoDeCertificado.TextSize = New System.Drawing.Size(151, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = Global.ai.ez(-1451437072)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 261)
        Me.EmptySpaceItem1.Name = Global.ai.ez(-1451437072)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(748, 119)
        Me.EmptySpaceItem1.Text = Global.ai.ez(-1451437072)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciUsarTipoCambio
        '
        Me.lciUsarTipoCambio.Control = Me.chkUsarTipoCambio
        Me.lciUsarTipoCambio.CustomizationFormText = Global.ai.ez(-1451437492)
        Me.lciUsarTipoCambio.Location = New System.Drawing.Point(232, 120)
        Me.lciUsarTipoCambio.Name = Global.ai.ez(-1451437492)
        Me.lciUsarTipoCambio.Size = New System.Drawing.Size(516, 23)
        Me.lciUsarTipoCambio.Text = Global.ai.ez(-1451437492)
        Me.lciUsarTipoCambio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUsarTipoCambio.TextToControlDistance = 0
        Me.lciUsarTipoCambio.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = Global.ai.ez(-1451437114)
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(180, 120)
        Me.EmptySpaceItem4.Name = Global.ai.ez(-1451437114)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(52, 23)
        Me.EmptySpaceItem4.Text = Global.ai.ez(-1451437114)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = Global.ai.ez(-1451437092)
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(180, 143)
        Me.EmptySpaceItem6.Name = Global.ai.ez(-1451437092)
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(568, 23)
        Me.EmptySpaceItem6.Text = Global.ai.ez(-1451437092)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'xPage_UsosdeCFDI
        '
        Me.xPage_UsosdeCFDI.Controls.Add(Me.lcUsosCFDI)
        Me.xPage_UsosdeCFDI.Controls.Add(Me.ctrlDatabaseConnxUC)
        Me.xPage_UsosdeCFDI.Controls.Add(Me.pnlBotones)
        Me.xPage_UsosdeCFDI.Name = Global.ai.ez(-1451315321)
        Me.xPage_UsosdeCFDI.Size = New System.Drawing.Size(768, 402)
        Me.xPage_UsosdeCFDI.Text = Global.ai.ez(-1451315357)
        Me.xPage_UsosdeCFDI.Tooltip = Global.ai.ez(-1451315340)
        '
        'lcUsosCFDI
        '
        Me.lcUsosCFDI.Controls.Add(Me.btnRegimenFiscal)
        Me.lcUsosCFDI.Controls.Add(Me.cmbRegimenfiscal)
        Me.lcUsosCFDI.Controls.Add(Me.btnUsoCFDI)
        Me.lcUsosCFDI.Controls.Add(Me.cbUsosCFDI)
        Me.lcUsosCFDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcUsosCFDI.Location = New System.Drawing.Point(0, 241)
        Me.lcUsosCFDI.Name = Global.ai.ez(-1451315443)
        Me.lcUsosCFDI.OptionsView.UseDefaultDragAndDropRendering = False
        Me.lcUsosCFDI.Root = Me.lcgRoot_UsosCFDI
        Me.lcUsosCFDI.Size = New System.Drawing.Size(771, 164)
        Me.lcUsosCFDI.TabIndex = 1
        Me.lcUsosCFDI.Text = Global.ai.ez(-1451437851)
        '
        'btnRegimenFiscal
        '
        Me.btnRegimenFiscal.Enabled = False
        Me.btnRegimenFiscal.Location = New System.Drawing.Point(644, 69)
        Me.btnRegimenFiscal.Name = Global.ai.ez(-1451339534)
        Me.btnRegimenFiscal.Size = New System.Drawing.Size(103, 22)
        Me.btnRegimenFiscal.StyleController = Me.lcUsosCFDI
        Me.btnRegimenFiscal.TabIndex = 23
        Me.btnRegimenFiscal.Text = Global.ai.ez(-1451339561)
        '
        'cmbRegimenfiscal
        '
        Me.cmbRegimenfiscal.Location = New System.Drawing.Point(172, 67)
        Me.cmbRegimenfiscal.MenuManager = Me.BarManager1
        Me.cmbRegimenfiscal.Name = Global.ai.ez(-1451339604)
        Me.cmbRegimenfiscal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRegimenfiscal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRegimenfiscal.Size = New System.Drawing.Size(468, 20)
        Me.cmbRegimenfiscal.StyleController = Me.lcUsosCFDI
        Me.cmbRegimenfiscal.TabIndex = 22
        '
        'btnUsoCFDI
        '
        Me.btnUsoCFDI.Location = New System.Drawing.Point(644, 43)
        Me.btnUsoCFDI.Name = Global.ai.ez(-1451339634)
        Me.btnUsoCFDI.Size = New System.Drawing.Size(103, 22)
        Me.btnUsoCFDI.StyleController = Me.lcUsosCFDI
        Me.btnUsoCFDI.TabIndex = 21
        Me.btnUsoCFDI.Text = Global.ai.ez(-1451339561)
        '
        'cbUsosCFDI
        '
        Me.cbUsosCFDI.Location = New System.Drawing.Point(172, 43)
        Me.cbUsosCFDI.MenuManager = Me.BarManager1
        Me.cbUsosCFDI.Name = Global.ai.ez(-1451339660)
        Me.cbUsosCFDI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUsosCFDI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbUsosCFDI.Size = New System.Drawing.Size(468, 20)
        Me.cbUsosCFDI.StyleController = Me.lcUsosCFDI
        ToolTipTitleItem31.Text = Global.ai.ez(-1451339692)
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = Global.ai.ez(-1451339725)
        ToolTipTitleItem32.LeftIndent = 6
        ToolTipTitleItem32.Text = Global.ai.ez(-1451431796)
        SuperToolTip16.Items.Add(ToolTipTitleItem31)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip16.Items.Add(ToolTipTitleItem32)
        Me.cbUsosCFDI.SuperTip = SuperToolTip16
        Me.cbUsosCFDI.TabIndex = 20
        '
        'lcgRoot_UsosCFDI
        '
        Me.lcgRoot_UsosCFDI.CustomizationFormText = Global.ai.ez(-1451371905)
        Me.lcgRoot_UsosCFDI.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRoot_UsosCFDI.GroupBordersVisible = False
        Me.lcgRoot_UsosCFDI.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgDatosadicionales})
        Me.lcgRoot_UsosCFDI.Location = New System.Drawing.Point(0, 0)
        Me.lcgRoot_UsosCFDI.Name = Global.ai.ez(-1451371905)
        Me.lcgRoot_UsosCFDI.OptionsItemText.TextToControlDistance = 2
        Me.lcgRoot_UsosCFDI.Size = New System.Drawing.Size(771, 164)
        Me.lcgRoot_UsosCFDI.Text = Global.ai.ez(-1451371905)
        Me.lcgRoot_UsosCFDI.TextVisible = False
        '
        'lcgDatosadicionales
        '
        Me.lcgDatosadicionales.CustomizationFormText = Global.ai.ez(-1451339421)
        Me.lcgDatosadicionales.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnUsoCFDI, Me.lciUsosCFDI, Me.lciRegimenFiscal, Me.lciBtnRegimenFiscal})
        Me.lcgDatosadicionales.Location = New System.Drawing.Point(0, 0)
        Me.lcgDatosadicionales.Name = Global.ai.ez(-1451339451)
        Me.lcgDatosadicionales.OptionsItemText.TextToControlDistance = 2
        Me.lcgDatosadicionales.Size = New System.Drawing.Size(751, 144)
        Me.lcgDatosadicionales.Text = Global.ai.ez(-1451339421)
        '
        'lciBtnUsoCFDI
        '
        Me.lciBtnUsoCFDI.Control = Me.btnUsoCFDI
        Me.lciBtnUsoCFDI.CustomizationFormText = Global.ai.ez(-1451437417)
        Me.lciBtnUsoCFDI.Location = New System.Drawing.Point(620, 0)
        Me.lciBtnUsoCFDI.Name = Global.ai.ez(-1451339468)
        Me.lciBtnUsoCFDI.Size = New System.Drawing.Size(107, 26)
        Me.lciBtnUsoCFDI.Text = Global.ai.ez(-1451339468)
        Me.lciBtnUsoCFDI.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnUsoCFDI.TextToControlDistance = 0
        Me.lciBtnUsoCFDI.TextVisible = False
        '
        'lciUsosCFDI
        '
        Me.lciUsosCFDI.Control = Me.cbUsosCFDI
        Me.lciUsosCFDI.CustomizationFormText = Global.ai.ez(-1451339039)
        Me.lciUsosCFDI.Location = New System.Drawing.Point(0, 0)
        Me.lciUsosCFDI.Name = Global.ai.ez(-1451339009)
        Me.lciUsosCFDI.Size = New System.Drawing.Size(620, 24)
        Me.lciUsosCFDI.Text = Global.ai.ez(-1451339039)
        Me.lciUsosCFDI.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciRegimenFiscal
        '
        Me.lciRegimenFiscal.Control = Me.cmbRegimenfiscal
        Me.lciRegimenFiscal.CustomizationFormText = Global.ai.ez(-1451339102)
        Me.lciRegimenFiscal.Location = New System.Drawing.Point(0, 24)
        Me.lciRegimenFiscal.Name = Global.ai.ez(-1451339130)
        Me.lciRegimenFiscal.Size = New System.Drawing.Size(620, 77)
        Me.lciRegimenFiscal.Text = Global.ai.ez(-1451339102)
        Me.lciRegimenFiscal.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciBtnRegimenFiscal
        '
        Me.lciBtnRegimenFiscal.Control = Me.btnRegimenFiscal
        Me.lciBtnRegimenFiscal.CustomizationFormText = Global.ai.ez(-1451437417)
        Me.lciBtnRegimenFiscal.Location = New System.Drawing.Point(620, 26)
        Me.lciBtnRegimenFiscal.Name = Global.ai.ez(-1451437417)
        Me.lciBtnRegimenFiscal.Size = New System.Drawing.Size(107, 75)
        Me.lciBtnRegimenFiscal.Text = Global.ai.ez(-1451437417)
        Me.lciBtnRegimenFiscal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnRegimenFiscal.TextToControlDistance = 0
        Me.lciBtnRegimenFiscal.TextVisible = False
        '
        'ctrlDatabaseConnxUC
        '
        CLS_DatabaseConnectionInfo1.Database = String.Empty
        CLS_DatabaseConnectionInfo1.DatabaseType = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo.eDatabaseType.SQLServer
        CLS_DatabaseConnectionInfo1.Id = 0
        CLS_DatabaseConnectionInfo1.Password = String.Empty
        CLS_DatabaseConnectionInfo1.ProgramName = String.Empty
        CLS_DatabaseConnectionInfo1.ProgramSectionName = String.Empty
        CLS_DatabaseConnectionInfo1.Server = String.Empty
        CLS_DatabaseConnectionInfo1.UserName = String.Empty
        Me.ctrlDatabaseConnxUC.ConnectionInfo = CLS_DatabaseConnectionInfo1
        Me.ctrlDatabaseConnxUC.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctrlDatabaseConnxUC.Dock = System.Windows.Forms.DockStyle.Top
        Me.ctrlDatabaseConnxUC.Location = New System.Drawing.Point(0, 70)
        Me.ctrlDatabaseConnxUC.Name = Global.ai.ez(-1451339153)
        Me.ctrlDatabaseConnxUC.ShowGeneralInfoGroup = False
        Me.ctrlDatabaseConnxUC.Size = New System.Drawing.Size(771, 171)
        Me.ctrlDatabaseConnxUC.StatusBar = Me.StatusMinetraXtraStatusBar
        Me.ctrlDatabaseConnxUC.TabIndex = 23
        '
        'pnlBotones
        '
        Me.pnlBotones.Controls.Add(Me.btnCancelar2)
        Me.pnlBotones.Controls.Add(Me.lblRegimenCFDI)
        Me.pnlBotones.Controls.Add(Me.btnGuardar2)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotones.Location = New System.Drawing.Point(0, 0)
        Me.pnlBotones.Name = Global.ai.ez(-1451339226)
        Me.pnlBotones.Size = New System.Drawing.Size(771, 70)
        Me.pnlBotones.TabIndex = 22
        '
        'btnCancelar2
        '
        Me.btnCancelar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar2.Location = New System.Drawing.Point(684, 38)
        Me.btnCancelar2.Name = Global.ai.ez(-1451339259)
        Me.btnCancelar2.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem33.Text = Global.ai.ez(-1451338780)
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = Global.ai.ez(-1451338763)
        ToolTipTitleItem34.LeftIndent = 6
        ToolTipTitleItem34.Text = Global.ai.ez(-1451431796)
        SuperToolTip17.Items.Add(ToolTipTitleItem33)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip17.Items.Add(ToolTipTitleItem34)
        Me.btnCancelar2.SuperTip = SuperToolTip17
        Me.btnCancelar2.TabIndex = 2
        Me.btnCancelar2.Text = Global.ai.ez(-1451338780)
        '
        'lblRegimenCFDI
        '
        Me.lblRegimenCFDI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRegimenCFDI.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRegimenCFDI.Location = New System.Drawing.Point(10, 9)
        Me.lblRegimenCFDI.Name = Global.ai.ez(-1451318965)
        Me.lblRegimenCFDI.Size = New System.Drawing.Size(668, 39)
        Me.lblRegimenCFDI.TabIndex = 1
        Me.lblRegimenCFDI.Text = resources.GetString(Global.ai.ez(-1451338971))
        '
        'btnGuardar2
        '
        Me.btnGuardar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar2.Location = New System.Drawing.Point(684, 9)
        Me.btnGuardar2.Name = Global.ai.ez(-1451338999)
        Me.btnGuardar2.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem35.Text = Global.ai.ez(-1451462052)
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = Global.ai.ez(-1451338518)
        ToolTipTitleItem36.LeftIndent = 6
        ToolTipTitleItem36.Text = Global.ai.ez(-1451431796)
        SuperToolTip18.Items.Add(ToolTipTitleItem35)
        SuperToolTip18.Items.Add(ToolTipItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip18.Items.Add(ToolTipTitleItem36)
        Me.btnGuardar2.SuperTip = SuperToolTip18
        Me.btnGuardar2.TabIndex = 0
        Me.btnGuardar2.Text = Global.ai.ez(-1451462052)
        '
        'xFEC640010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.xtcBooks)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = Global.ai.ez(-1451338561)
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.xtcBooks, 0)
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpiLongitudCodigos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpiCodigosCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpiNombreConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcBooks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcBooks.ResumeLayout(False)
        Me.xPage_DatosdelaEmpresa.ResumeLayout(False)
        CType(Me.lcConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcConfiguracion.ResumeLayout(False)
        CType(Me.chkUsarTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscaArchivoDeCertificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscaArchivoDeCertificado2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscaArchivoDeLlave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValidacionSistema.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValidacionGeneral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportaComprobantesReceptorWorkFiles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbIPAC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spLongitudCodigosCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCertificadoBase64.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spLongitudCodigosProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCertificadoDER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLlavePrivada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbObjetoImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumberOfCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObjetoImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLlavePrivada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIPAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImportaComprobantes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValidacionGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValidacionSistema, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCertificadoDER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCertificadoBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLongitudCodigosProducto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLongitudCodigosCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciArchivoDeLlave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciArchivoDeCertificado2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciArchivoDeCertificado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUsarTipoCambio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xPage_UsosdeCFDI.ResumeLayout(False)
        CType(Me.lcUsosCFDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcUsosCFDI.ResumeLayout(False)
        CType(Me.cmbRegimenfiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUsosCFDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRoot_UsosCFDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDatosadicionales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnUsoCFDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUsosCFDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRegimenFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnRegimenFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotones.ResumeLayout(False)
        '
        'xtraTabPage: la interfaz de importación, su repositorio de destino y su conexión
        '
        Me.xtraTabPage = New DevExpress.XtraTab.XtraTabControl() With {.Name = "xtraTabPage", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.xtpInterfase = New DevExpress.XtraTab.XtraTabPage() With {.Name = "xtpInterfase", .Text = "Interfaz"}
        Me.xtpRepositorios = New DevExpress.XtraTab.XtraTabPage() With {.Name = "xtpRepositorios", .Text = "Repositorios"}
        Me.xtpConexion = New DevExpress.XtraTab.XtraTabPage() With {.Name = "xtpConexion", .Text = "Repositorio de destino"}
        Me.tlpRepositorios = New System.Windows.Forms.TableLayoutPanel() With {.Name = "tlpRepositorios", .Dock = System.Windows.Forms.DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
        Me.tlpRepositorios.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.tlpRepositorios.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.txtServidorPrincipal = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtServidorPrincipal", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Servidor principal", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtServidorPrincipal)
        Me.txtCarpetaPrincipal = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "txtCarpetaPrincipal", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Carpeta principal", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtCarpetaPrincipal)
        Me.txtArchivoPrincipal = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtArchivoPrincipal", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Máscara de archivos principal", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtArchivoPrincipal)
        Me.txtServidorRemoto = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtServidorRemoto", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Servidor remoto", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtServidorRemoto)
        Me.txtCarpetaRemoto = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "txtCarpetaRemoto", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Carpeta remota", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtCarpetaRemoto)
        Me.txtArchivoRemoto = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtArchivoRemoto", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Máscara de archivos remota", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtArchivoRemoto)
        Me.txtServidorPendientes = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtServidorPendientes", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Servidor de pendientes", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtServidorPendientes)
        Me.txtCarpetaPendientes = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "txtCarpetaPendientes", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Carpeta de pendientes", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtCarpetaPendientes)
        Me.txtArchivoPendientes = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtArchivoPendientes", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Máscara de archivos pendientes", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtArchivoPendientes)
        Me.txtCarpetaRespaldo = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "txtCarpetaRespaldo", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Carpeta de respaldo", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtCarpetaRespaldo)
        Me.txtArchivoRespaldo = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtArchivoRespaldo", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Máscara de archivos de respaldo", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtArchivoRespaldo)
        Me.txtRutaDB = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtRutaDB", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Ruta de la base de datos", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtRutaDB)
        Me.txtClaveInterfase = New DevExpress.XtraEditors.TextEdit() With {.Name = "txtClaveInterfase", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Clave de la interfaz", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.txtClaveInterfase)
        Me.cboTipoInterface = New DevExpress.XtraEditors.ComboBoxEdit() With {.Name = "cboTipoInterface", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Repositorio de destino", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.cboTipoInterface)
        Me.cboTipoInterfaceprocesos = New DevExpress.XtraEditors.ComboBoxEdit() With {.Name = "cboTipoInterfaceprocesos", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Proceso de importación", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.cboTipoInterfaceprocesos)
        Me.CboTipoFeedback = New DevExpress.XtraEditors.ComboBoxEdit() With {.Name = "CboTipoFeedback", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlpRepositorios.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = "Proceso de retroalimentación", .AutoSize = True})
        Me.tlpRepositorios.Controls.Add(Me.CboTipoFeedback)
        Me.chkTipoAmbiente = New DevExpress.XtraEditors.CheckEdit() With {.Name = "chkTipoAmbiente", .Text = "Ambiente de producción"}
        Me.tlpRepositorios.Controls.Add(Me.chkTipoAmbiente)
        Me.btnConfigurarProceso = New DevExpress.XtraEditors.SimpleButton() With {.Name = "btnConfigurarProceso", .Text = "Configurar proceso"}
        Me.tlpRepositorios.Controls.Add(Me.btnConfigurarProceso)
        Me.xtpRepositorios.Controls.Add(Me.tlpRepositorios)
        Me.ctrlConfInterface = New LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl() With {.Name = "ctrlConfInterface", .Dock = System.Windows.Forms.DockStyle.Top}
        Me.flpConexion = New System.Windows.Forms.FlowLayoutPanel() With {.Name = "flpConexion", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 36}
        Me.btnValidarConexion = New DevExpress.XtraEditors.SimpleButton() With {.Name = "btnValidarConexion", .Text = "Validar conexión", .Width = 130}
        Me.btnCrearRepositorio = New DevExpress.XtraEditors.SimpleButton() With {.Name = "btnCrearRepositorio", .Text = "Crear repositorio", .Width = 130}
        Me.btnDesconectar = New DevExpress.XtraEditors.SimpleButton() With {.Name = "btnDesconectar", .Text = "Conexión Xline 1.2", .Width = 130}
        Me.flpConexion.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnValidarConexion, Me.btnCrearRepositorio, Me.btnDesconectar})
        Me.xtpConexion.Controls.Add(Me.ctrlConfInterface)
        Me.xtpConexion.Controls.Add(Me.flpConexion)
        Me.xtraTabPage.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpRepositorios, Me.xtpConexion})
        Me.xtpInterfase.Controls.Add(Me.xtraTabPage)
        Me.xtcBooks.TabPages.Add(Me.xtpInterfase)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents leConfiguracionActual As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnAceptar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnGuardar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bsiTitulo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnSalir As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents beiLongitudCodigos As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rpiLongitudCodigos As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents beiCodigosCatalogo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rpiCodigosCatalogo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnEliminar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpiNombreConfiguracion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents xtcBooks As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xPage_DatosdelaEmpresa As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcConfiguracion As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkUsarTipoCambio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnBuscaArchivoDeCertificado As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnBuscaArchivoDeCertificado2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnBuscaArchivoDeLlave As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkValidacionSistema As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkValidacionGeneral As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkImportaComprobantesReceptorWorkFiles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lbIPAC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents spLongitudCodigosCliente As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtCertificadoBase64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents spLongitudCodigosProducto As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtCertificadoDER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLlavePrivada As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbObjetoImp As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtNumberOfCopies As DevExpress.XtraEditors.TextEdit
    Private WithEvents lcgRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciNumberOfCopies As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObjetoImp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLlavePrivada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciIPAC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciImportaComprobantes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValidacionGeneral As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValidacionSistema As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCertificadoDER As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCertificadoBase As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLongitudCodigosProducto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLongitudCodigosCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciArchivoDeLlave As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciArchivoDeCertificado2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciArchivoDeCertificado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciUsarTipoCambio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents xPage_UsosdeCFDI As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcUsosCFDI As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnRegimenFiscal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbRegimenfiscal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnUsoCFDI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbUsosCFDI As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents lcgRoot_UsosCFDI As DevExpress.XtraLayout.LayoutControlGroup
    Private WithEvents lcgDatosadicionales As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciBtnUsoCFDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUsosCFDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRegimenFiscal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnRegimenFiscal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ctrlDatabaseConnxUC As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Friend WithEvents pnlBotones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancelar2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRegimenCFDI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGuardar2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents config As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents xtraTabPage As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpInterfase As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpRepositorios As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpConexion As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tlpRepositorios As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents flpConexion As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtServidorPrincipal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarpetaPrincipal As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtArchivoPrincipal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtServidorRemoto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarpetaRemoto As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtArchivoRemoto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtServidorPendientes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarpetaPendientes As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtArchivoPendientes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarpetaRespaldo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtArchivoRespaldo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRutaDB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClaveInterfase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipoInterface As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboTipoInterfaceprocesos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboTipoFeedback As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnConfigurarProceso As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ctrlConfInterface As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Friend WithEvents btnValidarConexion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCrearRepositorio As DevExpress.XtraEditors.SimpleButton
End Class
