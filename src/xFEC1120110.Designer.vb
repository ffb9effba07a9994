Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


    Friend WithEvents txtCodigoTrans2Name As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCuentasPagosReal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorResidenciaFiscal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorNumRegIdTrib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dgvDoctosRelacionados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtFechaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipoDeCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumeroOperacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRfcEmisorCtaOrd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomBcoOrdenante As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCtaOrdenante As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtRFCCtaBenAbono As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipoCadPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCertPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCadPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSelloPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkPagoDolares As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCtaBeneficiario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grvDocRel As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colImpSaldoAnt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropinaPagada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMetodoDePagoDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpSaldoInsoluto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropinaAnt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpPagado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropinaInsoluto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGranTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCuentaPago As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpFechaOperacion As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTipoCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMonto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNombreBanco As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtRfcEmisorCtaBen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRfcReceptor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGranTotalPagos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotalPropina As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdBeneficiario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOrdenante As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvDocumentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents deMonto As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtTotPagosDocRelacionado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents deFechaPago As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gcDocumentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents icmbIdCuenta As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtNumeroCtaPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvDetalle As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTipoCambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSumaImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSumaImporte3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSumaImporte2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCatalogo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAceptar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdXml As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParcialidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTCFactura As DevExpress.XtraGrid.Columns.GridColumn

    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.txtFormaDePago = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMoneda = New DevExpress.XtraEditors.ButtonEdit()
        Me.LookUpEdit_FormaPago = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LookUpEdit_Moneda = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtCtaBanco = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtBancoCliente = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtNombreBancoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.ColImporteDLL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColImporteMXP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColImporteUSD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNoFactura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lcIIOpera = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcIIGeren = New DevExpress.XtraLayout.LayoutControlItem()
        Me.did = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCodigoTrans2Name = New DevExpress.XtraEditors.TextEdit()
        Me.txtCuentasPagosReal = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorResidenciaFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorNumRegIdTrib = New DevExpress.XtraEditors.TextEdit()
        Me.txtFechaPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoDeCambio = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroOperacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtRfcEmisorCtaOrd = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomBcoOrdenante = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaOrdenante = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtRFCCtaBenAbono = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoCadPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtCertPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtCadPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtSelloPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtRFC = New DevExpress.XtraEditors.TextEdit()
        Me.chkPagoDolares = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCtaBeneficiario = New DevExpress.XtraEditors.TextEdit()
        Me.colImpSaldoAnt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropinaPagada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMetodoDePagoDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpSaldoInsoluto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropinaAnt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpPagado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropinaInsoluto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGranTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCuentaPago = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpFechaOperacion = New DevExpress.XtraEditors.DateEdit()
        Me.txtTipoCambio = New DevExpress.XtraEditors.TextEdit()
        Me.txtMonto = New DevExpress.XtraEditors.TextEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreBanco = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtRfcEmisorCtaBen = New DevExpress.XtraEditors.TextEdit()
        Me.txtRfcReceptor = New DevExpress.XtraEditors.TextEdit()
        Me.txtGranTotalPagos = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalPropina = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdBeneficiario = New DevExpress.XtraEditors.TextEdit()
        Me.txtOrdenante = New DevExpress.XtraEditors.TextEdit()
        Me.gvDocumentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.deMonto = New DevExpress.XtraEditors.CalcEdit()
        Me.txtTotPagosDocRelacionado = New DevExpress.XtraEditors.TextEdit()
        Me.deFechaPago = New DevExpress.XtraEditors.DateEdit()
        Me.gcDocumentos = New DevExpress.XtraGrid.GridControl()
        Me.icmbIdCuenta = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNumeroCtaPago = New DevExpress.XtraEditors.TextEdit()
        Me.colTipoCambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSumaImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtSumaImporte3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSumaImporte2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCatalogo = New DevExpress.XtraEditors.TextEdit()
        Me.btnAceptar = New DevExpress.XtraBars.BarButtonItem()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdXml = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colParcialidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTCFactura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroup1)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.RibbonPage1)
        Me.btnAceptar.Caption = "Aceptar"
        Me.btnAceptar.Name = "btnAceptar"
        Me.RibbonControl.Items.Add(Me.btnAceptar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAceptar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.txtFormaDePago.Name = "txtFormaDePago"
        Me.LayoutControl1.Controls.Add(Me.txtFormaDePago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtFormaDePago, .Text = "FormaDePago", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.txtMoneda.Name = "txtMoneda"
        Me.LayoutControl1.Controls.Add(Me.txtMoneda)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtMoneda, .Text = "Moneda", .Location = New System.Drawing.Point(440, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCtaBanco.Name = "txtCtaBanco"
        Me.LayoutControl1.Controls.Add(Me.txtCtaBanco)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCtaBanco, .Text = "CtaBanco", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.txtBancoCliente.Name = "txtBancoCliente"
        Me.LayoutControl1.Controls.Add(Me.txtBancoCliente)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtBancoCliente, .Text = "BancoCliente", .Location = New System.Drawing.Point(440, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNombreBancoCliente.Name = "txtNombreBancoCliente"
        Me.LayoutControl1.Controls.Add(Me.txtNombreBancoCliente)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNombreBancoCliente, .Text = "NombreBancoCliente", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCodigoTrans2Name.Name = "txtCodigoTrans2Name"
        Me.LayoutControl1.Controls.Add(Me.txtCodigoTrans2Name)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCodigoTrans2Name, .Text = "CodigoTrans2Name", .Location = New System.Drawing.Point(440, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCuentasPagosReal.Name = "txtCuentasPagosReal"
        Me.LayoutControl1.Controls.Add(Me.txtCuentasPagosReal)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCuentasPagosReal, .Text = "CuentasPagosReal", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorResidenciaFiscal.Name = "txtReceptorResidenciaFiscal"
        Me.LayoutControl1.Controls.Add(Me.txtReceptorResidenciaFiscal)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorResidenciaFiscal, .Text = "ReceptorResidenciaFiscal", .Location = New System.Drawing.Point(440, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorNumRegIdTrib.Name = "txtReceptorNumRegIdTrib"
        Me.LayoutControl1.Controls.Add(Me.txtReceptorNumRegIdTrib)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorNumRegIdTrib, .Text = "ReceptorNumRegIdTrib", .Location = New System.Drawing.Point(0, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.txtFechaPago.Name = "txtFechaPago"
        Me.LayoutControl1.Controls.Add(Me.txtFechaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtFechaPago, .Text = "FechaPago", .Location = New System.Drawing.Point(440, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTipoDeCambio.Name = "txtTipoDeCambio"
        Me.LayoutControl1.Controls.Add(Me.txtTipoDeCambio)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTipoDeCambio, .Text = "TipoDeCambio", .Location = New System.Drawing.Point(0, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNumeroOperacion.Name = "txtNumeroOperacion"
        Me.LayoutControl1.Controls.Add(Me.txtNumeroOperacion)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNumeroOperacion, .Text = "NumeroOperacion", .Location = New System.Drawing.Point(440, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRfcEmisorCtaOrd.Name = "txtRfcEmisorCtaOrd"
        Me.LayoutControl1.Controls.Add(Me.txtRfcEmisorCtaOrd)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRfcEmisorCtaOrd, .Text = "RfcEmisorCtaOrd", .Location = New System.Drawing.Point(0, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNomBcoOrdenante.Name = "txtNomBcoOrdenante"
        Me.LayoutControl1.Controls.Add(Me.txtNomBcoOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNomBcoOrdenante, .Text = "NomBcoOrdenante", .Location = New System.Drawing.Point(440, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCtaOrdenante.Name = "txtCtaOrdenante"
        Me.LayoutControl1.Controls.Add(Me.txtCtaOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCtaOrdenante, .Text = "CtaOrdenante", .Location = New System.Drawing.Point(0, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRFCCtaBenAbono.Name = "txtRFCCtaBenAbono"
        Me.LayoutControl1.Controls.Add(Me.txtRFCCtaBenAbono)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRFCCtaBenAbono, .Text = "RFCCtaBenAbono", .Location = New System.Drawing.Point(440, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTipoCadPago.Name = "txtTipoCadPago"
        Me.LayoutControl1.Controls.Add(Me.txtTipoCadPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTipoCadPago, .Text = "TipoCadPago", .Location = New System.Drawing.Point(0, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCertPago.Name = "txtCertPago"
        Me.LayoutControl1.Controls.Add(Me.txtCertPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCertPago, .Text = "CertPago", .Location = New System.Drawing.Point(440, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCadPago.Name = "txtCadPago"
        Me.LayoutControl1.Controls.Add(Me.txtCadPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCadPago, .Text = "CadPago", .Location = New System.Drawing.Point(0, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.txtSelloPago.Name = "txtSelloPago"
        Me.LayoutControl1.Controls.Add(Me.txtSelloPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtSelloPago, .Text = "SelloPago", .Location = New System.Drawing.Point(440, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRFC.Name = "txtRFC"
        Me.LayoutControl1.Controls.Add(Me.txtRFC)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRFC, .Text = "RFC", .Location = New System.Drawing.Point(0, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.chkPagoDolares.Name = "chkPagoDolares"
        Me.LayoutControl1.Controls.Add(Me.chkPagoDolares)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.chkPagoDolares, .Text = "PagoDolares", .Location = New System.Drawing.Point(440, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCtaBeneficiario.Name = "txtCtaBeneficiario"
        Me.LayoutControl1.Controls.Add(Me.txtCtaBeneficiario)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCtaBeneficiario, .Text = "CtaBeneficiario", .Location = New System.Drawing.Point(0, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.cmbCuentaPago.Name = "cmbCuentaPago"
        Me.LayoutControl1.Controls.Add(Me.cmbCuentaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.cmbCuentaPago, .Text = "CuentaPago", .Location = New System.Drawing.Point(440, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.dtpFechaOperacion.Name = "dtpFechaOperacion"
        Me.LayoutControl1.Controls.Add(Me.dtpFechaOperacion)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.dtpFechaOperacion, .Text = "FechaOperacion", .Location = New System.Drawing.Point(0, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.LayoutControl1.Controls.Add(Me.txtTipoCambio)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTipoCambio, .Text = "TipoCambio", .Location = New System.Drawing.Point(440, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.txtMonto.Name = "txtMonto"
        Me.LayoutControl1.Controls.Add(Me.txtMonto)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtMonto, .Text = "Monto", .Location = New System.Drawing.Point(0, 338), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReferencia.Name = "txtReferencia"
        Me.LayoutControl1.Controls.Add(Me.txtReferencia)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReferencia, .Text = "Referencia", .Location = New System.Drawing.Point(440, 338), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNombreBanco.Name = "txtNombreBanco"
        Me.LayoutControl1.Controls.Add(Me.txtNombreBanco)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNombreBanco, .Text = "NombreBanco", .Location = New System.Drawing.Point(0, 364), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRfcEmisorCtaBen.Name = "txtRfcEmisorCtaBen"
        Me.LayoutControl1.Controls.Add(Me.txtRfcEmisorCtaBen)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRfcEmisorCtaBen, .Text = "RfcEmisorCtaBen", .Location = New System.Drawing.Point(440, 364), .Size = New System.Drawing.Size(440, 26)})
        Me.txtRfcReceptor.Name = "txtRfcReceptor"
        Me.LayoutControl1.Controls.Add(Me.txtRfcReceptor)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtRfcReceptor, .Text = "RfcReceptor", .Location = New System.Drawing.Point(0, 390), .Size = New System.Drawing.Size(440, 26)})
        Me.txtGranTotalPagos.Name = "txtGranTotalPagos"
        Me.LayoutControl1.Controls.Add(Me.txtGranTotalPagos)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtGranTotalPagos, .Text = "GranTotalPagos", .Location = New System.Drawing.Point(440, 390), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTotalPropina.Name = "txtTotalPropina"
        Me.LayoutControl1.Controls.Add(Me.txtTotalPropina)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTotalPropina, .Text = "TotalPropina", .Location = New System.Drawing.Point(0, 416), .Size = New System.Drawing.Size(440, 26)})
        Me.txtIdBeneficiario.Name = "txtIdBeneficiario"
        Me.LayoutControl1.Controls.Add(Me.txtIdBeneficiario)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtIdBeneficiario, .Text = "IdBeneficiario", .Location = New System.Drawing.Point(440, 416), .Size = New System.Drawing.Size(440, 26)})
        Me.txtOrdenante.Name = "txtOrdenante"
        Me.LayoutControl1.Controls.Add(Me.txtOrdenante)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtOrdenante, .Text = "Ordenante", .Location = New System.Drawing.Point(0, 442), .Size = New System.Drawing.Size(440, 26)})
        Me.deMonto.Name = "deMonto"
        Me.LayoutControl1.Controls.Add(Me.deMonto)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.deMonto, .Text = "Monto", .Location = New System.Drawing.Point(440, 442), .Size = New System.Drawing.Size(440, 26)})
        Me.txtTotPagosDocRelacionado.Name = "txtTotPagosDocRelacionado"
        Me.LayoutControl1.Controls.Add(Me.txtTotPagosDocRelacionado)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtTotPagosDocRelacionado, .Text = "TotPagosDocRelacionado", .Location = New System.Drawing.Point(0, 468), .Size = New System.Drawing.Size(440, 26)})
        Me.deFechaPago.Name = "deFechaPago"
        Me.LayoutControl1.Controls.Add(Me.deFechaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.deFechaPago, .Text = "FechaPago", .Location = New System.Drawing.Point(440, 468), .Size = New System.Drawing.Size(440, 26)})
        Me.icmbIdCuenta.Name = "icmbIdCuenta"
        Me.LayoutControl1.Controls.Add(Me.icmbIdCuenta)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.icmbIdCuenta, .Text = "IdCuenta", .Location = New System.Drawing.Point(0, 494), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNumeroCtaPago.Name = "txtNumeroCtaPago"
        Me.LayoutControl1.Controls.Add(Me.txtNumeroCtaPago)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNumeroCtaPago, .Text = "NumeroCtaPago", .Location = New System.Drawing.Point(440, 494), .Size = New System.Drawing.Size(440, 26)})
        Me.txtSumaImporte.Name = "txtSumaImporte"
        Me.LayoutControl1.Controls.Add(Me.txtSumaImporte)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtSumaImporte, .Text = "SumaImporte", .Location = New System.Drawing.Point(0, 520), .Size = New System.Drawing.Size(440, 26)})
        Me.txtSumaImporte3.Name = "txtSumaImporte3"
        Me.LayoutControl1.Controls.Add(Me.txtSumaImporte3)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtSumaImporte3, .Text = "SumaImporte3", .Location = New System.Drawing.Point(440, 520), .Size = New System.Drawing.Size(440, 26)})
        Me.txtSumaImporte2.Name = "txtSumaImporte2"
        Me.LayoutControl1.Controls.Add(Me.txtSumaImporte2)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtSumaImporte2, .Text = "SumaImporte2", .Location = New System.Drawing.Point(0, 546), .Size = New System.Drawing.Size(440, 26)})
        Me.txtCatalogo.Name = "txtCatalogo"
        Me.LayoutControl1.Controls.Add(Me.txtCatalogo)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtCatalogo, .Text = "Catalogo", .Location = New System.Drawing.Point(440, 546), .Size = New System.Drawing.Size(440, 26)})
        Me.lcIIOpera.Name = "lcIIOpera"
        Me.LayoutControlGroup1.Items.Add(Me.lcIIOpera)
        Me.lcIIGeren.Name = "lcIIGeren"
        Me.LayoutControlGroup1.Items.Add(Me.lcIIGeren)
        Me.did.Name = "did"
        Me.LayoutControlGroup1.Items.Add(Me.did)
        Me.gcDocumentos.Name = "gcDocumentos"
        Me.gcDocumentos.MainView = Me.gvDocumentos
        Me.gcDocumentos.ViewCollection.Add(Me.gvDocumentos)
        Me.gvDocumentos.GridControl = Me.gcDocumentos
        Me.gvDocumentos.Name = "gvDocumentos"
        Me.dgvDoctosRelacionados = Me.gvDocumentos
        Me.grvDocRel = Me.gvDocumentos
        Me.gvDetalle = Me.gvDocumentos
        Me.colFolio.FieldName = "Folio"
        Me.colFolio.Caption = "Folio"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colFolio)
        Me.colSerie.FieldName = "Serie"
        Me.colSerie.Caption = "Serie"
        Me.colSerie.Name = "colSerie"
        Me.colSerie.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colSerie)
        Me.colIdXml.FieldName = "Id Xml"
        Me.colIdXml.Caption = "Id documento"
        Me.colIdXml.Name = "colIdXml"
        Me.colIdXml.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colIdXml)
        Me.colMoneda.FieldName = "Moneda"
        Me.colMoneda.Caption = "Moneda"
        Me.colMoneda.Name = "colMoneda"
        Me.colMoneda.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colMoneda)
        Me.colTipoCambio.FieldName = "Tipo de Cambio"
        Me.colTipoCambio.Caption = "Tipo de cambio"
        Me.colTipoCambio.Name = "colTipoCambio"
        Me.colTipoCambio.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colTipoCambio)
        Me.colMetodoDePagoDR.FieldName = "Metodo"
        Me.colMetodoDePagoDR.Caption = "Método"
        Me.colMetodoDePagoDR.Name = "colMetodoDePagoDR"
        Me.colMetodoDePagoDR.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colMetodoDePagoDR)
        Me.colParcialidad.FieldName = "Parcialidad"
        Me.colParcialidad.Caption = "Parcialidad"
        Me.colParcialidad.Name = "colParcialidad"
        Me.colParcialidad.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colParcialidad)
        Me.colPropinaAnt.FieldName = "Propina Ant. "
        Me.colPropinaAnt.Caption = "Propina anterior"
        Me.colPropinaAnt.Name = "colPropinaAnt"
        Me.colPropinaAnt.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colPropinaAnt)
        Me.colPropinaPagada.FieldName = "Propina Pagada"
        Me.colPropinaPagada.Caption = "Propina pagada"
        Me.colPropinaPagada.Name = "colPropinaPagada"
        Me.colPropinaPagada.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colPropinaPagada)
        Me.colPropinaInsoluto.FieldName = "Propina Insoluto"
        Me.colPropinaInsoluto.Caption = "Propina insoluto"
        Me.colPropinaInsoluto.Name = "colPropinaInsoluto"
        Me.colPropinaInsoluto.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colPropinaInsoluto)
        Me.colGranTotal.FieldName = "Propina Total"
        Me.colGranTotal.Caption = "Propina total"
        Me.colGranTotal.Name = "colGranTotal"
        Me.colGranTotal.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colGranTotal)
        Me.colImpSaldoAnt.FieldName = "Saldo Ant"
        Me.colImpSaldoAnt.Caption = "Saldo anterior"
        Me.colImpSaldoAnt.Name = "colImpSaldoAnt"
        Me.colImpSaldoAnt.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colImpSaldoAnt)
        Me.colImpPagado.FieldName = "Imp Pagado"
        Me.colImpPagado.Caption = "Importe pagado"
        Me.colImpPagado.Name = "colImpPagado"
        Me.colImpPagado.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colImpPagado)
        Me.colImpSaldoInsoluto.FieldName = "Imp Saldo Insoluto"
        Me.colImpSaldoInsoluto.Caption = "Saldo insoluto"
        Me.colImpSaldoInsoluto.Name = "colImpSaldoInsoluto"
        Me.colImpSaldoInsoluto.Visible = True
        Me.gvDocumentos.Columns.Add(Me.colImpSaldoInsoluto)
        Me.colTCFactura.FieldName = "TC Factura"
        Me.colTCFactura.Caption = "TC factura"
        Me.colTCFactura.Name = "colTCFactura"
        Me.colTCFactura.Visible = False
        Me.gvDocumentos.Columns.Add(Me.colTCFactura)
        Me.ColImporteDLL.Name = "ColImporteDLL"
        Me.ColImporteMXP.Name = "ColImporteMXP"
        Me.ColImporteUSD.Name = "ColImporteUSD"
        Me.ColNoFactura.Name = "ColNoFactura"
        Me.LayoutControl1.Controls.Add(Me.gcDocumentos)
        Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.gcDocumentos, .Text = "Documentos relacionados", .TextVisible = False, .Location = New System.Drawing.Point(0, 572), .Size = New System.Drawing.Size(880, 220)})
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        '
        'events
        '
        AddHandler Me.btnAceptar.ItemClick, AddressOf Me.btnAceptar_ItemClick
        AddHandler Me.grvDocRel.CellValueChanged, AddressOf Me.grvDocRel_CellValueChanged
        AddHandler Me.grvDocRel.RowCountChanged, AddressOf Me.grvDocRel_RowCountChanged
        AddHandler Me.grvDocRel.DataSourceChanged, AddressOf Me.grvDocRel_DataSourceChanged
        AddHandler Me.grvDocRel.ValidatingEditor, AddressOf Me.grvDocRel_ValidateEditor
        AddHandler Me.txtMoneda.EditValueChanging, AddressOf Me.txtMoneda_EditValueChanging
        AddHandler Me.txtNombreBanco.Click, AddressOf Me.txtNombreBanco_Click
        AddHandler Me.txtNombreBanco.KeyUp, AddressOf Me.txtNombreBanco_KeyUp
        AddHandler Me.txtNombreBanco.ButtonClick, AddressOf Me.txtNombreBanco_ButtonClick
        AddHandler Me.txtCtaOrdenante.Click, AddressOf Me.txtCtaOrdenante_Click
        AddHandler Me.txtCtaOrdenante.ButtonClick, AddressOf Me.txtCtaOrdenante_ButtonClick
        AddHandler Me.txtCtaOrdenante.KeyUp, AddressOf Me.txtCtaOrdenante_KeyUp
        AddHandler Me.txtNombreBanco.Enter, AddressOf Me.txtNombreBanco_Enter
        AddHandler Me.txtNombreBanco.Leave, AddressOf Me.txtNombreBanco_Leave
        AddHandler Me.txtCtaOrdenante.Enter, AddressOf Me.txtCtaOrdenante_Enter
        AddHandler Me.txtCtaOrdenante.Leave, AddressOf Me.txtCtaOrdenante_Leave
        AddHandler Me.cmbCuentaPago.ButtonClick, AddressOf Me.cmbCuentaPago_ButtonClick
        AddHandler Me.cmbCuentaPago.Click, AddressOf Me.cmbCuentaPago_Click
        AddHandler Me.cmbCuentaPago.LostFocus, AddressOf Me.cmbCuentaPago_LostFocus
        AddHandler Me.cmbCuentaPago.Enter, AddressOf Me.cmbCuentaPago_Enter
        AddHandler Me.cmbCuentaPago.KeyUp, AddressOf Me.cmbCuentaPago_KeyUp
        AddHandler Me.cmbCuentaPago.Leave, AddressOf Me.cmbCuentaPago_Leave
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Name = "xFEC1120110"
        Me.Text = "Recepción de Pagos"
        Me.ResumeLayout(False)
    End Sub

End Class
