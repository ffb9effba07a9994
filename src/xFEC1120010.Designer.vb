Partial Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents cgb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cgc As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents cgd As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cge As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cgf As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cgg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgh As DevExpress.Utils.ImageCollection
    Friend WithEvents cgi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cgz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents che As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cho As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cht As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cig As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cih As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cii As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cij As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cik As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cil As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cim As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cip As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents civ As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cix As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciy As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents SucursalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RFCTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClienteRazonSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NombreDelClienteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FechaDePagoDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FormaDePagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FP_LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MonedaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonedaTextEdit_Grid As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TipoCambioTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MontoCalcEdit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CuentaPagoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtNumCtaCheAffBen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumOperacionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RfcEmisorCtaOrdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NomBancoOrdExtTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtaOrdenanteTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RfcEmisorCtaBenTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtaBeneficarioTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TipoDeCadenaPagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CertPagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CadPagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelloPagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorResidenciaFiscal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReceptorNumRegIdTrib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAut1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xtraTableSeriei As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTerceros As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents reuTerceros As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CrearCFDIRibbonPageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SetDocumentsRibbonPageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ValidarEditarCommandBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grvDatos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dgvDoctosRelacionados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ImpSaldoAntColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImpSaldoInsolutoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpPagado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMetodoDePagoDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumParcialidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCambioFactura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FecclFormaPagoSATLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CtaBeneficiarioTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImporteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FechaPagoDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ClaveRastreoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaldoDoctosRelacionaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtaBeneficiarioButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RfcBeneficiarioTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IdCFDIRelacionadoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditoAplicableTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TipoMoneda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TipoCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRegimenFiscal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MetodoPago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CFDIComprobanteElectronico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MotivoCancelacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CuentaBancariaOrdenanteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TipoRelacionCFDIRelacionado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UUIDCFDIRelacionado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

    Private Sub InitializeComponent()
        Me.rpgHome = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgbHome = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.lcDatosPago = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgDatosPrincipales = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.xtraTableSeriei = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtTerceros = New DevExpress.XtraLayout.LayoutControlItem()
        Me.reuTerceros = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CrearCFDIRibbonPageGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SetDocumentsRibbonPageGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SucursalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RFCTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txtClienteRazonSocial = New DevExpress.XtraEditors.TextEdit()
        Me.NombreDelClienteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FechaDePagoDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FormaDePagoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FP_LookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.MonedaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MonedaTextEdit_Grid = New DevExpress.XtraEditors.LookUpEdit()
        Me.TipoCambioTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MontoCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.CuentaPagoButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtNumCtaCheAffBen = New DevExpress.XtraEditors.TextEdit()
        Me.NumOperacionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RfcEmisorCtaOrdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NomBancoOrdExtTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CtaOrdenanteTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RfcEmisorCtaBenTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CtaBeneficarioTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.TipoDeCadenaPagoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CertPagoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CadPagoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SelloPagoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorResidenciaFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.txtReceptorNumRegIdTrib = New DevExpress.XtraEditors.TextEdit()
        Me.txtAut1 = New DevExpress.XtraEditors.TextEdit()
        Me.ValidarEditarCommandBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdDocumento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMetodoDePagoDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumParcialidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImpSaldoAntColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpPagado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImpSaldoInsolutoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCambioFactura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FecclFormaPagoSATLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CtaBeneficiarioTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImporteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FechaPagoDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ClaveRastreoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaldoDoctosRelacionaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CtaBeneficiarioButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RfcBeneficiarioTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IdCFDIRelacionadoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CreditoAplicableTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TipoMoneda = New DevExpress.XtraEditors.TextEdit()
        Me.TipoCambio = New DevExpress.XtraEditors.TextEdit()
        Me.txtRegimenFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.MetodoPago = New DevExpress.XtraEditors.TextEdit()
        Me.Cliente = New DevExpress.XtraEditors.TextEdit()
        Me.CFDIComprobanteElectronico = New DevExpress.XtraEditors.TextEdit()
        Me.MotivoCancelacion = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        Me.rpgbHome.Name = "rpgbHome"
        Me.rpgHome.Groups.Add(Me.rpgbHome)
        Me.rpgHome.Name = "rpgHome"
        Me.rpgHome.Text = "Inicio"
        Me.RibbonControl.Pages.Add(Me.rpgHome)
        '
        'ribbon
        '
        Me.ValidarEditarCommandBarItem.Caption = "Aceptar"
        Me.ValidarEditarCommandBarItem.Name = "ValidarEditarCommandBarItem"
        Me.RibbonControl.Items.Add(Me.ValidarEditarCommandBarItem)
        Me.rpgbHome.ItemLinks.Add(Me.ValidarEditarCommandBarItem)
        '
        'lcDatosPago: one editor a row, its caption beside it; the documents grid below
        '
        Me.lcDatosPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcDatosPago.Name = "lcDatosPago"
        Me.lcDatosPago.Root = Me.lcgDatosPrincipales
        Me.lcgDatosPrincipales.Name = "lcgDatosPrincipales"
        Me.lcgDatosPrincipales.GroupBordersVisible = False
        Me.SucursalTextEdit.Name = "SucursalTextEdit"
        Me.lcDatosPago.Controls.Add(Me.SucursalTextEdit)
        Me.xtraTableSeriei.Control = Me.SucursalTextEdit
        Me.xtraTableSeriei.Name = "xtraTableSeriei"
        Me.xtraTableSeriei.Text = "Sucursal"
        Me.xtraTableSeriei.Location = New System.Drawing.Point(0, 0)
        Me.xtraTableSeriei.Size = New System.Drawing.Size(440, 26)
        Me.lcgDatosPrincipales.Items.Add(Me.xtraTableSeriei)
        Me.RFCTextEdit.Name = "RFCTextEdit"
        Me.lcDatosPago.Controls.Add(Me.RFCTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.RFCTextEdit, .Text = "RFC", .Location = New System.Drawing.Point(440, 0), .Size = New System.Drawing.Size(440, 26)})
        Me.txtClienteRazonSocial.Name = "txtClienteRazonSocial"
        Me.lcDatosPago.Controls.Add(Me.txtClienteRazonSocial)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtClienteRazonSocial, .Text = "Razón social", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.NombreDelClienteTextEdit.Name = "NombreDelClienteTextEdit"
        Me.lcDatosPago.Controls.Add(Me.NombreDelClienteTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.NombreDelClienteTextEdit, .Text = "Nombre del cliente", .Location = New System.Drawing.Point(440, 26), .Size = New System.Drawing.Size(440, 26)})
        Me.FechaDePagoDateEdit.Name = "FechaDePagoDateEdit"
        Me.lcDatosPago.Controls.Add(Me.FechaDePagoDateEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.FechaDePagoDateEdit, .Text = "Fecha de pago", .Location = New System.Drawing.Point(0, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.FormaDePagoTextEdit.Name = "FormaDePagoTextEdit"
        Me.lcDatosPago.Controls.Add(Me.FormaDePagoTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.FormaDePagoTextEdit, .Text = "Forma de pago", .Location = New System.Drawing.Point(440, 52), .Size = New System.Drawing.Size(440, 26)})
        Me.FP_LookUpEdit.Name = "FP_LookUpEdit"
        Me.lcDatosPago.Controls.Add(Me.FP_LookUpEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.FP_LookUpEdit, .Text = "Método de pago", .Location = New System.Drawing.Point(0, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.MonedaTextEdit.Name = "MonedaTextEdit"
        Me.lcDatosPago.Controls.Add(Me.MonedaTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.MonedaTextEdit, .Text = "Moneda", .Location = New System.Drawing.Point(440, 78), .Size = New System.Drawing.Size(440, 26)})
        Me.MonedaTextEdit_Grid.Name = "MonedaTextEdit_Grid"
        Me.lcDatosPago.Controls.Add(Me.MonedaTextEdit_Grid)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.MonedaTextEdit_Grid, .Text = "Moneda de los documentos", .Location = New System.Drawing.Point(0, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.TipoCambioTextEdit.Name = "TipoCambioTextEdit"
        Me.lcDatosPago.Controls.Add(Me.TipoCambioTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.TipoCambioTextEdit, .Text = "Tipo de cambio", .Location = New System.Drawing.Point(440, 104), .Size = New System.Drawing.Size(440, 26)})
        Me.MontoCalcEdit.Name = "MontoCalcEdit"
        Me.lcDatosPago.Controls.Add(Me.MontoCalcEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.MontoCalcEdit, .Text = "Monto", .Location = New System.Drawing.Point(0, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.CuentaPagoButtonEdit.Name = "CuentaPagoButtonEdit"
        Me.lcDatosPago.Controls.Add(Me.CuentaPagoButtonEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.CuentaPagoButtonEdit, .Text = "Cuenta de pago", .Location = New System.Drawing.Point(440, 130), .Size = New System.Drawing.Size(440, 26)})
        Me.txtNumCtaCheAffBen.Name = "txtNumCtaCheAffBen"
        Me.lcDatosPago.Controls.Add(Me.txtNumCtaCheAffBen)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtNumCtaCheAffBen, .Text = "Cuenta de pago predeterminada", .Location = New System.Drawing.Point(0, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.NumOperacionTextEdit.Name = "NumOperacionTextEdit"
        Me.lcDatosPago.Controls.Add(Me.NumOperacionTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.NumOperacionTextEdit, .Text = "Número de operación", .Location = New System.Drawing.Point(440, 156), .Size = New System.Drawing.Size(440, 26)})
        Me.RfcEmisorCtaOrdTextEdit.Name = "RfcEmisorCtaOrdTextEdit"
        Me.lcDatosPago.Controls.Add(Me.RfcEmisorCtaOrdTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.RfcEmisorCtaOrdTextEdit, .Text = "RFC emisor cta. ordenante", .Location = New System.Drawing.Point(0, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.NomBancoOrdExtTextEdit.Name = "NomBancoOrdExtTextEdit"
        Me.lcDatosPago.Controls.Add(Me.NomBancoOrdExtTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.NomBancoOrdExtTextEdit, .Text = "Banco ordenante extranjero", .Location = New System.Drawing.Point(440, 182), .Size = New System.Drawing.Size(440, 26)})
        Me.CtaOrdenanteTextEdit.Name = "CtaOrdenanteTextEdit"
        Me.lcDatosPago.Controls.Add(Me.CtaOrdenanteTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.CtaOrdenanteTextEdit, .Text = "Cuenta ordenante", .Location = New System.Drawing.Point(0, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.RfcEmisorCtaBenTextEdit.Name = "RfcEmisorCtaBenTextEdit"
        Me.lcDatosPago.Controls.Add(Me.RfcEmisorCtaBenTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.RfcEmisorCtaBenTextEdit, .Text = "RFC emisor cta. beneficiaria", .Location = New System.Drawing.Point(440, 208), .Size = New System.Drawing.Size(440, 26)})
        Me.CtaBeneficarioTextEdit.Name = "CtaBeneficarioTextEdit"
        Me.lcDatosPago.Controls.Add(Me.CtaBeneficarioTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.CtaBeneficarioTextEdit, .Text = "Cuenta beneficiaria", .Location = New System.Drawing.Point(0, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.TipoDeCadenaPagoTextEdit.Name = "TipoDeCadenaPagoTextEdit"
        Me.lcDatosPago.Controls.Add(Me.TipoDeCadenaPagoTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.TipoDeCadenaPagoTextEdit, .Text = "Tipo de cadena de pago", .Location = New System.Drawing.Point(440, 234), .Size = New System.Drawing.Size(440, 26)})
        Me.CertPagoTextEdit.Name = "CertPagoTextEdit"
        Me.lcDatosPago.Controls.Add(Me.CertPagoTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.CertPagoTextEdit, .Text = "Certificado de pago", .Location = New System.Drawing.Point(0, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.CadPagoTextEdit.Name = "CadPagoTextEdit"
        Me.lcDatosPago.Controls.Add(Me.CadPagoTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.CadPagoTextEdit, .Text = "Cadena de pago", .Location = New System.Drawing.Point(440, 260), .Size = New System.Drawing.Size(440, 26)})
        Me.SelloPagoTextEdit.Name = "SelloPagoTextEdit"
        Me.lcDatosPago.Controls.Add(Me.SelloPagoTextEdit)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.SelloPagoTextEdit, .Text = "Sello de pago", .Location = New System.Drawing.Point(0, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorResidenciaFiscal.Name = "txtReceptorResidenciaFiscal"
        Me.lcDatosPago.Controls.Add(Me.txtReceptorResidenciaFiscal)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorResidenciaFiscal, .Text = "Residencia fiscal", .Location = New System.Drawing.Point(440, 286), .Size = New System.Drawing.Size(440, 26)})
        Me.txtReceptorNumRegIdTrib.Name = "txtReceptorNumRegIdTrib"
        Me.lcDatosPago.Controls.Add(Me.txtReceptorNumRegIdTrib)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.txtReceptorNumRegIdTrib, .Text = "Núm. reg. id. tributario", .Location = New System.Drawing.Point(0, 312), .Size = New System.Drawing.Size(440, 26)})
        Me.txtAut1.Name = "txtAut1"
        Me.lcDatosPago.Controls.Add(Me.txtAut1)
        Me.txtTerceros.Control = Me.txtAut1
        Me.txtTerceros.Name = "txtTerceros"
        Me.txtTerceros.Text = "Autorización (pago por cuenta de terceros)"
        Me.txtTerceros.Location = New System.Drawing.Point(440, 312)
        Me.txtTerceros.Size = New System.Drawing.Size(440, 26)
        Me.lcgDatosPrincipales.Items.Add(Me.txtTerceros)
        Me.GridControl1.MainView = Me.GridView5
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.Add(Me.GridView5)
        Me.GridView5.GridControl = Me.GridControl1
        Me.GridView5.Name = "GridView5"
        Me.GridView1 = Me.GridView5
        Me.grvDatos = Me.GridView5
        Me.dgvDoctosRelacionados = Me.GridView5
        Me.colId.FieldName = "Id"
        Me.colId.Caption = "Id"
        Me.colId.Name = "colId"
        Me.colId.Visible = False
        Me.GridView5.Columns.Add(Me.colId)
        Me.colIdDocumento.FieldName = "IdDocumento"
        Me.colIdDocumento.Caption = "Id documento"
        Me.colIdDocumento.Name = "colIdDocumento"
        Me.colIdDocumento.Visible = True
        Me.GridView5.Columns.Add(Me.colIdDocumento)
        Me.colSerie.FieldName = "Serie"
        Me.colSerie.Caption = "Serie"
        Me.colSerie.Name = "colSerie"
        Me.colSerie.Visible = True
        Me.GridView5.Columns.Add(Me.colSerie)
        Me.colFolio.FieldName = "Folio"
        Me.colFolio.Caption = "Folio"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.Visible = True
        Me.GridView5.Columns.Add(Me.colFolio)
        Me.colMoneda.FieldName = "MonedaDR"
        Me.colMoneda.Caption = "Moneda"
        Me.colMoneda.Name = "colMoneda"
        Me.colMoneda.Visible = True
        Me.GridView5.Columns.Add(Me.colMoneda)
        Me.colTipoCambio.FieldName = "TipoCambioDR"
        Me.colTipoCambio.Caption = "Tipo de cambio"
        Me.colTipoCambio.Name = "colTipoCambio"
        Me.colTipoCambio.Visible = True
        Me.GridView5.Columns.Add(Me.colTipoCambio)
        Me.colMetodoDePagoDR.FieldName = "MetodoDePagoDR"
        Me.colMetodoDePagoDR.Caption = "Método de pago"
        Me.colMetodoDePagoDR.Name = "colMetodoDePagoDR"
        Me.colMetodoDePagoDR.Visible = True
        Me.GridView5.Columns.Add(Me.colMetodoDePagoDR)
        Me.colNumParcialidad.FieldName = "NumParcialidad"
        Me.colNumParcialidad.Caption = "Parcialidad"
        Me.colNumParcialidad.Name = "colNumParcialidad"
        Me.colNumParcialidad.Visible = True
        Me.GridView5.Columns.Add(Me.colNumParcialidad)
        Me.ImpSaldoAntColumn.FieldName = "ImpSaldoAnt"
        Me.ImpSaldoAntColumn.Caption = "Saldo anterior"
        Me.ImpSaldoAntColumn.Name = "ImpSaldoAntColumn"
        Me.ImpSaldoAntColumn.Visible = True
        Me.GridView5.Columns.Add(Me.ImpSaldoAntColumn)
        Me.colImpPagado.FieldName = "ImpPagado"
        Me.colImpPagado.Caption = "Importe pagado"
        Me.colImpPagado.Name = "colImpPagado"
        Me.colImpPagado.Visible = True
        Me.GridView5.Columns.Add(Me.colImpPagado)
        Me.ImpSaldoInsolutoColumn.FieldName = "ImpSaldoInsoluto"
        Me.ImpSaldoInsolutoColumn.Caption = "Saldo insoluto"
        Me.ImpSaldoInsolutoColumn.Name = "ImpSaldoInsolutoColumn"
        Me.ImpSaldoInsolutoColumn.Visible = True
        Me.GridView5.Columns.Add(Me.ImpSaldoInsolutoColumn)
        Me.colTipoCambioFactura.FieldName = "TipoCambioFactura"
        Me.colTipoCambioFactura.Caption = "Tipo de cambio factura"
        Me.colTipoCambioFactura.Name = "colTipoCambioFactura"
        Me.colTipoCambioFactura.Visible = False
        Me.GridView5.Columns.Add(Me.colTipoCambioFactura)
        Me.lcDatosPago.Controls.Add(Me.GridControl1)
        Me.lcgDatosPrincipales.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.GridControl1, .Text = "Documentos relacionados", .TextVisible = False, .Location = New System.Drawing.Point(0, 338), .Size = New System.Drawing.Size(880, 220)})
        Me.txtTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.reuTerceros.Name = "reuTerceros"
        Me.reuTerceros.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.lcgDatosPrincipales.Items.Add(Me.reuTerceros)
        ' the other editors only members no code calls use: created, not shown
        Me.FecclFormaPagoSATLookUpEdit.Name = "FecclFormaPagoSATLookUpEdit"
        Me.CtaBeneficiarioTextEdit.Name = "CtaBeneficiarioTextEdit"
        Me.ImporteTextEdit.Name = "ImporteTextEdit"
        Me.FechaPagoDateEdit.Name = "FechaPagoDateEdit"
        Me.ClaveRastreoTextEdit.Name = "ClaveRastreoTextEdit"
        Me.SaldoDoctosRelacionaTextEdit.Name = "SaldoDoctosRelacionaTextEdit"
        Me.CtaBeneficiarioButtonEdit.Name = "CtaBeneficiarioButtonEdit"
        Me.RfcBeneficiarioTextEdit.Name = "RfcBeneficiarioTextEdit"
        Me.IdCFDIRelacionadoTextEdit.Name = "IdCFDIRelacionadoTextEdit"
        Me.CreditoAplicableTextEdit.Name = "CreditoAplicableTextEdit"
        Me.TipoMoneda.Name = "TipoMoneda"
        Me.TipoCambio.Name = "TipoCambio"
        Me.txtRegimenFiscal.Name = "txtRegimenFiscal"
        Me.MetodoPago.Name = "MetodoPago"
        Me.Cliente.Name = "Cliente"
        Me.CFDIComprobanteElectronico.Name = "CFDIComprobanteElectronico"
        Me.MotivoCancelacion.Name = "MotivoCancelacion"
        ' editors and bank-account grid the prepayment list (xFEC1140010) fills or hides: created, not shown
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit() With {.Name = "TextEdit11"}
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit() With {.Name = "TextEdit8"}
        Me.TextBox2 = New System.Windows.Forms.TextBox() With {.Name = "TextBox2"}
        Me.CuentaBancariaOrdenanteTextEdit = New DevExpress.XtraEditors.TextEdit() With {.Name = "CuentaBancariaOrdenanteTextEdit"}
        Me.TipoRelacionCFDIRelacionado = New DevExpress.XtraEditors.TextEdit() With {.Name = "TipoRelacionCFDIRelacionado"}
        Me.UUIDCFDIRelacionado = New DevExpress.XtraEditors.TextEdit() With {.Name = "UUIDCFDIRelacionado"}
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView2"}
        For Each field As String In New String() {"ClaveBancoOrdenante", "RFCEmisorCuentaOrdenante", "CuentaOrdenante", "ClaveBancoBeneficiario", "RFCEmisorCuentaBeneficiario", "CuentaBeneficiario", "NumParcialidad"}
            Me.GridView2.Columns.AddField(field)
        Next
        Me.ClientPanel.Controls.Add(Me.lcDatosPago)
        '
        'events
        '
        AddHandler Me.ValidarEditarCommandBarItem.ItemClick, AddressOf Me.ValidarEditarCommandBarItem_ItemClick
        AddHandler Me.GridView5.ValidatingEditor, AddressOf Me.GridView5_ValidatingEditor
        AddHandler Me.GridView5.CellValueChanged, AddressOf Me.GridView5_CellValueChanged
        AddHandler Me.RFCTextEdit.EditValueChanged, AddressOf Me.RFCTextEdit_EditValueChanged
        AddHandler Me.MonedaTextEdit.EditValueChanging, AddressOf Me.MonedaTextEdit_EditValueChanging
        AddHandler Me.CtaOrdenanteTextEdit.ButtonClick, AddressOf Me.CtaOrdenanteTextEdit_ButtonClick
        AddHandler Me.CtaOrdenanteTextEdit.GotFocus, AddressOf Me.CtaOrdenanteTextEdit_GotFocus
        AddHandler Me.CtaOrdenanteTextEdit.LostFocus, AddressOf Me.CtaOrdenanteTextEdit_LostFocus
        AddHandler Me.CtaBeneficarioTextEdit.ButtonClick, AddressOf Me.CtaBeneficarioTextEdit_ButtonClick
        AddHandler Me.CtaBeneficarioTextEdit.KeyDown, AddressOf Me.CtaBeneficarioTextEdit_KeyDown
        AddHandler Me.RfcEmisorCtaBenTextEdit.GotFocus, AddressOf Me.RfcEmisorCtaBenTextEdit_GotFocus
        AddHandler Me.RfcEmisorCtaBenTextEdit.LostFocus, AddressOf Me.RfcEmisorCtaBenTextEdit_LostFocus
        AddHandler Me.CuentaPagoButtonEdit.ButtonClick, AddressOf Me.CuentaPagoButtonEdit_ButtonClick
        AddHandler Me.NumOperacionTextEdit.Enter, AddressOf Me.NumOperacionTextEdit_Enter
        AddHandler Me.NumOperacionTextEdit.Leave, AddressOf Me.NumOperacionTextEdit_Leave
        AddHandler Me.NumOperacionTextEdit.KeyDown, AddressOf Me.NumOperacionTextEdit_KeyDown
        '
        'xFEC1120010
        '
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Name = "xFEC1120010"
        Me.Text = "Recepción de Pagos"
        Me.ResumeLayout(False)
    End Sub

End Class
