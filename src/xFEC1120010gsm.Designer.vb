Partial Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents cud As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cug As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cui As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cul As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cum As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cun As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cut As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cux As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cuz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cva As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cve As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cvz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cws As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cww As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cwz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cxa As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents cltozClientes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumCtaCheAffBen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorResidenciaFiscal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorNumRegIdTrib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceCtaOrdenante As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceRfcCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceFechaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcbFormaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceTipoCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceDocRelacionado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceNumOperacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents leeRFCEmisorCtaOrdenante As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceNomBancoOrdExt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceRFCEmisorCtaBene As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceCtaBeneficiario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceTipoCadenaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceCertPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceSelloPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lceSelloDigitalPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdvFacturas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clmTipoCambioDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmMonedaDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdDocumentosRelacionados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colImpSaldoInsoluto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpSaldoAnt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtMonedaP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTipoCambioP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents colTipoCambioDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCambioFactura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpPagado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCuentaPago As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtCtaBeneficiario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFormaDePagoP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMonto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumOperacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRfcEmisorCtaOrd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomBancoOrdExt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCtaOrdenante As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRfcEmisorCtaBen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipoCadPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCertPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCadPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSelloPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _DoctoPagoGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _TipoCambioEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _TotalTrasladosSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _FechaEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _DoctoPagoGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _MonedaDRGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _TipoCambioDRGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _ComboAplCodigo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _MonedaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _NumCuentaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvNotas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcNotas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTOTALCAMBIO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTOTALCAMBIO1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _TipoOperacionTC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _TipoCambioOperacionTC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGrabar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.lcbMoneda = New DevExpress.XtraEditors.ButtonEdit()
        Me.lupClaveSubCuenta = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.rlkvEfectoComprobanteFiscal = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.lcbCtaBeneficiario = New DevExpress.XtraEditors.ButtonEdit()
        Me.lcbCtaOrdenante = New DevExpress.XtraEditors.ButtonEdit()
        Me.lceNomBanco = New DevExpress.XtraEditors.TextEdit()
        Me.SplashScreenManager2 = New DevExpress.XtraSplashScreen.SplashScreenManager()
        Me.dao = New DevExpress.XtraSplashScreen.SplashScreenManager()
        Me.daq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cltozClientes = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumCtaCheAffBen = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorResidenciaFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorNumRegIdTrib = New DevExpress.XtraEditors.TextEdit()
        Me.lceCtaOrdenante = New DevExpress.XtraEditors.TextEdit()
        Me.lceRfcCliente = New DevExpress.XtraEditors.TextEdit()
        Me.lceFechaPago = New DevExpress.XtraEditors.TextEdit()
        Me.lcbFormaPago = New DevExpress.XtraEditors.TextEdit()
        Me.lceTipoCambio = New DevExpress.XtraEditors.TextEdit()
        Me.lceDocRelacionado = New DevExpress.XtraEditors.TextEdit()
        Me.lceNumOperacion = New DevExpress.XtraEditors.TextEdit()
        Me.leeRFCEmisorCtaOrdenante = New DevExpress.XtraEditors.TextEdit()
        Me.lceNomBancoOrdExt = New DevExpress.XtraEditors.TextEdit()
        Me.lceRFCEmisorCtaBene = New DevExpress.XtraEditors.TextEdit()
        Me.lceCtaBeneficiario = New DevExpress.XtraEditors.TextEdit()
        Me.lceTipoCadenaPago = New DevExpress.XtraEditors.TextEdit()
        Me.lceCertPago = New DevExpress.XtraEditors.TextEdit()
        Me.lceSelloPago = New DevExpress.XtraEditors.TextEdit()
        Me.lceSelloDigitalPago = New DevExpress.XtraEditors.TextEdit()
        Me.clmTipoCambioDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmMonedaDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpSaldoInsoluto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpSaldoAnt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtMonedaP = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTipoCambioP = New DevExpress.XtraEditors.ButtonEdit()
        Me.colTipoCambioDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCambioFactura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpPagado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCuentaPago = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtCtaBeneficiario = New DevExpress.XtraEditors.TextEdit()
        Me.txtFechaPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtFormaDePagoP = New DevExpress.XtraEditors.TextEdit()
        Me.txtMonto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumOperacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtRfcEmisorCtaOrd = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomBancoOrdExt = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaOrdenante = New DevExpress.XtraEditors.TextEdit()
        Me.txtRfcEmisorCtaBen = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoCadPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtCertPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtCadPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtSelloPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtRFC = New DevExpress.XtraEditors.TextEdit()
        Me._DoctoPagoGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._TipoCambioEdit = New DevExpress.XtraEditors.TextEdit()
        Me._TotalTrasladosSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me._FechaEdit = New DevExpress.XtraEditors.DateEdit()
        Me._DoctoPagoGridControl = New DevExpress.XtraGrid.GridControl()
        Me._MonedaDRGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._TipoCambioDRGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me._ComboAplCodigo = New DevExpress.XtraEditors.LookUpEdit()
        Me._MonedaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._NumCuentaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.gcNotas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTOTALCAMBIO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTOTALCAMBIO1 = New DevExpress.XtraEditors.TextEdit()
        Me._TipoOperacionTC = New DevExpress.XtraEditors.TextEdit()
        Me._TipoCambioOperacionTC = New DevExpress.XtraEditors.TextEdit()
        Me.btnGrabar = New DevExpress.XtraBars.BarButtonItem()
        Me.SuspendLayout()
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroup1)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.RibbonPage1)
        Me.btnGrabar.Caption = "Aceptar"
        Me.btnGrabar.Name = "btnGrabar"
        Me.RibbonControl.Items.Add(Me.btnGrabar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGrabar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.lcbMoneda.Name = "lcbMoneda"
        Me.LayoutControl1.Controls.Add(Me.lcbMoneda)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lcbMoneda, .Text = "Moneda", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.lcbCtaBeneficiario.Name = "lcbCtaBeneficiario"
        Me.LayoutControl1.Controls.Add(Me.lcbCtaBeneficiario)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lcbCtaBeneficiario, .Text = "CtaBeneficiario", .Location = New System.Drawing.Point(440, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.lcbCtaOrdenante.Name = "lcbCtaOrdenante"
        Me.LayoutControl1.Controls.Add(Me.lcbCtaOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lcbCtaOrdenante, .Text = "CtaOrdenante", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.lceNomBanco.Name = "lceNomBanco"
        Me.LayoutControl1.Controls.Add(Me.lceNomBanco)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceNomBanco, .Text = "NomBanco", .Location = New System.Drawing.Point(440, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.cltozClientes.Name = "cltozClientes"
        Me.LayoutControl1.Controls.Add(Me.cltozClientes)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cltozClientes, .Text = "cltozClientes", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNumCtaCheAffBen.Name = "txtNumCtaCheAffBen"
        Me.LayoutControl1.Controls.Add(Me.txtNumCtaCheAffBen)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNumCtaCheAffBen, .Text = "NumCtaCheAffBen", .Location = New System.Drawing.Point(440, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorResidenciaFiscal.Name = "txtReceptorResidenciaFiscal"
        Me.LayoutControl1.Controls.Add(Me.txtReceptorResidenciaFiscal)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorResidenciaFiscal, .Text = "ReceptorResidenciaFiscal", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorNumRegIdTrib.Name = "txtReceptorNumRegIdTrib"
        Me.LayoutControl1.Controls.Add(Me.txtReceptorNumRegIdTrib)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorNumRegIdTrib, .Text = "ReceptorNumRegIdTrib", .Location = New System.Drawing.Point(440, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.lceCtaOrdenante.Name = "lceCtaOrdenante"
        Me.LayoutControl1.Controls.Add(Me.lceCtaOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceCtaOrdenante, .Text = "CtaOrdenante", .Location = New System.Drawing.Point(0, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.lceRfcCliente.Name = "lceRfcCliente"
        Me.LayoutControl1.Controls.Add(Me.lceRfcCliente)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceRfcCliente, .Text = "RfcCliente", .Location = New System.Drawing.Point(440, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.lceFechaPago.Name = "lceFechaPago"
        Me.LayoutControl1.Controls.Add(Me.lceFechaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceFechaPago, .Text = "FechaPago", .Location = New System.Drawing.Point(0, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.lcbFormaPago.Name = "lcbFormaPago"
        Me.LayoutControl1.Controls.Add(Me.lcbFormaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lcbFormaPago, .Text = "FormaPago", .Location = New System.Drawing.Point(440, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.lceTipoCambio.Name = "lceTipoCambio"
        Me.LayoutControl1.Controls.Add(Me.lceTipoCambio)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceTipoCambio, .Text = "TipoCambio", .Location = New System.Drawing.Point(0, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.lceDocRelacionado.Name = "lceDocRelacionado"
        Me.LayoutControl1.Controls.Add(Me.lceDocRelacionado)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceDocRelacionado, .Text = "DocRelacionado", .Location = New System.Drawing.Point(440, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.lceNumOperacion.Name = "lceNumOperacion"
        Me.LayoutControl1.Controls.Add(Me.lceNumOperacion)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceNumOperacion, .Text = "NumOperacion", .Location = New System.Drawing.Point(0, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.leeRFCEmisorCtaOrdenante.Name = "leeRFCEmisorCtaOrdenante"
        Me.LayoutControl1.Controls.Add(Me.leeRFCEmisorCtaOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.leeRFCEmisorCtaOrdenante, .Text = "RFCEmisorCtaOrdenante", .Location = New System.Drawing.Point(440, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.lceNomBancoOrdExt.Name = "lceNomBancoOrdExt"
        Me.LayoutControl1.Controls.Add(Me.lceNomBancoOrdExt)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceNomBancoOrdExt, .Text = "NomBancoOrdExt", .Location = New System.Drawing.Point(0, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.lceRFCEmisorCtaBene.Name = "lceRFCEmisorCtaBene"
        Me.LayoutControl1.Controls.Add(Me.lceRFCEmisorCtaBene)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceRFCEmisorCtaBene, .Text = "RFCEmisorCtaBene", .Location = New System.Drawing.Point(440, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.lceCtaBeneficiario.Name = "lceCtaBeneficiario"
        Me.LayoutControl1.Controls.Add(Me.lceCtaBeneficiario)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceCtaBeneficiario, .Text = "CtaBeneficiario", .Location = New System.Drawing.Point(0, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.lceTipoCadenaPago.Name = "lceTipoCadenaPago"
        Me.LayoutControl1.Controls.Add(Me.lceTipoCadenaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceTipoCadenaPago, .Text = "TipoCadenaPago", .Location = New System.Drawing.Point(440, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.lceCertPago.Name = "lceCertPago"
        Me.LayoutControl1.Controls.Add(Me.lceCertPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceCertPago, .Text = "CertPago", .Location = New System.Drawing.Point(0, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.lceSelloPago.Name = "lceSelloPago"
        Me.LayoutControl1.Controls.Add(Me.lceSelloPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceSelloPago, .Text = "SelloPago", .Location = New System.Drawing.Point(440, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.lceSelloDigitalPago.Name = "lceSelloDigitalPago"
        Me.LayoutControl1.Controls.Add(Me.lceSelloDigitalPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.lceSelloDigitalPago, .Text = "SelloDigitalPago", .Location = New System.Drawing.Point(0, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.txtMonedaP.Name = "txtMonedaP"
        Me.LayoutControl1.Controls.Add(Me.txtMonedaP)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtMonedaP, .Text = "MonedaP", .Location = New System.Drawing.Point(440, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTipoCambioP.Name = "txtTipoCambioP"
        Me.LayoutControl1.Controls.Add(Me.txtTipoCambioP)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTipoCambioP, .Text = "TipoCambioP", .Location = New System.Drawing.Point(0, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCuentaPago.Name = "txtCuentaPago"
        Me.LayoutControl1.Controls.Add(Me.txtCuentaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCuentaPago, .Text = "CuentaPago", .Location = New System.Drawing.Point(440, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCtaBeneficiario.Name = "txtCtaBeneficiario"
        Me.LayoutControl1.Controls.Add(Me.txtCtaBeneficiario)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCtaBeneficiario, .Text = "CtaBeneficiario", .Location = New System.Drawing.Point(0, 338), .Size = New System.Drawing.Size(440, 26)})
        Me.txtFechaPago.Name = "txtFechaPago"
        Me.LayoutControl1.Controls.Add(Me.txtFechaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtFechaPago, .Text = "FechaPago", .Location = New System.Drawing.Point(440, 338), .Size = New System.Drawing.Size(440, 26)})
        Me.txtFormaDePagoP.Name = "txtFormaDePagoP"
        Me.LayoutControl1.Controls.Add(Me.txtFormaDePagoP)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtFormaDePagoP, .Text = "FormaDePagoP", .Location = New System.Drawing.Point(0, 364), .Size = New System.Drawing.Size(440, 26)})
        Me.txtMonto.Name = "txtMonto"
        Me.LayoutControl1.Controls.Add(Me.txtMonto)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtMonto, .Text = "Monto", .Location = New System.Drawing.Point(440, 364), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNumOperacion.Name = "txtNumOperacion"
        Me.LayoutControl1.Controls.Add(Me.txtNumOperacion)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNumOperacion, .Text = "NumOperacion", .Location = New System.Drawing.Point(0, 390), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRfcEmisorCtaOrd.Name = "txtRfcEmisorCtaOrd"
        Me.LayoutControl1.Controls.Add(Me.txtRfcEmisorCtaOrd)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRfcEmisorCtaOrd, .Text = "RfcEmisorCtaOrd", .Location = New System.Drawing.Point(440, 390), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNomBancoOrdExt.Name = "txtNomBancoOrdExt"
        Me.LayoutControl1.Controls.Add(Me.txtNomBancoOrdExt)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNomBancoOrdExt, .Text = "NomBancoOrdExt", .Location = New System.Drawing.Point(0, 416), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCtaOrdenante.Name = "txtCtaOrdenante"
        Me.LayoutControl1.Controls.Add(Me.txtCtaOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCtaOrdenante, .Text = "CtaOrdenante", .Location = New System.Drawing.Point(440, 416), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRfcEmisorCtaBen.Name = "txtRfcEmisorCtaBen"
        Me.LayoutControl1.Controls.Add(Me.txtRfcEmisorCtaBen)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRfcEmisorCtaBen, .Text = "RfcEmisorCtaBen", .Location = New System.Drawing.Point(0, 442), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTipoCadPago.Name = "txtTipoCadPago"
        Me.LayoutControl1.Controls.Add(Me.txtTipoCadPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTipoCadPago, .Text = "TipoCadPago", .Location = New System.Drawing.Point(440, 442), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCertPago.Name = "txtCertPago"
        Me.LayoutControl1.Controls.Add(Me.txtCertPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCertPago, .Text = "CertPago", .Location = New System.Drawing.Point(0, 468), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCadPago.Name = "txtCadPago"
        Me.LayoutControl1.Controls.Add(Me.txtCadPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCadPago, .Text = "CadPago", .Location = New System.Drawing.Point(440, 468), .Size = New System.Drawing.Size(440, 26)})
        Me.txtSelloPago.Name = "txtSelloPago"
        Me.LayoutControl1.Controls.Add(Me.txtSelloPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtSelloPago, .Text = "SelloPago", .Location = New System.Drawing.Point(0, 494), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRFC.Name = "txtRFC"
        Me.LayoutControl1.Controls.Add(Me.txtRFC)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRFC, .Text = "RFC", .Location = New System.Drawing.Point(440, 494), .Size = New System.Drawing.Size(440, 26)})
        Me._TipoCambioEdit.Name = "_TipoCambioEdit"
        Me.LayoutControl1.Controls.Add(Me._TipoCambioEdit)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._TipoCambioEdit, .Text = "TipoCambioEdit", .Location = New System.Drawing.Point(0, 520), .Size = New System.Drawing.Size(440, 26)})
        Me._TotalTrasladosSpinEdit.Name = "_TotalTrasladosSpinEdit"
        Me.LayoutControl1.Controls.Add(Me._TotalTrasladosSpinEdit)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._TotalTrasladosSpinEdit, .Text = "TotalTrasladosSpinEdit", .Location = New System.Drawing.Point(440, 520), .Size = New System.Drawing.Size(440, 26)})
        Me._FechaEdit.Name = "_FechaEdit"
        Me.LayoutControl1.Controls.Add(Me._FechaEdit)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._FechaEdit, .Text = "FechaEdit", .Location = New System.Drawing.Point(0, 546), .Size = New System.Drawing.Size(440, 26)})
        Me._ComboAplCodigo.Name = "_ComboAplCodigo"
        Me.LayoutControl1.Controls.Add(Me._ComboAplCodigo)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._ComboAplCodigo, .Text = "ComboAplCodigo", .Location = New System.Drawing.Point(440, 546), .Size = New System.Drawing.Size(440, 26)})
        Me._MonedaTextEdit.Name = "_MonedaTextEdit"
        Me.LayoutControl1.Controls.Add(Me._MonedaTextEdit)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._MonedaTextEdit, .Text = "MonedaTextEdit", .Location = New System.Drawing.Point(0, 572), .Size = New System.Drawing.Size(440, 26)})
        Me._NumCuentaTextEdit.Name = "_NumCuentaTextEdit"
        Me.LayoutControl1.Controls.Add(Me._NumCuentaTextEdit)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._NumCuentaTextEdit, .Text = "NumCuentaTextEdit", .Location = New System.Drawing.Point(440, 572), .Size = New System.Drawing.Size(440, 26)})
        Me.colTOTALCAMBIO1.Name = "colTOTALCAMBIO1"
        Me.LayoutControl1.Controls.Add(Me.colTOTALCAMBIO1)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.colTOTALCAMBIO1, .Text = "colTOTALCAMBIO1", .Location = New System.Drawing.Point(0, 598), .Size = New System.Drawing.Size(440, 26)})
        Me._TipoOperacionTC.Name = "_TipoOperacionTC"
        Me.LayoutControl1.Controls.Add(Me._TipoOperacionTC)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._TipoOperacionTC, .Text = "TipoOperacionTC", .Location = New System.Drawing.Point(440, 598), .Size = New System.Drawing.Size(440, 26)})
        Me._TipoCambioOperacionTC.Name = "_TipoCambioOperacionTC"
        Me.LayoutControl1.Controls.Add(Me._TipoCambioOperacionTC)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._TipoCambioOperacionTC, .Text = "TipoCambioOperacionTC", .Location = New System.Drawing.Point(0, 624), .Size = New System.Drawing.Size(440, 26)})
        Me._DoctoPagoGridControl.Name = "_DoctoPagoGridControl"
        Me._DoctoPagoGridControl.MainView = Me._DoctoPagoGridView
        Me._DoctoPagoGridControl.ViewCollection.Add(Me._DoctoPagoGridView)
        Me._DoctoPagoGridView.GridControl = Me._DoctoPagoGridControl
        Me._DoctoPagoGridView.Name = "_DoctoPagoGridView"
        Me.grdvFacturas = Me._DoctoPagoGridView
        Me.grdDocumentosRelacionados = Me._DoctoPagoGridView
        Me.gvNotas = Me._DoctoPagoGridView
        Me.daq.Name = "daq"
        Me.clmTipoCambioDR.Name = "clmTipoCambioDR"
        Me.clmMonedaDR.Name = "clmMonedaDR"
        Me.colImpSaldoInsoluto.Name = "colImpSaldoInsoluto"
        Me.colMoneda.Name = "colMoneda"
        Me.colImpSaldoAnt.Name = "colImpSaldoAnt"
        Me.colTipoCambioDR.Name = "colTipoCambioDR"
        Me.colTipoCambioFactura.Name = "colTipoCambioFactura"
        Me.colImpPagado.Name = "colImpPagado"
        Me._MonedaDRGridColumn.Name = "_MonedaDRGridColumn"
        Me._TipoCambioDRGridColumn.Name = "_TipoCambioDRGridColumn"
        Me.gcNotas.Name = "gcNotas"
        Me.gcTOTALCAMBIO.Name = "gcTOTALCAMBIO"
        Me.LayoutControl1.Controls.Add(Me._DoctoPagoGridControl)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me._DoctoPagoGridControl, .Text = "Documentos relacionados", .TextVisible = False, .Location = New System.Drawing.Point(0, 650), .Size = New System.Drawing.Size(880, 220)})
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        '
        'events
        '
        AddHandler Me.btnGrabar.ItemClick, AddressOf Me.btnGrabar_ItemClick
        AddHandler Me.grdDocumentosRelacionados.ValidatingEditor, AddressOf Me.grdDocumentosRelacionados_ValidateEditor
        AddHandler Me.grdDocumentosRelacionados.CellValueChanged, AddressOf Me.grdDocumentosRelacionados_CellValueChanged
        AddHandler Me.txtMonedaP.EditValueChanging, AddressOf Me.txtMonedaP_EditValueChanging
        AddHandler Me.txtMonedaP.Validated, AddressOf Me.txtMonedaP_Validated
        AddHandler Me.txtMonedaP.KeyDown, AddressOf Me.txtMonedaP_KeyDown
        AddHandler Me.txtMonedaP.ButtonClick, AddressOf Me.txtMonedaP_ButtonClick
        AddHandler Me.txtTipoCambioP.Validated, AddressOf Me.txtTipoCambioP_Validated
        AddHandler Me.txtTipoCambioP.ButtonClick, AddressOf Me.txtTipoCambioP_ButtonClick
        AddHandler Me.txtTipoCambioP.KeyDown, AddressOf Me.txtTipoCambioP_KeyDown
        AddHandler Me.txtCtaBeneficiario.Enter, AddressOf Me.txtCtaBeneficiario_Enter
        AddHandler Me.txtCtaBeneficiario.Leave, AddressOf Me.txtCtaBeneficiario_Leave
        AddHandler Me.txtFormaDePagoP.Enter, AddressOf Me.txtFormaDePagoP_Enter
        AddHandler Me.txtFormaDePagoP.Leave, AddressOf Me.txtFormaDePagoP_Leave
        AddHandler Me.txtCuentaPago.ButtonClick, AddressOf Me.txtCuentaPago_ButtonClick
        AddHandler Me.txtCuentaPago.Enter, AddressOf Me.txtCuentaPago_Enter
        AddHandler Me.txtCtaOrdenante.Leave, AddressOf Me.txtCtaOrdenante_Leave
        AddHandler Me.txtCuentaPago.KeyDown, AddressOf Me.txtCuentaPago_KeyDown
        AddHandler Me.txtCuentaPago.Leave, AddressOf Me.txtCuentaPago_Leave
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Name = "xFEC1120010gsm"
        Me.Text = "Recepción de Pagos"
        Me.ResumeLayout(False)
    End Sub

End Class
