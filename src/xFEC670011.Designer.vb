Partial Class xFEC670011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents edtSimplificado As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lcgSimplificado As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gepSimplificadoPrimerEspacio As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents gepSimplificadoSegundoEspacio As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepSimplificadoCamposPrincipales As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gepSimplificadoAgregados As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents gepSimplificadoTercerEspacio As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepSimplificadoCamposSecundarios As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gepSimplificadoEdit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkConIVA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepConIVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkEditarIVAporLocal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepEditarIVA As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents gepEditarIVACheck As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gepEditarIVAEspacio As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkPendientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepChkPendientes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents solCfdiToRelated As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gepCfdiToRelated As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents solBuscar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gepSolBuscar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gepChkPendientes2 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents chkExportacion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepChkExportacion As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents chkRelacionadas As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkOpcionAdicional1 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkOpcionAdicional2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepChkRelacionadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepRelacionada As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepEsRelacionadaEmpty As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkEsRelacionada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepTipoRelacionEditEmptyEsp As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepRelacionadasLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents gepRelacionadasEspacio As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepNumeroDeCuentaCheck As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents edtTipoRelacion As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents gepTipoRelacion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CacheBtn_Fctrk_Relacion As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CachedRpt_Fctrk_Retencion
    Friend WithEvents chkDatosTransporte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepDatosTransporte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPorClienteOrden As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepPorClienteOrdenEspacio As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepPorClienteOrden As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbGrupo1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gepCmbUniqueOrder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTomarTipoCambioHistorico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gepChkTomarTipoDeCambioHistorico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents edtCuentasBanco As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents gepEmptyCuentasBanco As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gepCuentasBancoLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents gepEdtNumeroDeCuenta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lkpCUF As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents gepCodigoUnicoFactura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents edtDocsFuente As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents gepEdtDocsByRelacionados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents solEmailRelacionado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gepETREmailRelacionado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAplicar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents solFormaPago As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gepCmbFormaPago As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gepCacheBtnDocsFuente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CacheBtnDocsFuente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CachedRpt_Fctrk_Retencion
    Friend WithEvents solTelefono As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xtraTab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpPropiedades As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpAsociarProyectos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cboVersionCFDI As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicboVersionCFDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboModoinicioImport As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicboModoinicioImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents com1eModoTimbrado As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicom1eModoTimbrado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnActualizarCatalogoHamptonFEEXML As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcibtnActualizarCatalogoHamptonFEEXML As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboFeedBackPorcessValNet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicboFeedBackPorcessValNet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tt1eAmbienteTimbrado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitt1eAmbienteTimbrado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tt1IniPreimp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitt1IniPreimp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbo1eInicioLecturas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicbo1eInicioLecturas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1eDispositivoLecturas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1eDispositivoLecturas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1UrlManifiesto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1UrlManifiesto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Checar_regimen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChecar_regimen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboUtilizaComplemento1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicboUtilizaComplemento1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UtilizaIngresosComplemento1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciUtilizaIngresosComplemento1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1ActDesactCatProdServ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1ActDesactCatProdServ As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1DemoImport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1DemoImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tte1DemoRemit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitte1DemoRemit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tte1Demodest As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcitte1Demodest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1Demoimpuestos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1Demoimpuestos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1EnviaCorreoAutomatico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1EnviaCorreoAutomatico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1EnviaTodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1EnviaTodo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1ImprimeTodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1ImprimeTodo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1CierreDiarioActivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1CierreDiarioActivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1eMantieneNombre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1eMantieneNombre As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1eEnviacorreoCC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1eEnviacorreoCC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1RegFiscalMatriz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1RegFiscalMatriz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblOpcionesTaspalacifra As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents chk1UtilizaImpuestoCalculado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1UtilizaImpuestoCalculado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1LimiteDecimales As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1LimiteDecimales As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1LimiteDecimales As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1LimiteDecimales As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtServidorBackup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtServidorBackup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumIntentosBackup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtNumIntentosBackup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkProveedorUsaServicio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichkProveedorUsaServicio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lse As LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit
    Friend WithEvents lcilse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lseProveedorImpuestos As LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit
    Friend WithEvents lcilseProveedorImpuestos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lseProveedorConceptos As LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit
    Friend WithEvents lcilseProveedorConceptos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1UsaConfirmacion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1UsaConfirmacion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtConfiguracion29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtConfiguracion29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtConfiguracion30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtConfiguracion30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtConfiguracion31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtConfiguracion31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk1Pagobservador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcichk1Pagobservador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmb1CorreoPersona As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicmb1CorreoPersona As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbDefaultTplMail As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcicmbDefaultTplMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lsecmbCuentaPagoDefault As LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit
    Friend WithEvents lcilsecmbCuentaPagoDefault As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1Subjetc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1Subjetc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblRepresentacionImpresa As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents txHab As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcitxHab As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnActualizarCatalogoSat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcibtnActualizarCatalogoSat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOpenFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lcibtnOpenFolder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCuentaContableDeIva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtCuentaContableDeIva As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCFDIcertificadoSAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtCFDIcertificadoSAT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCFDIcertificadoSAT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtCFDIcertificadoSAT1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDiasAplicarPagos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtDiasAplicarPagos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFeeUsuarioExtra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtFeeUsuarioExtra As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFolioInicial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtFolioInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFolioFinal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtFolioFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProximoFolio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtProximoFolio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCadenaOriginal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtCadenaOriginal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEstilo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtEstilo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSerieFacturas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtSerieFacturas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSucursalId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtSucursalId As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCorreoCfdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtCorreoCfdi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txMailCopia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxMailCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents spinNumberToGetReady As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lcispinNumberToGetReady As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nudDiasSinActividad As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lcinudDiasSinActividad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nudCFDIMaxDescargas As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lcinudCFDIMaxDescargas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProjectCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtProjectCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciButtonEdit1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txt1eIdproject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxt1eIdproject As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbxProyectos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciProyectos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbCFDVersion As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbAcctImportBusinessProcess As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCFDITipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCFDITipoConsulta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFeedBackProcessValNet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CFD_acuse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckbEnviarAlGenerar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckImprimirAlGenerar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCierreDiario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtIdProjectHistorial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckbConservarNombreOriginal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckbEnviarCorreoCopia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbxAgregarImpuestosAlways As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSiTipodeValidacion As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSeriePAG As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbTipodePagoClientes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtCorreosPago As DevExpress.XtraEditors.TextEdit

    'Requerido por el Diseñador de Windows Forms: crea los controles de la pantalla. Los que el
    'código nombra de dos maneras (la carga y el guardado) son un mismo control bajo ambos nombres.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnOK = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.xtraTab = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpPropiedades = New DevExpress.XtraTab.XtraTabPage()
        Me.xtpAsociarProyectos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cboVersionCFDI = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicboVersionCFDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboModoinicioImport = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicboModoinicioImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.com1eModoTimbrado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicom1eModoTimbrado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.jtk = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.jtl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnActualizarCatalogoHamptonFEEXML = New DevExpress.XtraEditors.SimpleButton()
        Me.lcibtnActualizarCatalogoHamptonFEEXML = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboFeedBackPorcessValNet = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicboFeedBackPorcessValNet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tt1eAmbienteTimbrado = New DevExpress.XtraEditors.TextEdit()
        Me.lcitt1eAmbienteTimbrado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tt1IniPreimp = New DevExpress.XtraEditors.TextEdit()
        Me.lcitt1IniPreimp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cbo1eInicioLecturas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicbo1eInicioLecturas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1eDispositivoLecturas = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1eDispositivoLecturas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1UrlManifiesto = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1UrlManifiesto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Checar_regimen = New DevExpress.XtraEditors.CheckEdit()
        Me.lciChecar_regimen = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboUtilizaComplemento1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicboUtilizaComplemento1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UtilizaIngresosComplemento1 = New DevExpress.XtraEditors.CheckEdit()
        Me.lciUtilizaIngresosComplemento1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1ActDesactCatProdServ = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1ActDesactCatProdServ = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1DemoImport = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1DemoImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tte1DemoRemit = New DevExpress.XtraEditors.TextEdit()
        Me.lcitte1DemoRemit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tte1Demodest = New DevExpress.XtraEditors.CheckEdit()
        Me.lcitte1Demodest = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1Demoimpuestos = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1Demoimpuestos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1EnviaCorreoAutomatico = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1EnviaCorreoAutomatico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1EnviaTodo = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1EnviaTodo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1ImprimeTodo = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1ImprimeTodo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1CierreDiarioActivo = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1CierreDiarioActivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1eMantieneNombre = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1eMantieneNombre = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1eEnviacorreoCC = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1eEnviacorreoCC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.jta = New DevExpress.XtraEditors.CheckEdit()
        Me.jsz = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1RegFiscalMatriz = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1RegFiscalMatriz = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblOpcionesTaspalacifra = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.chk1UtilizaImpuestoCalculado = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1UtilizaImpuestoCalculado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1LimiteDecimales = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1LimiteDecimales = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1LimiteDecimales = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1LimiteDecimales = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtServidorBackup = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtServidorBackup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtNumIntentosBackup = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtNumIntentosBackup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkProveedorUsaServicio = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichkProveedorUsaServicio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lse = New LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit()
        Me.lcilse = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lseProveedorImpuestos = New LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit()
        Me.lcilseProveedorImpuestos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lseProveedorConceptos = New LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit()
        Me.lcilseProveedorConceptos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1UsaConfirmacion = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1UsaConfirmacion = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtConfiguracion29 = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtConfiguracion29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtConfiguracion30 = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtConfiguracion30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtConfiguracion31 = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtConfiguracion31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chk1Pagobservador = New DevExpress.XtraEditors.CheckEdit()
        Me.lcichk1Pagobservador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmb1CorreoPersona = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicmb1CorreoPersona = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbDefaultTplMail = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcicmbDefaultTplMail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lsecmbCuentaPagoDefault = New LORVAVEX.MINETRA.WinForms.Common.LookUpSearchEdit()
        Me.lcilsecmbCuentaPagoDefault = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1Subjetc = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1Subjetc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblRepresentacionImpresa = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.jte = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.jtf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.jtg = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.jth = New DevExpress.XtraLayout.LayoutControlItem()
        Me.jti = New DevExpress.XtraEditors.TextEdit()
        Me.jtj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txHab = New DevExpress.XtraEditors.CheckEdit()
        Me.lcitxHab = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnActualizarCatalogoSat = New DevExpress.XtraEditors.SimpleButton()
        Me.lcibtnActualizarCatalogoSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnOpenFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.lcibtnOpenFolder = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCuentaContableDeIva = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtCuentaContableDeIva = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCFDIcertificadoSAT = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtCFDIcertificadoSAT = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCFDIcertificadoSAT1 = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtCFDIcertificadoSAT1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtDiasAplicarPagos = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtDiasAplicarPagos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtFeeUsuarioExtra = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtFeeUsuarioExtra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtFolioInicial = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtFolioInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtFolioFinal = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtFolioFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtProximoFolio = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtProximoFolio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCadenaOriginal = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtCadenaOriginal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtEstilo = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtEstilo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtSerieFacturas = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtSerieFacturas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtSucursalId = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtSucursalId = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCorreoCfdi = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtCorreoCfdi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txMailCopia = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxMailCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.spinNumberToGetReady = New DevExpress.XtraEditors.SpinEdit()
        Me.lcispinNumberToGetReady = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nudDiasSinActividad = New DevExpress.XtraEditors.SpinEdit()
        Me.lcinudDiasSinActividad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nudCFDIMaxDescargas = New DevExpress.XtraEditors.SpinEdit()
        Me.lcinudCFDIMaxDescargas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtProjectCode = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxtProjectCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lciButtonEdit1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txt1eIdproject = New DevExpress.XtraEditors.TextEdit()
        Me.lcitxt1eIdproject = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cbxProyectos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lciProyectos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbCFDVersion = Me.cboVersionCFDI
        Me.cmbAcctImportBusinessProcess = Me.cboModoinicioImport
        Me.cmbCFDITipo = Me.com1eModoTimbrado
        Me.cmbCFDITipoConsulta = Me.jtk
        Me.cmbFeedBackProcessValNet = Me.cboFeedBackPorcessValNet
        Me.CFD_acuse = Me.chk1EnviaCorreoAutomatico
        Me.ckbEnviarAlGenerar = Me.chk1EnviaTodo
        Me.ckImprimirAlGenerar = Me.chk1ImprimeTodo
        Me.chkCierreDiario = Me.chk1CierreDiarioActivo
        Me.txtIdProjectHistorial = Me.txt1eIdproject
        Me.ckbConservarNombreOriginal = Me.chk1eMantieneNombre
        Me.ckbEnviarCorreoCopia = Me.chk1eEnviacorreoCC
        Me.tbxAgregarImpuestosAlways = Me.jta
        Me.cmbSiTipodeValidacion = Me.cmb1CorreoPersona
        Me.txtSeriePAG = Me.jte
        Me.cmbTipodePagoClientes = Me.jtg
        Me.txtCorreosPago = Me.jti
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Caption = "Guardar"
        Me.btnOK.Id = 5
        Me.btnOK.Name = "btnOK"
        Me.RibbonControl.Items.Add(Me.btnOK)
        Me.RibbonControl.MaxItemId = 6
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnOK)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Configuración"
        Me.RibbonPage2.Groups.Add(Me.RibbonPageGroup2)
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Configuración"
        Me.RibbonControl.Pages.Add(Me.RibbonPage2)
        '
        'Controles
        '
        Me.cboVersionCFDI.Name = "cboVersionCFDI"
        Me.lcicboVersionCFDI.Name = "lcicboVersionCFDI"
        Me.lcicboVersionCFDI.Control = Me.cboVersionCFDI
        Me.lcicboVersionCFDI.Text = "Versión de CFDI"
        Me.lcicboVersionCFDI.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicboVersionCFDI.Location = New System.Drawing.Point(0, 0)
        Me.lcicboVersionCFDI.Size = New System.Drawing.Size(640, 26)
        Me.cboModoinicioImport.Name = "cboModoinicioImport"
        Me.lcicboModoinicioImport.Name = "lcicboModoinicioImport"
        Me.lcicboModoinicioImport.Control = Me.cboModoinicioImport
        Me.lcicboModoinicioImport.Text = "Proceso de importación de prefacturas"
        Me.lcicboModoinicioImport.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicboModoinicioImport.Location = New System.Drawing.Point(0, 26)
        Me.lcicboModoinicioImport.Size = New System.Drawing.Size(640, 26)
        Me.com1eModoTimbrado.Name = "com1eModoTimbrado"
        Me.lcicom1eModoTimbrado.Name = "lcicom1eModoTimbrado"
        Me.lcicom1eModoTimbrado.Control = Me.com1eModoTimbrado
        Me.lcicom1eModoTimbrado.Text = "Modo de timbrado"
        Me.lcicom1eModoTimbrado.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicom1eModoTimbrado.Location = New System.Drawing.Point(0, 52)
        Me.lcicom1eModoTimbrado.Size = New System.Drawing.Size(640, 26)
        Me.jtk.Name = "jtk"
        Me.jtl.Name = "jtl"
        Me.jtl.Control = Me.jtk
        Me.jtl.Text = "Modo de timbrado de las consultas"
        Me.jtl.TextSize = New System.Drawing.Size(260, 13)
        Me.jtl.Location = New System.Drawing.Point(0, 78)
        Me.jtl.Size = New System.Drawing.Size(640, 26)
        Me.btnActualizarCatalogoHamptonFEEXML.Name = "btnActualizarCatalogoHamptonFEEXML"
        Me.btnActualizarCatalogoHamptonFEEXML.Text = "Catálogos del modo de timbrado"
        Me.lcibtnActualizarCatalogoHamptonFEEXML.Name = "lcibtnActualizarCatalogoHamptonFEEXML"
        Me.lcibtnActualizarCatalogoHamptonFEEXML.Control = Me.btnActualizarCatalogoHamptonFEEXML
        Me.lcibtnActualizarCatalogoHamptonFEEXML.Text = "Catálogos del modo de timbrado"
        Me.lcibtnActualizarCatalogoHamptonFEEXML.TextSize = New System.Drawing.Size(260, 13)
        Me.lcibtnActualizarCatalogoHamptonFEEXML.Location = New System.Drawing.Point(0, 104)
        Me.lcibtnActualizarCatalogoHamptonFEEXML.Size = New System.Drawing.Size(640, 26)
        Me.cboFeedBackPorcessValNet.Name = "cboFeedBackPorcessValNet"
        Me.lcicboFeedBackPorcessValNet.Name = "lcicboFeedBackPorcessValNet"
        Me.lcicboFeedBackPorcessValNet.Control = Me.cboFeedBackPorcessValNet
        Me.lcicboFeedBackPorcessValNet.Text = "Respuesta de la validación"
        Me.lcicboFeedBackPorcessValNet.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicboFeedBackPorcessValNet.Location = New System.Drawing.Point(0, 130)
        Me.lcicboFeedBackPorcessValNet.Size = New System.Drawing.Size(640, 26)
        Me.tt1eAmbienteTimbrado.Name = "tt1eAmbienteTimbrado"
        Me.lcitt1eAmbienteTimbrado.Name = "lcitt1eAmbienteTimbrado"
        Me.lcitt1eAmbienteTimbrado.Control = Me.tt1eAmbienteTimbrado
        Me.lcitt1eAmbienteTimbrado.Text = "Ambiente de timbrado"
        Me.lcitt1eAmbienteTimbrado.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitt1eAmbienteTimbrado.Location = New System.Drawing.Point(0, 156)
        Me.lcitt1eAmbienteTimbrado.Size = New System.Drawing.Size(640, 26)
        Me.tt1IniPreimp.Name = "tt1IniPreimp"
        Me.lcitt1IniPreimp.Name = "lcitt1IniPreimp"
        Me.lcitt1IniPreimp.Control = Me.tt1IniPreimp
        Me.lcitt1IniPreimp.Text = "Serie de otros documentos"
        Me.lcitt1IniPreimp.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitt1IniPreimp.Location = New System.Drawing.Point(0, 182)
        Me.lcitt1IniPreimp.Size = New System.Drawing.Size(640, 26)
        Me.cbo1eInicioLecturas.Name = "cbo1eInicioLecturas"
        Me.lcicbo1eInicioLecturas.Name = "lcicbo1eInicioLecturas"
        Me.lcicbo1eInicioLecturas.Control = Me.cbo1eInicioLecturas
        Me.lcicbo1eInicioLecturas.Text = "Inicio de lecturas"
        Me.lcicbo1eInicioLecturas.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicbo1eInicioLecturas.Location = New System.Drawing.Point(0, 208)
        Me.lcicbo1eInicioLecturas.Size = New System.Drawing.Size(640, 26)
        Me.txt1eDispositivoLecturas.Name = "txt1eDispositivoLecturas"
        Me.lcitxt1eDispositivoLecturas.Name = "lcitxt1eDispositivoLecturas"
        Me.lcitxt1eDispositivoLecturas.Control = Me.txt1eDispositivoLecturas
        Me.lcitxt1eDispositivoLecturas.Text = "Dispositivo de lecturas"
        Me.lcitxt1eDispositivoLecturas.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1eDispositivoLecturas.Location = New System.Drawing.Point(0, 234)
        Me.lcitxt1eDispositivoLecturas.Size = New System.Drawing.Size(640, 26)
        Me.txt1UrlManifiesto.Name = "txt1UrlManifiesto"
        Me.lcitxt1UrlManifiesto.Name = "lcitxt1UrlManifiesto"
        Me.lcitxt1UrlManifiesto.Control = Me.txt1UrlManifiesto
        Me.lcitxt1UrlManifiesto.Text = "URL del manifiesto"
        Me.lcitxt1UrlManifiesto.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1UrlManifiesto.Location = New System.Drawing.Point(0, 260)
        Me.lcitxt1UrlManifiesto.Size = New System.Drawing.Size(640, 26)
        Me.Checar_regimen.Name = "Checar_regimen"
        Me.lciChecar_regimen.Name = "lciChecar_regimen"
        Me.lciChecar_regimen.Control = Me.Checar_regimen
        Me.lciChecar_regimen.Text = "Revisar el régimen al timbrar"
        Me.lciChecar_regimen.TextSize = New System.Drawing.Size(260, 13)
        Me.lciChecar_regimen.Location = New System.Drawing.Point(0, 286)
        Me.lciChecar_regimen.Size = New System.Drawing.Size(640, 26)
        Me.cboUtilizaComplemento1.Name = "cboUtilizaComplemento1"
        Me.lcicboUtilizaComplemento1.Name = "lcicboUtilizaComplemento1"
        Me.lcicboUtilizaComplemento1.Control = Me.cboUtilizaComplemento1
        Me.lcicboUtilizaComplemento1.Text = "Complemento de pagos"
        Me.lcicboUtilizaComplemento1.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicboUtilizaComplemento1.Location = New System.Drawing.Point(0, 312)
        Me.lcicboUtilizaComplemento1.Size = New System.Drawing.Size(640, 26)
        Me.UtilizaIngresosComplemento1.Name = "UtilizaIngresosComplemento1"
        Me.lciUtilizaIngresosComplemento1.Name = "lciUtilizaIngresosComplemento1"
        Me.lciUtilizaIngresosComplemento1.Control = Me.UtilizaIngresosComplemento1
        Me.lciUtilizaIngresosComplemento1.Text = "Ingresos en el complemento de pagos"
        Me.lciUtilizaIngresosComplemento1.TextSize = New System.Drawing.Size(260, 13)
        Me.lciUtilizaIngresosComplemento1.Location = New System.Drawing.Point(0, 338)
        Me.lciUtilizaIngresosComplemento1.Size = New System.Drawing.Size(640, 26)
        Me.chk1ActDesactCatProdServ.Name = "chk1ActDesactCatProdServ"
        Me.lcichk1ActDesactCatProdServ.Name = "lcichk1ActDesactCatProdServ"
        Me.lcichk1ActDesactCatProdServ.Control = Me.chk1ActDesactCatProdServ
        Me.lcichk1ActDesactCatProdServ.Text = "Catálogo de productos y servicios"
        Me.lcichk1ActDesactCatProdServ.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1ActDesactCatProdServ.Location = New System.Drawing.Point(0, 364)
        Me.lcichk1ActDesactCatProdServ.Size = New System.Drawing.Size(640, 26)
        Me.chk1DemoImport.Name = "chk1DemoImport"
        Me.lcichk1DemoImport.Name = "lcichk1DemoImport"
        Me.lcichk1DemoImport.Control = Me.chk1DemoImport
        Me.lcichk1DemoImport.Text = "Importación de demostración"
        Me.lcichk1DemoImport.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1DemoImport.Location = New System.Drawing.Point(0, 390)
        Me.lcichk1DemoImport.Size = New System.Drawing.Size(640, 26)
        Me.tte1DemoRemit.Name = "tte1DemoRemit"
        Me.lcitte1DemoRemit.Name = "lcitte1DemoRemit"
        Me.lcitte1DemoRemit.Control = Me.tte1DemoRemit
        Me.lcitte1DemoRemit.Text = "Remitente de demostración"
        Me.lcitte1DemoRemit.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitte1DemoRemit.Location = New System.Drawing.Point(0, 416)
        Me.lcitte1DemoRemit.Size = New System.Drawing.Size(640, 26)
        Me.tte1Demodest.Name = "tte1Demodest"
        Me.lcitte1Demodest.Name = "lcitte1Demodest"
        Me.lcitte1Demodest.Control = Me.tte1Demodest
        Me.lcitte1Demodest.Text = "Destinatario de demostración"
        Me.lcitte1Demodest.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitte1Demodest.Location = New System.Drawing.Point(0, 442)
        Me.lcitte1Demodest.Size = New System.Drawing.Size(640, 26)
        Me.chk1Demoimpuestos.Name = "chk1Demoimpuestos"
        Me.lcichk1Demoimpuestos.Name = "lcichk1Demoimpuestos"
        Me.lcichk1Demoimpuestos.Control = Me.chk1Demoimpuestos
        Me.lcichk1Demoimpuestos.Text = "Impuestos de demostración"
        Me.lcichk1Demoimpuestos.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1Demoimpuestos.Location = New System.Drawing.Point(0, 468)
        Me.lcichk1Demoimpuestos.Size = New System.Drawing.Size(640, 26)
        Me.chk1EnviaCorreoAutomatico.Name = "chk1EnviaCorreoAutomatico"
        Me.lcichk1EnviaCorreoAutomatico.Name = "lcichk1EnviaCorreoAutomatico"
        Me.lcichk1EnviaCorreoAutomatico.Control = Me.chk1EnviaCorreoAutomatico
        Me.lcichk1EnviaCorreoAutomatico.Text = "Enviar el acuse por correo"
        Me.lcichk1EnviaCorreoAutomatico.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1EnviaCorreoAutomatico.Location = New System.Drawing.Point(0, 494)
        Me.lcichk1EnviaCorreoAutomatico.Size = New System.Drawing.Size(640, 26)
        Me.chk1EnviaTodo.Name = "chk1EnviaTodo"
        Me.lcichk1EnviaTodo.Name = "lcichk1EnviaTodo"
        Me.lcichk1EnviaTodo.Control = Me.chk1EnviaTodo
        Me.lcichk1EnviaTodo.Text = "Enviar al generar"
        Me.lcichk1EnviaTodo.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1EnviaTodo.Location = New System.Drawing.Point(0, 520)
        Me.lcichk1EnviaTodo.Size = New System.Drawing.Size(640, 26)
        Me.chk1ImprimeTodo.Name = "chk1ImprimeTodo"
        Me.lcichk1ImprimeTodo.Name = "lcichk1ImprimeTodo"
        Me.lcichk1ImprimeTodo.Control = Me.chk1ImprimeTodo
        Me.lcichk1ImprimeTodo.Text = "Imprimir al generar"
        Me.lcichk1ImprimeTodo.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1ImprimeTodo.Location = New System.Drawing.Point(0, 546)
        Me.lcichk1ImprimeTodo.Size = New System.Drawing.Size(640, 26)
        Me.chk1CierreDiarioActivo.Name = "chk1CierreDiarioActivo"
        Me.lcichk1CierreDiarioActivo.Name = "lcichk1CierreDiarioActivo"
        Me.lcichk1CierreDiarioActivo.Control = Me.chk1CierreDiarioActivo
        Me.lcichk1CierreDiarioActivo.Text = "Cierre diario"
        Me.lcichk1CierreDiarioActivo.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1CierreDiarioActivo.Location = New System.Drawing.Point(0, 572)
        Me.lcichk1CierreDiarioActivo.Size = New System.Drawing.Size(640, 26)
        Me.chk1eMantieneNombre.Name = "chk1eMantieneNombre"
        Me.lcichk1eMantieneNombre.Name = "lcichk1eMantieneNombre"
        Me.lcichk1eMantieneNombre.Control = Me.chk1eMantieneNombre
        Me.lcichk1eMantieneNombre.Text = "Conservar el nombre original"
        Me.lcichk1eMantieneNombre.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1eMantieneNombre.Location = New System.Drawing.Point(0, 598)
        Me.lcichk1eMantieneNombre.Size = New System.Drawing.Size(640, 26)
        Me.chk1eEnviacorreoCC.Name = "chk1eEnviacorreoCC"
        Me.lcichk1eEnviacorreoCC.Name = "lcichk1eEnviacorreoCC"
        Me.lcichk1eEnviacorreoCC.Control = Me.chk1eEnviacorreoCC
        Me.lcichk1eEnviacorreoCC.Text = "Enviar copia del correo"
        Me.lcichk1eEnviacorreoCC.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1eEnviacorreoCC.Location = New System.Drawing.Point(0, 624)
        Me.lcichk1eEnviacorreoCC.Size = New System.Drawing.Size(640, 26)
        Me.jta.Name = "jta"
        Me.jsz.Name = "jsz"
        Me.jsz.Control = Me.jta
        Me.jsz.Text = "Agregar siempre los impuestos"
        Me.jsz.TextSize = New System.Drawing.Size(260, 13)
        Me.jsz.Location = New System.Drawing.Point(0, 650)
        Me.jsz.Size = New System.Drawing.Size(640, 26)
        Me.txt1RegFiscalMatriz.Name = "txt1RegFiscalMatriz"
        Me.lcitxt1RegFiscalMatriz.Name = "lcitxt1RegFiscalMatriz"
        Me.lcitxt1RegFiscalMatriz.Control = Me.txt1RegFiscalMatriz
        Me.lcitxt1RegFiscalMatriz.Text = "Régimen fiscal de la matriz"
        Me.lcitxt1RegFiscalMatriz.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1RegFiscalMatriz.Location = New System.Drawing.Point(0, 676)
        Me.lcitxt1RegFiscalMatriz.Size = New System.Drawing.Size(640, 26)
        Me.lblOpcionesTaspalacifra.Name = "lblOpcionesTaspalacifra"
        Me.lblOpcionesTaspalacifra.Text = "Opciones de impuestos y decimales"
        Me.lblOpcionesTaspalacifra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.lblOpcionesTaspalacifra.Location = New System.Drawing.Point(0, 702)
        Me.lblOpcionesTaspalacifra.Size = New System.Drawing.Size(640, 26)
        Me.chk1UtilizaImpuestoCalculado.Name = "chk1UtilizaImpuestoCalculado"
        Me.lcichk1UtilizaImpuestoCalculado.Name = "lcichk1UtilizaImpuestoCalculado"
        Me.lcichk1UtilizaImpuestoCalculado.Control = Me.chk1UtilizaImpuestoCalculado
        Me.lcichk1UtilizaImpuestoCalculado.Text = "Impuesto calculado"
        Me.lcichk1UtilizaImpuestoCalculado.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1UtilizaImpuestoCalculado.Location = New System.Drawing.Point(0, 728)
        Me.lcichk1UtilizaImpuestoCalculado.Size = New System.Drawing.Size(640, 26)
        Me.chk1LimiteDecimales.Name = "chk1LimiteDecimales"
        Me.lcichk1LimiteDecimales.Name = "lcichk1LimiteDecimales"
        Me.lcichk1LimiteDecimales.Control = Me.chk1LimiteDecimales
        Me.lcichk1LimiteDecimales.Text = "Limitar decimales"
        Me.lcichk1LimiteDecimales.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1LimiteDecimales.Location = New System.Drawing.Point(0, 754)
        Me.lcichk1LimiteDecimales.Size = New System.Drawing.Size(640, 26)
        Me.txt1LimiteDecimales.Name = "txt1LimiteDecimales"
        Me.lcitxt1LimiteDecimales.Name = "lcitxt1LimiteDecimales"
        Me.lcitxt1LimiteDecimales.Control = Me.txt1LimiteDecimales
        Me.lcitxt1LimiteDecimales.Text = "Límite de decimales"
        Me.lcitxt1LimiteDecimales.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1LimiteDecimales.Location = New System.Drawing.Point(0, 780)
        Me.lcitxt1LimiteDecimales.Size = New System.Drawing.Size(640, 26)
        Me.txtServidorBackup.Name = "txtServidorBackup"
        Me.lcitxtServidorBackup.Name = "lcitxtServidorBackup"
        Me.lcitxtServidorBackup.Control = Me.txtServidorBackup
        Me.lcitxtServidorBackup.Text = "Servidor de respaldo"
        Me.lcitxtServidorBackup.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtServidorBackup.Location = New System.Drawing.Point(0, 806)
        Me.lcitxtServidorBackup.Size = New System.Drawing.Size(640, 26)
        Me.txtNumIntentosBackup.Name = "txtNumIntentosBackup"
        Me.lcitxtNumIntentosBackup.Name = "lcitxtNumIntentosBackup"
        Me.lcitxtNumIntentosBackup.Control = Me.txtNumIntentosBackup
        Me.lcitxtNumIntentosBackup.Text = "Intentos de respaldo"
        Me.lcitxtNumIntentosBackup.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtNumIntentosBackup.Location = New System.Drawing.Point(0, 832)
        Me.lcitxtNumIntentosBackup.Size = New System.Drawing.Size(640, 26)
        Me.chkProveedorUsaServicio.Name = "chkProveedorUsaServicio"
        Me.lcichkProveedorUsaServicio.Name = "lcichkProveedorUsaServicio"
        Me.lcichkProveedorUsaServicio.Control = Me.chkProveedorUsaServicio
        Me.lcichkProveedorUsaServicio.Text = "El proveedor usa el servicio"
        Me.lcichkProveedorUsaServicio.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichkProveedorUsaServicio.Location = New System.Drawing.Point(0, 858)
        Me.lcichkProveedorUsaServicio.Size = New System.Drawing.Size(640, 26)
        Me.lse.Name = "lse"
        Me.lcilse.Name = "lcilse"
        Me.lcilse.Control = Me.lse
        Me.lcilse.Text = "Vista del proveedor"
        Me.lcilse.TextSize = New System.Drawing.Size(260, 13)
        Me.lcilse.Location = New System.Drawing.Point(0, 884)
        Me.lcilse.Size = New System.Drawing.Size(640, 26)
        Me.lseProveedorImpuestos.Name = "lseProveedorImpuestos"
        Me.lcilseProveedorImpuestos.Name = "lcilseProveedorImpuestos"
        Me.lcilseProveedorImpuestos.Control = Me.lseProveedorImpuestos
        Me.lcilseProveedorImpuestos.Text = "Libro de impuestos del proveedor"
        Me.lcilseProveedorImpuestos.TextSize = New System.Drawing.Size(260, 13)
        Me.lcilseProveedorImpuestos.Location = New System.Drawing.Point(0, 910)
        Me.lcilseProveedorImpuestos.Size = New System.Drawing.Size(640, 26)
        Me.lseProveedorConceptos.Name = "lseProveedorConceptos"
        Me.lcilseProveedorConceptos.Name = "lcilseProveedorConceptos"
        Me.lcilseProveedorConceptos.Control = Me.lseProveedorConceptos
        Me.lcilseProveedorConceptos.Text = "Libro de conceptos del proveedor"
        Me.lcilseProveedorConceptos.TextSize = New System.Drawing.Size(260, 13)
        Me.lcilseProveedorConceptos.Location = New System.Drawing.Point(0, 936)
        Me.lcilseProveedorConceptos.Size = New System.Drawing.Size(640, 26)
        Me.chk1UsaConfirmacion.Name = "chk1UsaConfirmacion"
        Me.lcichk1UsaConfirmacion.Name = "lcichk1UsaConfirmacion"
        Me.lcichk1UsaConfirmacion.Control = Me.chk1UsaConfirmacion
        Me.lcichk1UsaConfirmacion.Text = "Revisar y confirmar el emisor"
        Me.lcichk1UsaConfirmacion.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1UsaConfirmacion.Location = New System.Drawing.Point(0, 962)
        Me.lcichk1UsaConfirmacion.Size = New System.Drawing.Size(640, 26)
        Me.txtConfiguracion29.Name = "txtConfiguracion29"
        Me.lcitxtConfiguracion29.Name = "lcitxtConfiguracion29"
        Me.lcitxtConfiguracion29.Control = Me.txtConfiguracion29
        Me.lcitxtConfiguracion29.Text = "Configuración 29"
        Me.lcitxtConfiguracion29.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtConfiguracion29.Location = New System.Drawing.Point(0, 988)
        Me.lcitxtConfiguracion29.Size = New System.Drawing.Size(640, 26)
        Me.txtConfiguracion30.Name = "txtConfiguracion30"
        Me.lcitxtConfiguracion30.Name = "lcitxtConfiguracion30"
        Me.lcitxtConfiguracion30.Control = Me.txtConfiguracion30
        Me.lcitxtConfiguracion30.Text = "Configuración 30"
        Me.lcitxtConfiguracion30.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtConfiguracion30.Location = New System.Drawing.Point(0, 1014)
        Me.lcitxtConfiguracion30.Size = New System.Drawing.Size(640, 26)
        Me.txtConfiguracion31.Name = "txtConfiguracion31"
        Me.lcitxtConfiguracion31.Name = "lcitxtConfiguracion31"
        Me.lcitxtConfiguracion31.Control = Me.txtConfiguracion31
        Me.lcitxtConfiguracion31.Text = "Configuración 31"
        Me.lcitxtConfiguracion31.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtConfiguracion31.Location = New System.Drawing.Point(0, 1040)
        Me.lcitxtConfiguracion31.Size = New System.Drawing.Size(640, 26)
        Me.chk1Pagobservador.Name = "chk1Pagobservador"
        Me.lcichk1Pagobservador.Name = "lcichk1Pagobservador"
        Me.lcichk1Pagobservador.Control = Me.chk1Pagobservador
        Me.lcichk1Pagobservador.Text = "Pago observador"
        Me.lcichk1Pagobservador.TextSize = New System.Drawing.Size(260, 13)
        Me.lcichk1Pagobservador.Location = New System.Drawing.Point(0, 1066)
        Me.lcichk1Pagobservador.Size = New System.Drawing.Size(640, 26)
        Me.cmb1CorreoPersona.Name = "cmb1CorreoPersona"
        Me.lcicmb1CorreoPersona.Name = "lcicmb1CorreoPersona"
        Me.lcicmb1CorreoPersona.Control = Me.cmb1CorreoPersona
        Me.lcicmb1CorreoPersona.Text = "Plantilla de correo (validación interna)"
        Me.lcicmb1CorreoPersona.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicmb1CorreoPersona.Location = New System.Drawing.Point(0, 1092)
        Me.lcicmb1CorreoPersona.Size = New System.Drawing.Size(640, 26)
        Me.cmbDefaultTplMail.Name = "cmbDefaultTplMail"
        Me.lcicmbDefaultTplMail.Name = "lcicmbDefaultTplMail"
        Me.lcicmbDefaultTplMail.Control = Me.cmbDefaultTplMail
        Me.lcicmbDefaultTplMail.Text = "Plantilla de correo predeterminada"
        Me.lcicmbDefaultTplMail.TextSize = New System.Drawing.Size(260, 13)
        Me.lcicmbDefaultTplMail.Location = New System.Drawing.Point(0, 1118)
        Me.lcicmbDefaultTplMail.Size = New System.Drawing.Size(640, 26)
        Me.lsecmbCuentaPagoDefault.Name = "lsecmbCuentaPagoDefault"
        Me.lcilsecmbCuentaPagoDefault.Name = "lcilsecmbCuentaPagoDefault"
        Me.lcilsecmbCuentaPagoDefault.Control = Me.lsecmbCuentaPagoDefault
        Me.lcilsecmbCuentaPagoDefault.Text = "Cuenta de pago predeterminada"
        Me.lcilsecmbCuentaPagoDefault.TextSize = New System.Drawing.Size(260, 13)
        Me.lcilsecmbCuentaPagoDefault.Location = New System.Drawing.Point(0, 1144)
        Me.lcilsecmbCuentaPagoDefault.Size = New System.Drawing.Size(640, 26)
        Me.txt1Subjetc.Name = "txt1Subjetc"
        Me.lcitxt1Subjetc.Name = "lcitxt1Subjetc"
        Me.lcitxt1Subjetc.Control = Me.txt1Subjetc
        Me.lcitxt1Subjetc.Text = "Asunto del correo"
        Me.lcitxt1Subjetc.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1Subjetc.Location = New System.Drawing.Point(0, 1170)
        Me.lcitxt1Subjetc.Size = New System.Drawing.Size(640, 26)
        Me.lblRepresentacionImpresa.Name = "lblRepresentacionImpresa"
        Me.lblRepresentacionImpresa.Text = "Representación impresa"
        Me.lblRepresentacionImpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.lblRepresentacionImpresa.Location = New System.Drawing.Point(0, 1196)
        Me.lblRepresentacionImpresa.Size = New System.Drawing.Size(640, 26)
        Me.jte.Name = "jte"
        Me.jtf.Name = "jtf"
        Me.jtf.Control = Me.jte
        Me.jtf.Text = "Serie de pagos"
        Me.jtf.TextSize = New System.Drawing.Size(260, 13)
        Me.jtf.Location = New System.Drawing.Point(0, 1222)
        Me.jtf.Size = New System.Drawing.Size(640, 26)
        Me.jtg.Name = "jtg"
        Me.jth.Name = "jth"
        Me.jth.Control = Me.jtg
        Me.jth.Text = "Tipo de pago de los clientes"
        Me.jth.TextSize = New System.Drawing.Size(260, 13)
        Me.jth.Location = New System.Drawing.Point(0, 1248)
        Me.jth.Size = New System.Drawing.Size(640, 26)
        Me.jti.Name = "jti"
        Me.jtj.Name = "jtj"
        Me.jtj.Control = Me.jti
        Me.jtj.Text = "Correos de pagos"
        Me.jtj.TextSize = New System.Drawing.Size(260, 13)
        Me.jtj.Location = New System.Drawing.Point(0, 1274)
        Me.jtj.Size = New System.Drawing.Size(640, 26)
        Me.txHab.Name = "txHab"
        Me.lcitxHab.Name = "lcitxHab"
        Me.lcitxHab.Control = Me.txHab
        Me.lcitxHab.Text = "Contabilizar CxC automáticamente"
        Me.lcitxHab.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxHab.Location = New System.Drawing.Point(0, 1300)
        Me.lcitxHab.Size = New System.Drawing.Size(640, 26)
        Me.btnActualizarCatalogoSat.Name = "btnActualizarCatalogoSat"
        Me.btnActualizarCatalogoSat.Text = "Actualizar catálogos del SAT"
        Me.lcibtnActualizarCatalogoSat.Name = "lcibtnActualizarCatalogoSat"
        Me.lcibtnActualizarCatalogoSat.Control = Me.btnActualizarCatalogoSat
        Me.lcibtnActualizarCatalogoSat.Text = "Actualizar catálogos del SAT"
        Me.lcibtnActualizarCatalogoSat.TextSize = New System.Drawing.Size(260, 13)
        Me.lcibtnActualizarCatalogoSat.Location = New System.Drawing.Point(0, 1326)
        Me.lcibtnActualizarCatalogoSat.Size = New System.Drawing.Size(640, 26)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.lcibtnOpenFolder.Name = "lcibtnOpenFolder"
        Me.lcibtnOpenFolder.Control = Me.btnOpenFolder
        Me.lcibtnOpenFolder.Text = "Carpeta"
        Me.lcibtnOpenFolder.TextSize = New System.Drawing.Size(260, 13)
        Me.lcibtnOpenFolder.Location = New System.Drawing.Point(0, 1352)
        Me.lcibtnOpenFolder.Size = New System.Drawing.Size(640, 26)
        Me.txtCuentaContableDeIva.Name = "txtCuentaContableDeIva"
        Me.lcitxtCuentaContableDeIva.Name = "lcitxtCuentaContableDeIva"
        Me.lcitxtCuentaContableDeIva.Control = Me.txtCuentaContableDeIva
        Me.lcitxtCuentaContableDeIva.Text = "Cuenta contable de IVA"
        Me.lcitxtCuentaContableDeIva.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtCuentaContableDeIva.Location = New System.Drawing.Point(0, 1378)
        Me.lcitxtCuentaContableDeIva.Size = New System.Drawing.Size(640, 26)
        Me.txtCFDIcertificadoSAT.Name = "txtCFDIcertificadoSAT"
        Me.lcitxtCFDIcertificadoSAT.Name = "lcitxtCFDIcertificadoSAT"
        Me.lcitxtCFDIcertificadoSAT.Control = Me.txtCFDIcertificadoSAT
        Me.lcitxtCFDIcertificadoSAT.Text = "Certificado del SAT"
        Me.lcitxtCFDIcertificadoSAT.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtCFDIcertificadoSAT.Location = New System.Drawing.Point(0, 1404)
        Me.lcitxtCFDIcertificadoSAT.Size = New System.Drawing.Size(640, 26)
        Me.txtCFDIcertificadoSAT1.Name = "txtCFDIcertificadoSAT1"
        Me.lcitxtCFDIcertificadoSAT1.Name = "lcitxtCFDIcertificadoSAT1"
        Me.lcitxtCFDIcertificadoSAT1.Control = Me.txtCFDIcertificadoSAT1
        Me.lcitxtCFDIcertificadoSAT1.Text = "Certificado del SAT de las consultas"
        Me.lcitxtCFDIcertificadoSAT1.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtCFDIcertificadoSAT1.Location = New System.Drawing.Point(0, 1430)
        Me.lcitxtCFDIcertificadoSAT1.Size = New System.Drawing.Size(640, 26)
        Me.txtDiasAplicarPagos.Name = "txtDiasAplicarPagos"
        Me.lcitxtDiasAplicarPagos.Name = "lcitxtDiasAplicarPagos"
        Me.lcitxtDiasAplicarPagos.Control = Me.txtDiasAplicarPagos
        Me.lcitxtDiasAplicarPagos.Text = "Días para aplicar pagos"
        Me.lcitxtDiasAplicarPagos.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtDiasAplicarPagos.Location = New System.Drawing.Point(0, 1456)
        Me.lcitxtDiasAplicarPagos.Size = New System.Drawing.Size(640, 26)
        Me.txtFeeUsuarioExtra.Name = "txtFeeUsuarioExtra"
        Me.lcitxtFeeUsuarioExtra.Name = "lcitxtFeeUsuarioExtra"
        Me.lcitxtFeeUsuarioExtra.Control = Me.txtFeeUsuarioExtra
        Me.lcitxtFeeUsuarioExtra.Text = "Cuota por usuario extra"
        Me.lcitxtFeeUsuarioExtra.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtFeeUsuarioExtra.Location = New System.Drawing.Point(0, 1482)
        Me.lcitxtFeeUsuarioExtra.Size = New System.Drawing.Size(640, 26)
        Me.txtFolioInicial.Name = "txtFolioInicial"
        Me.lcitxtFolioInicial.Name = "lcitxtFolioInicial"
        Me.lcitxtFolioInicial.Control = Me.txtFolioInicial
        Me.lcitxtFolioInicial.Text = "Folio inicial"
        Me.lcitxtFolioInicial.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtFolioInicial.Location = New System.Drawing.Point(0, 1508)
        Me.lcitxtFolioInicial.Size = New System.Drawing.Size(640, 26)
        Me.txtFolioFinal.Name = "txtFolioFinal"
        Me.lcitxtFolioFinal.Name = "lcitxtFolioFinal"
        Me.lcitxtFolioFinal.Control = Me.txtFolioFinal
        Me.lcitxtFolioFinal.Text = "Folio final"
        Me.lcitxtFolioFinal.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtFolioFinal.Location = New System.Drawing.Point(0, 1534)
        Me.lcitxtFolioFinal.Size = New System.Drawing.Size(640, 26)
        Me.txtProximoFolio.Name = "txtProximoFolio"
        Me.lcitxtProximoFolio.Name = "lcitxtProximoFolio"
        Me.lcitxtProximoFolio.Control = Me.txtProximoFolio
        Me.lcitxtProximoFolio.Text = "Próximo folio"
        Me.lcitxtProximoFolio.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtProximoFolio.Location = New System.Drawing.Point(0, 1560)
        Me.lcitxtProximoFolio.Size = New System.Drawing.Size(640, 26)
        Me.txtCadenaOriginal.Name = "txtCadenaOriginal"
        Me.lcitxtCadenaOriginal.Name = "lcitxtCadenaOriginal"
        Me.lcitxtCadenaOriginal.Control = Me.txtCadenaOriginal
        Me.lcitxtCadenaOriginal.Text = "Cadena original"
        Me.lcitxtCadenaOriginal.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtCadenaOriginal.Location = New System.Drawing.Point(0, 1586)
        Me.lcitxtCadenaOriginal.Size = New System.Drawing.Size(640, 26)
        Me.txtEstilo.Name = "txtEstilo"
        Me.lcitxtEstilo.Name = "lcitxtEstilo"
        Me.lcitxtEstilo.Control = Me.txtEstilo
        Me.lcitxtEstilo.Text = "Hoja de estilo"
        Me.lcitxtEstilo.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtEstilo.Location = New System.Drawing.Point(0, 1612)
        Me.lcitxtEstilo.Size = New System.Drawing.Size(640, 26)
        Me.txtSerieFacturas.Name = "txtSerieFacturas"
        Me.lcitxtSerieFacturas.Name = "lcitxtSerieFacturas"
        Me.lcitxtSerieFacturas.Control = Me.txtSerieFacturas
        Me.lcitxtSerieFacturas.Text = "Serie de facturas"
        Me.lcitxtSerieFacturas.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtSerieFacturas.Location = New System.Drawing.Point(0, 1638)
        Me.lcitxtSerieFacturas.Size = New System.Drawing.Size(640, 26)
        Me.txtSucursalId.Name = "txtSucursalId"
        Me.lcitxtSucursalId.Name = "lcitxtSucursalId"
        Me.lcitxtSucursalId.Control = Me.txtSucursalId
        Me.lcitxtSucursalId.Text = "Sucursal"
        Me.lcitxtSucursalId.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtSucursalId.Location = New System.Drawing.Point(0, 1664)
        Me.lcitxtSucursalId.Size = New System.Drawing.Size(640, 26)
        Me.txtCorreoCfdi.Name = "txtCorreoCfdi"
        Me.lcitxtCorreoCfdi.Name = "lcitxtCorreoCfdi"
        Me.lcitxtCorreoCfdi.Control = Me.txtCorreoCfdi
        Me.lcitxtCorreoCfdi.Text = "Correo de los CFDI"
        Me.lcitxtCorreoCfdi.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtCorreoCfdi.Location = New System.Drawing.Point(0, 1690)
        Me.lcitxtCorreoCfdi.Size = New System.Drawing.Size(640, 26)
        Me.txMailCopia.Name = "txMailCopia"
        Me.lcitxMailCopia.Name = "lcitxMailCopia"
        Me.lcitxMailCopia.Control = Me.txMailCopia
        Me.lcitxMailCopia.Text = "Correo de copia"
        Me.lcitxMailCopia.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxMailCopia.Location = New System.Drawing.Point(0, 1716)
        Me.lcitxMailCopia.Size = New System.Drawing.Size(640, 26)
        Me.spinNumberToGetReady.Name = "spinNumberToGetReady"
        Me.lcispinNumberToGetReady.Name = "lcispinNumberToGetReady"
        Me.lcispinNumberToGetReady.Control = Me.spinNumberToGetReady
        Me.lcispinNumberToGetReady.Text = "Comprobantes por preparar"
        Me.lcispinNumberToGetReady.TextSize = New System.Drawing.Size(260, 13)
        Me.lcispinNumberToGetReady.Location = New System.Drawing.Point(0, 1742)
        Me.lcispinNumberToGetReady.Size = New System.Drawing.Size(640, 26)
        Me.nudDiasSinActividad.Name = "nudDiasSinActividad"
        Me.lcinudDiasSinActividad.Name = "lcinudDiasSinActividad"
        Me.lcinudDiasSinActividad.Control = Me.nudDiasSinActividad
        Me.lcinudDiasSinActividad.Text = "Días sin actividad"
        Me.lcinudDiasSinActividad.TextSize = New System.Drawing.Size(260, 13)
        Me.lcinudDiasSinActividad.Location = New System.Drawing.Point(0, 1768)
        Me.lcinudDiasSinActividad.Size = New System.Drawing.Size(640, 26)
        Me.nudCFDIMaxDescargas.Name = "nudCFDIMaxDescargas"
        Me.lcinudCFDIMaxDescargas.Name = "lcinudCFDIMaxDescargas"
        Me.lcinudCFDIMaxDescargas.Control = Me.nudCFDIMaxDescargas
        Me.lcinudCFDIMaxDescargas.Text = "Máximo de descargas de CFDI"
        Me.lcinudCFDIMaxDescargas.TextSize = New System.Drawing.Size(260, 13)
        Me.lcinudCFDIMaxDescargas.Location = New System.Drawing.Point(0, 1794)
        Me.lcinudCFDIMaxDescargas.Size = New System.Drawing.Size(640, 26)
        Me.txtProjectCode.Name = "txtProjectCode"
        Me.lcitxtProjectCode.Name = "lcitxtProjectCode"
        Me.lcitxtProjectCode.Control = Me.txtProjectCode
        Me.lcitxtProjectCode.Text = "Código del proyecto"
        Me.lcitxtProjectCode.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxtProjectCode.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtProjectCode.Size = New System.Drawing.Size(640, 26)
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.lciButtonEdit1.Name = "lciButtonEdit1"
        Me.lciButtonEdit1.Control = Me.ButtonEdit1
        Me.lciButtonEdit1.Text = "Proyecto"
        Me.lciButtonEdit1.TextSize = New System.Drawing.Size(260, 13)
        Me.lciButtonEdit1.Location = New System.Drawing.Point(0, 26)
        Me.lciButtonEdit1.Size = New System.Drawing.Size(640, 26)
        Me.txt1eIdproject.Name = "txt1eIdproject"
        Me.lcitxt1eIdproject.Name = "lcitxt1eIdproject"
        Me.lcitxt1eIdproject.Control = Me.txt1eIdproject
        Me.lcitxt1eIdproject.Text = "Proyecto del historial"
        Me.lcitxt1eIdproject.TextSize = New System.Drawing.Size(260, 13)
        Me.lcitxt1eIdproject.Location = New System.Drawing.Point(0, 52)
        Me.lcitxt1eIdproject.Size = New System.Drawing.Size(640, 26)
        Me.cbxProyectos.Name = "cbxProyectos"
        Me.lciProyectos.Name = "lciProyectos"
        Me.lciProyectos.Control = Me.cbxProyectos
        Me.lciProyectos.Text = "Proyecto a validar"
        Me.lciProyectos.TextSize = New System.Drawing.Size(260, 13)
        Me.lciProyectos.Location = New System.Drawing.Point(0, 78)
        Me.lciProyectos.Size = New System.Drawing.Size(640, 26)
        Me.lciProyectos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControl1 (Propiedades)
        '
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcicboVersionCFDI, Me.lcicboModoinicioImport, Me.lcicom1eModoTimbrado, Me.jtl, Me.lcibtnActualizarCatalogoHamptonFEEXML, Me.lcicboFeedBackPorcessValNet, Me.lcitt1eAmbienteTimbrado, Me.lcitt1IniPreimp, Me.lcicbo1eInicioLecturas, Me.lcitxt1eDispositivoLecturas, Me.lcitxt1UrlManifiesto, Me.lciChecar_regimen, Me.lcicboUtilizaComplemento1, Me.lciUtilizaIngresosComplemento1, Me.lcichk1ActDesactCatProdServ, Me.lcichk1DemoImport, Me.lcitte1DemoRemit, Me.lcitte1Demodest, Me.lcichk1Demoimpuestos, Me.lcichk1EnviaCorreoAutomatico, Me.lcichk1EnviaTodo, Me.lcichk1ImprimeTodo, Me.lcichk1CierreDiarioActivo, Me.lcichk1eMantieneNombre, Me.lcichk1eEnviacorreoCC, Me.jsz, Me.lcitxt1RegFiscalMatriz, Me.lblOpcionesTaspalacifra, Me.lcichk1UtilizaImpuestoCalculado, Me.lcichk1LimiteDecimales, Me.lcitxt1LimiteDecimales, Me.lcitxtServidorBackup, Me.lcitxtNumIntentosBackup, Me.lcichkProveedorUsaServicio, Me.lcilse, Me.lcilseProveedorImpuestos, Me.lcilseProveedorConceptos, Me.lcichk1UsaConfirmacion, Me.lcitxtConfiguracion29, Me.lcitxtConfiguracion30, Me.lcitxtConfiguracion31, Me.lcichk1Pagobservador, Me.lcicmb1CorreoPersona, Me.lcicmbDefaultTplMail, Me.lcilsecmbCuentaPagoDefault, Me.lcitxt1Subjetc, Me.lblRepresentacionImpresa, Me.jtf, Me.jth, Me.jtj, Me.lcitxHab, Me.lcibtnActualizarCatalogoSat, Me.lcibtnOpenFolder, Me.lcitxtCuentaContableDeIva, Me.lcitxtCFDIcertificadoSAT, Me.lcitxtCFDIcertificadoSAT1, Me.lcitxtDiasAplicarPagos, Me.lcitxtFeeUsuarioExtra, Me.lcitxtFolioInicial, Me.lcitxtFolioFinal, Me.lcitxtProximoFolio, Me.lcitxtCadenaOriginal, Me.lcitxtEstilo, Me.lcitxtSerieFacturas, Me.lcitxtSucursalId, Me.lcitxtCorreoCfdi, Me.lcitxMailCopia, Me.lcispinNumberToGetReady, Me.lcinudDiasSinActividad, Me.lcinudCFDIMaxDescargas})
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        '
        'LayoutControl2 (Asociar proyectos)
        '
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtProjectCode, Me.lciButtonEdit1, Me.lcitxt1eIdproject, Me.lciProyectos})
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Name = "LayoutControl2"
        '
        'xtraTab
        '
        Me.xtpPropiedades.Name = "xtpPropiedades"
        Me.xtpPropiedades.Text = "Propiedades"
        Me.xtpPropiedades.Controls.Add(Me.LayoutControl1)
        Me.xtpAsociarProyectos.Name = "xtpAsociarProyectos"
        Me.xtpAsociarProyectos.Text = "Asociar proyectos"
        Me.xtpAsociarProyectos.Controls.Add(Me.LayoutControl2)
        Me.xtraTab.Name = "xtraTab"
        Me.xtraTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtraTab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpPropiedades, Me.xtpAsociarProyectos})
        Me.ClientPanel.Controls.Add(Me.xtraTab)
        '
        'xFEC670011
        '
        Me.ClientSize = New System.Drawing.Size(760, 640)
        Me.Name = "xFEC670011"
        Me.Text = "Configuración de eFacturas"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
