<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC501011
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC501011))
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.TxtFormaPago = New DevExpress.XtraEditors.ButtonEdit()
    Me.TxtImporte = New DevExpress.XtraEditors.TextEdit()
    Me.TxtMetodoPago = New DevExpress.XtraEditors.TextEdit()
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
    Me.TxtRfcCliente = New DevExpress.XtraEditors.TextEdit()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.TxtObservaciones = New DevExpress.XtraEditors.TextEdit()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.TxtNumeroOrden = New DevExpress.XtraEditors.TextEdit()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.TxtNombreEmpresa = New DevExpress.XtraEditors.TextEdit()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.TxtRfcEmpresa = New DevExpress.XtraEditors.ButtonEdit()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.TxtCliente = New DevExpress.XtraEditors.ButtonEdit()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
    Me.TxtRazonSocial = New DevExpress.XtraEditors.TextEdit()
    Me.TxtNombreComercial = New DevExpress.XtraEditors.TextEdit()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.ChkAplicaISH = New DevExpress.XtraEditors.CheckEdit()
    Me.TxtTotal = New DevExpress.XtraEditors.TextEdit()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.TxtImpuestos = New DevExpress.XtraEditors.TextEdit()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.TxtSubtotal = New DevExpress.XtraEditors.TextEdit()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.ChkAplicaIVA = New DevExpress.XtraEditors.CheckEdit()
    Me.TxtParidad = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCuentaIEPS = New DevExpress.XtraEditors.ButtonEdit()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.TxtUsoCFDI = New DevExpress.XtraEditors.ButtonEdit()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.TxtMoneda = New DevExpress.XtraEditors.ButtonEdit()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
    Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.MasterOperacionesRibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
    Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
    Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
    Me.validador = New System.Windows.Forms.ErrorProvider(Me.components)
    CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ClientPanel.SuspendLayout()
    CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtMetodoPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.TxtRfcCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox4.SuspendLayout()
    CType(Me.TxtObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtNumeroOrden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox2.SuspendLayout()
    CType(Me.TxtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtRfcEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.TxtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtRazonSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtNombreComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox3.SuspendLayout()
    CType(Me.ChkAplicaISH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtImpuestos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtSubtotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChkAplicaIVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtParidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCuentaIEPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.validador, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RibbonControl
    '
    Me.RibbonControl.ExpandCollapseItem.Id = 0
    Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem2})
    Me.RibbonControl.LargeImages = Me.ImageCollection1
    Me.RibbonControl.MaxItemId = 10
    Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
    Me.RibbonControl.Size = New System.Drawing.Size(532, 130)
    Me.RibbonControl.Toolbar.ShowCustomizeItem = False
    '
    'ClientPanel
    '
    Me.ClientPanel.Controls.Add(Me.GroupControl1)
    Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
    Me.ClientPanel.Size = New System.Drawing.Size(532, 489)
    '
    'GeneralSmallImageCollection
    '
    Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    Me.GeneralSmallImageCollection.Images.SetKeyName(0, "shell32_5298.ICO")
    Me.GeneralSmallImageCollection.Images.SetKeyName(1, "shell32_45.ico")
    Me.GeneralSmallImageCollection.Images.SetKeyName(2, "shell32_295.ico")
    Me.GeneralSmallImageCollection.Images.SetKeyName(3, "shell32_183.ico")
    Me.GeneralSmallImageCollection.Images.SetKeyName(4, "ImportData.png")
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label3.Location = New System.Drawing.Point(271, 20)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(31, 13)
    Me.Label3.TabIndex = 0
    Me.Label3.Text = "RFC:"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label7.Location = New System.Drawing.Point(24, 73)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(94, 13)
    Me.Label7.TabIndex = 4
    Me.Label7.Text = "Forma de Pago:"
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label22.Location = New System.Drawing.Point(17, 21)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(101, 13)
    Me.Label22.TabIndex = 2
    Me.Label22.Text = "Método de Pago:"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label8.Location = New System.Drawing.Point(300, 17)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(57, 13)
    Me.Label8.TabIndex = 10
    Me.Label8.Text = "Importe:"
    '
    'TxtFormaPago
    '
    Me.TxtFormaPago.Location = New System.Drawing.Point(124, 70)
    Me.TxtFormaPago.MenuManager = Me.RibbonControl
    Me.TxtFormaPago.Name = "TxtFormaPago"
    Me.TxtFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtFormaPago.Properties.ReadOnly = True
    Me.TxtFormaPago.Size = New System.Drawing.Size(100, 20)
    Me.TxtFormaPago.TabIndex = 5
    Me.TxtFormaPago.Tag = "FORMAPAGO_CLAVE"
    '
    'TxtImporte
    '
    Me.TxtImporte.Location = New System.Drawing.Point(363, 14)
    Me.TxtImporte.MenuManager = Me.RibbonControl
    Me.TxtImporte.Name = "TxtImporte"
    Me.TxtImporte.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TxtImporte.Properties.Appearance.Options.UseFont = True
    Me.TxtImporte.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtImporte.Properties.NullText = "0"
    Me.TxtImporte.Size = New System.Drawing.Size(100, 20)
    Me.TxtImporte.TabIndex = 11
    '
    'TxtMetodoPago
    '
    Me.TxtMetodoPago.Enabled = False
    Me.TxtMetodoPago.Location = New System.Drawing.Point(124, 18)
    Me.TxtMetodoPago.MenuManager = Me.RibbonControl
    Me.TxtMetodoPago.Name = "TxtMetodoPago"
    Me.TxtMetodoPago.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtMetodoPago.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtMetodoPago.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtMetodoPago.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtMetodoPago.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtMetodoPago.Properties.ReadOnly = True
    Me.TxtMetodoPago.Size = New System.Drawing.Size(100, 20)
    Me.TxtMetodoPago.TabIndex = 3
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.TxtRfcCliente)
    Me.GroupControl1.Controls.Add(Me.GroupBox4)
    Me.GroupControl1.Controls.Add(Me.GroupBox2)
    Me.GroupControl1.Controls.Add(Me.GroupBox1)
    Me.GroupControl1.Controls.Add(Me.GroupBox3)
    Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(532, 489)
    Me.GroupControl1.TabIndex = 0
    '
    'TxtRfcCliente
    '
    Me.TxtRfcCliente.Location = New System.Drawing.Point(324, 129)
    Me.TxtRfcCliente.MenuManager = Me.RibbonControl
    Me.TxtRfcCliente.Name = "TxtRfcCliente"
    Me.TxtRfcCliente.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtRfcCliente.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtRfcCliente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtRfcCliente.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtRfcCliente.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtRfcCliente.Properties.ReadOnly = True
    Me.TxtRfcCliente.Size = New System.Drawing.Size(160, 20)
    Me.TxtRfcCliente.TabIndex = 10
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.TxtObservaciones)
    Me.GroupBox4.Controls.Add(Me.Label13)
    Me.GroupBox4.Controls.Add(Me.TxtNumeroOrden)
    Me.GroupBox4.Controls.Add(Me.Label20)
    Me.GroupBox4.Location = New System.Drawing.Point(21, 243)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(491, 76)
    Me.GroupBox4.TabIndex = 2
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Datos Adicionales"
    '
    'TxtObservaciones
    '
    Me.TxtObservaciones.Location = New System.Drawing.Point(124, 45)
    Me.TxtObservaciones.MenuManager = Me.RibbonControl
    Me.TxtObservaciones.Name = "TxtObservaciones"
    Me.TxtObservaciones.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtObservaciones.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtObservaciones.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtObservaciones.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtObservaciones.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtObservaciones.Properties.MaxLength = 500
    Me.TxtObservaciones.Size = New System.Drawing.Size(339, 20)
    Me.TxtObservaciones.TabIndex = 3
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label13.Location = New System.Drawing.Point(43, 48)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(75, 13)
    Me.Label13.TabIndex = 2
    Me.Label13.Text = "Observaciones:"
    '
    'TxtNumeroOrden
    '
    Me.TxtNumeroOrden.Location = New System.Drawing.Point(124, 19)
    Me.TxtNumeroOrden.MenuManager = Me.RibbonControl
    Me.TxtNumeroOrden.Name = "TxtNumeroOrden"
    Me.TxtNumeroOrden.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtNumeroOrden.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtNumeroOrden.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtNumeroOrden.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtNumeroOrden.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtNumeroOrden.Properties.MaxLength = 500
    Me.TxtNumeroOrden.Size = New System.Drawing.Size(339, 20)
    Me.TxtNumeroOrden.TabIndex = 1
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label20.Location = New System.Drawing.Point(47, 22)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(71, 13)
    Me.Label20.TabIndex = 0
    Me.Label20.Text = "No. de Orden:"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.TxtNombreEmpresa)
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Controls.Add(Me.Label1)
    Me.GroupBox2.Controls.Add(Me.TxtRfcEmpresa)
    Me.GroupBox2.Location = New System.Drawing.Point(21, 30)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(491, 76)
    Me.GroupBox2.TabIndex = 0
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Datos del Emisor"
    '
    'TxtNombreEmpresa
    '
    Me.TxtNombreEmpresa.Enabled = False
    Me.TxtNombreEmpresa.Location = New System.Drawing.Point(124, 44)
    Me.TxtNombreEmpresa.MenuManager = Me.RibbonControl
    Me.TxtNombreEmpresa.Name = "TxtNombreEmpresa"
    Me.TxtNombreEmpresa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtNombreEmpresa.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtNombreEmpresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtNombreEmpresa.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtNombreEmpresa.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtNombreEmpresa.Properties.ReadOnly = True
    Me.TxtNombreEmpresa.Size = New System.Drawing.Size(339, 20)
    Me.TxtNombreEmpresa.TabIndex = 3
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label2.Location = New System.Drawing.Point(6, 47)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(115, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Nombre de Empresa:"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label1.Location = New System.Drawing.Point(87, 21)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(31, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "RFC:"
    '
    'TxtRfcEmpresa
    '
    Me.TxtRfcEmpresa.Location = New System.Drawing.Point(124, 18)
    Me.TxtRfcEmpresa.MenuManager = Me.RibbonControl
    Me.TxtRfcEmpresa.Name = "TxtRfcEmpresa"
    Me.TxtRfcEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtRfcEmpresa.Properties.ReadOnly = True
    Me.TxtRfcEmpresa.Size = New System.Drawing.Size(155, 20)
    Me.TxtRfcEmpresa.TabIndex = 1
    Me.TxtRfcEmpresa.Tag = "SUCURSAL_RFC"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.TxtCliente)
    Me.GroupBox1.Controls.Add(Me.Label19)
    Me.GroupBox1.Controls.Add(Me.TxtEmail)
    Me.GroupBox1.Controls.Add(Me.TxtRazonSocial)
    Me.GroupBox1.Controls.Add(Me.TxtNombreComercial)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Controls.Add(Me.Label10)
    Me.GroupBox1.Controls.Add(Me.Label11)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Location = New System.Drawing.Point(21, 112)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(491, 125)
    Me.GroupBox1.TabIndex = 1
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Datos del Receptor"
    '
    'TxtCliente
    '
    Me.TxtCliente.Location = New System.Drawing.Point(124, 17)
    Me.TxtCliente.MenuManager = Me.RibbonControl
    Me.TxtCliente.Name = "TxtCliente"
    Me.TxtCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtCliente.Properties.ReadOnly = True
    Me.TxtCliente.Size = New System.Drawing.Size(122, 20)
    Me.TxtCliente.TabIndex = 9
    Me.TxtCliente.Tag = "CLIENTE_CLAVE"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label19.Location = New System.Drawing.Point(53, 20)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(65, 13)
    Me.Label19.TabIndex = 8
    Me.Label19.Text = "Cliente:"
    '
    'TxtEmail
    '
    Me.TxtEmail.Location = New System.Drawing.Point(124, 95)
    Me.TxtEmail.MenuManager = Me.RibbonControl
    Me.TxtEmail.Name = "TxtEmail"
    Me.TxtEmail.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtEmail.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtEmail.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtEmail.Properties.MaxLength = 500
    Me.TxtEmail.Size = New System.Drawing.Size(339, 20)
    Me.TxtEmail.TabIndex = 7
    '
    'TxtRazonSocial
    '
    Me.TxtRazonSocial.Enabled = False
    Me.TxtRazonSocial.Location = New System.Drawing.Point(124, 69)
    Me.TxtRazonSocial.MenuManager = Me.RibbonControl
    Me.TxtRazonSocial.Name = "TxtRazonSocial"
    Me.TxtRazonSocial.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtRazonSocial.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtRazonSocial.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtRazonSocial.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtRazonSocial.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtRazonSocial.Properties.ReadOnly = True
    Me.TxtRazonSocial.Size = New System.Drawing.Size(339, 20)
    Me.TxtRazonSocial.TabIndex = 5
    '
    'TxtNombreComercial
    '
    Me.TxtNombreComercial.Enabled = False
    Me.TxtNombreComercial.Location = New System.Drawing.Point(124, 43)
    Me.TxtNombreComercial.MenuManager = Me.RibbonControl
    Me.TxtNombreComercial.Name = "TxtNombreComercial"
    Me.TxtNombreComercial.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtNombreComercial.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtNombreComercial.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtNombreComercial.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtNombreComercial.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtNombreComercial.Properties.ReadOnly = True
    Me.TxtNombreComercial.Size = New System.Drawing.Size(339, 20)
    Me.TxtNombreComercial.TabIndex = 3
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label9.Location = New System.Drawing.Point(70, 98)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(48, 13)
    Me.Label9.TabIndex = 6
    Me.Label9.Text = "E-mail:"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label10.Location = New System.Drawing.Point(38, 72)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(80, 13)
    Me.Label10.TabIndex = 4
    Me.Label10.Text = "Razón Social:"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label11.Location = New System.Drawing.Point(6, 46)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(112, 13)
    Me.Label11.TabIndex = 2
    Me.Label11.Text = "Nombre Comercial:"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.ChkAplicaISH)
    Me.GroupBox3.Controls.Add(Me.TxtTotal)
    Me.GroupBox3.Controls.Add(Me.Label12)
    Me.GroupBox3.Controls.Add(Me.TxtImpuestos)
    Me.GroupBox3.Controls.Add(Me.Label14)
    Me.GroupBox3.Controls.Add(Me.TxtSubtotal)
    Me.GroupBox3.Controls.Add(Me.Label15)
    Me.GroupBox3.Controls.Add(Me.ChkAplicaIVA)
    Me.GroupBox3.Controls.Add(Me.TxtParidad)
    Me.GroupBox3.Controls.Add(Me.TxtCuentaIEPS)
    Me.GroupBox3.Controls.Add(Me.Label4)
    Me.GroupBox3.Controls.Add(Me.TxtUsoCFDI)
    Me.GroupBox3.Controls.Add(Me.Label5)
    Me.GroupBox3.Controls.Add(Me.TxtMoneda)
    Me.GroupBox3.Controls.Add(Me.Label6)
    Me.GroupBox3.Controls.Add(Me.TxtFormaPago)
    Me.GroupBox3.Controls.Add(Me.Label8)
    Me.GroupBox3.Controls.Add(Me.TxtMetodoPago)
    Me.GroupBox3.Controls.Add(Me.Label22)
    Me.GroupBox3.Controls.Add(Me.Label7)
    Me.GroupBox3.Controls.Add(Me.TxtImporte)
    Me.GroupBox3.Location = New System.Drawing.Point(21, 325)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(491, 154)
    Me.GroupBox3.TabIndex = 3
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Datos del Documento"
    '
    'ChkAplicaISH
    '
    Me.ChkAplicaISH.EditValue = True
    Me.ChkAplicaISH.Location = New System.Drawing.Point(241, 41)
    Me.ChkAplicaISH.MenuManager = Me.RibbonControl
    Me.ChkAplicaISH.Name = "ChkAplicaISH"
    Me.ChkAplicaISH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.ChkAplicaISH.Properties.Appearance.Options.UseFont = True
    Me.ChkAplicaISH.Properties.Caption = "Aplica ISH"
    Me.ChkAplicaISH.Size = New System.Drawing.Size(108, 19)
    Me.ChkAplicaISH.TabIndex = 20
    Me.ChkAplicaISH.Visible = False
    '
    'TxtTotal
    '
    Me.TxtTotal.EditValue = "0.00"
    Me.TxtTotal.Enabled = False
    Me.TxtTotal.Location = New System.Drawing.Point(363, 122)
    Me.TxtTotal.MenuManager = Me.RibbonControl
    Me.TxtTotal.Name = "TxtTotal"
    Me.TxtTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TxtTotal.Properties.Appearance.Options.UseFont = True
    Me.TxtTotal.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtTotal.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtTotal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtTotal.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtTotal.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtTotal.Properties.Mask.EditMask = "c"
    Me.TxtTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtTotal.Properties.ReadOnly = True
    Me.TxtTotal.Size = New System.Drawing.Size(100, 20)
    Me.TxtTotal.TabIndex = 19
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label12.Location = New System.Drawing.Point(318, 125)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(39, 13)
    Me.Label12.TabIndex = 18
    Me.Label12.Text = "Total:"
    '
    'TxtImpuestos
    '
    Me.TxtImpuestos.EditValue = "0.00"
    Me.TxtImpuestos.Enabled = False
    Me.TxtImpuestos.Location = New System.Drawing.Point(363, 96)
    Me.TxtImpuestos.MenuManager = Me.RibbonControl
    Me.TxtImpuestos.Name = "TxtImpuestos"
    Me.TxtImpuestos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TxtImpuestos.Properties.Appearance.Options.UseFont = True
    Me.TxtImpuestos.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtImpuestos.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtImpuestos.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtImpuestos.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtImpuestos.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtImpuestos.Properties.Mask.EditMask = "c"
    Me.TxtImpuestos.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtImpuestos.Properties.ReadOnly = True
    Me.TxtImpuestos.Size = New System.Drawing.Size(100, 20)
    Me.TxtImpuestos.TabIndex = 17
    '
    'Label14
    '
    Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label14.Location = New System.Drawing.Point(230, 99)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(127, 13)
    Me.Label14.TabIndex = 16
    Me.Label14.Text = "Impuestos:"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'TxtSubtotal
    '
    Me.TxtSubtotal.EditValue = "0.00"
    Me.TxtSubtotal.Enabled = False
    Me.TxtSubtotal.Location = New System.Drawing.Point(363, 70)
    Me.TxtSubtotal.MenuManager = Me.RibbonControl
    Me.TxtSubtotal.Name = "TxtSubtotal"
    Me.TxtSubtotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TxtSubtotal.Properties.Appearance.Options.UseFont = True
    Me.TxtSubtotal.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.TxtSubtotal.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
    Me.TxtSubtotal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
    Me.TxtSubtotal.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.TxtSubtotal.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.TxtSubtotal.Properties.Mask.EditMask = "C"
    Me.TxtSubtotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtSubtotal.Properties.ReadOnly = True
    Me.TxtSubtotal.Size = New System.Drawing.Size(100, 20)
    Me.TxtSubtotal.TabIndex = 15
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label15.Location = New System.Drawing.Point(299, 73)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(58, 13)
    Me.Label15.TabIndex = 14
    Me.Label15.Text = "Subtotal:"
    '
    'ChkAplicaIVA
    '
    Me.ChkAplicaIVA.EditValue = True
    Me.ChkAplicaIVA.Location = New System.Drawing.Point(355, 40)
    Me.ChkAplicaIVA.MenuManager = Me.RibbonControl
    Me.ChkAplicaIVA.Name = "ChkAplicaIVA"
    Me.ChkAplicaIVA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.ChkAplicaIVA.Properties.Appearance.Options.UseFont = True
    Me.ChkAplicaIVA.Properties.Caption = "Aplica IVA"
    Me.ChkAplicaIVA.Size = New System.Drawing.Size(108, 19)
    Me.ChkAplicaIVA.TabIndex = 13
    '
    'TxtParidad
    '
    Me.TxtParidad.EditValue = "$ 0.00"
    Me.TxtParidad.Location = New System.Drawing.Point(124, 122)
    Me.TxtParidad.MenuManager = Me.RibbonControl
    Me.TxtParidad.Name = "TxtParidad"
    Me.TxtParidad.Properties.DisplayFormat.FormatString = "c"
    Me.TxtParidad.Properties.EditFormat.FormatString = "c"
    Me.TxtParidad.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtParidad.Properties.NullText = "$ 0.00"
    Me.TxtParidad.Size = New System.Drawing.Size(100, 20)
    Me.TxtParidad.TabIndex = 9
    '
    'TxtCuentaIEPS
    '
    Me.TxtCuentaIEPS.Location = New System.Drawing.Point(0, 14)
    Me.TxtCuentaIEPS.MenuManager = Me.RibbonControl
    Me.TxtCuentaIEPS.Name = "TxtCuentaIEPS"
    Me.TxtCuentaIEPS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtCuentaIEPS.Properties.ReadOnly = True
    Me.TxtCuentaIEPS.Size = New System.Drawing.Size(18, 20)
    Me.TxtCuentaIEPS.TabIndex = 12
    Me.TxtCuentaIEPS.Visible = False
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label4.Location = New System.Drawing.Point(23, 125)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(95, 13)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "Tipo de Cambio:"
    '
    'TxtUsoCFDI
    '
    Me.TxtUsoCFDI.Location = New System.Drawing.Point(124, 96)
    Me.TxtUsoCFDI.MenuManager = Me.RibbonControl
    Me.TxtUsoCFDI.Name = "TxtUsoCFDI"
    Me.TxtUsoCFDI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtUsoCFDI.Properties.ReadOnly = True
    Me.TxtUsoCFDI.Size = New System.Drawing.Size(100, 20)
    Me.TxtUsoCFDI.TabIndex = 7
    Me.TxtUsoCFDI.Tag = "USOCFDI_CLAVE"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label5.Location = New System.Drawing.Point(58, 99)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(60, 13)
    Me.Label5.TabIndex = 6
    Me.Label5.Text = "Uso CFDI:"
    '
    'TxtMoneda
    '
    Me.TxtMoneda.EditValue = "MXN"
    Me.TxtMoneda.Location = New System.Drawing.Point(124, 44)
    Me.TxtMoneda.MenuManager = Me.RibbonControl
    Me.TxtMoneda.Name = "TxtMoneda"
    Me.TxtMoneda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TxtMoneda.Properties.ReadOnly = True
    Me.TxtMoneda.Size = New System.Drawing.Size(100, 20)
    Me.TxtMoneda.TabIndex = 1
    Me.TxtMoneda.Tag = "MONEDA_CLAVE"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label6.Location = New System.Drawing.Point(63, 47)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(55, 13)
    Me.Label6.TabIndex = 0
    Me.Label6.Text = "Moneda:"
    '
    'BarButtonItem2
    '
    Me.BarButtonItem2.Caption = "Aplicar"
    Me.BarButtonItem2.Id = 9
    Me.BarButtonItem2.ImageOptions.LargeImageIndex = 0
    Me.BarButtonItem2.Name = "BarButtonItem2"
    Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
    '
    'ImageCollection1
    '
    Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
    Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    Me.ImageCollection1.Images.SetKeyName(0, "")
    '
    'MasterOperacionesRibbonPage
    '
    Me.MasterOperacionesRibbonPage.Name = "MasterOperacionesRibbonPage"
    Me.MasterOperacionesRibbonPage.Text = "Operaciones"
    '
    'RibbonPage1
    '
    Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
    Me.RibbonPage1.Name = "RibbonPage1"
    Me.RibbonPage1.Text = "Opciones"
    '
    'RibbonPageGroup1
    '
    Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
    Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
    Me.RibbonPageGroup1.Text = "Opciones"
    '
    'validador
    '
    Me.validador.ContainerControl = Me
    '
    'xFEC501011
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(532, 650)
    Me.DescripcionFormulario = "Permite realizar el registro de Facturas de Venta"
    Me.FechaCreacionFormulario = New Date(2018, 5, 17, 0, 0, 0, 0)
    Me.KeyPreview = True
    Me.Name = "xFEC501011"
    Me.ProgramadorAutor = "Juan Pérez López"
    Me.Text = "Facturas Electrónicas"
    CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ClientPanel.ResumeLayout(False)
    CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtMetodoPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    CType(Me.TxtRfcCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    CType(Me.TxtObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtNumeroOrden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.TxtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtRfcEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    CType(Me.TxtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtRazonSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtNombreComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    CType(Me.ChkAplicaISH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtImpuestos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtSubtotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkAplicaIVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtParidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCuentaIEPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtUsoCFDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.validador, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents TxtMetodoPago As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtImporte As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtFormaPago As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents TxtEmail As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtRazonSocial As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtNombreComercial As DevExpress.XtraEditors.TextEdit
  Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
  Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
  Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents MasterOperacionesRibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
  Friend WithEvents validador As System.Windows.Forms.ErrorProvider
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents TxtRfcEmpresa As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents TxtNombreEmpresa As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents TxtUsoCFDI As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents TxtMoneda As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents TxtCuentaIEPS As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents TxtParidad As DevExpress.XtraEditors.TextEdit
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents TxtObservaciones As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents TxtNumeroOrden As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents ChkAplicaIVA As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents TxtTotal As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents TxtImpuestos As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents TxtSubtotal As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents ChkAplicaISH As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents TxtRfcCliente As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCliente As DevExpress.XtraEditors.ButtonEdit
  Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
