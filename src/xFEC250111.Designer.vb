<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC250111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC250111))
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
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.rcpGeneral = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgGeneral = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbiSave = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.lcDetail = New DevExpress.XtraLayout.LayoutControl()
        Me.cedPermitOnlyPrepayment = New DevExpress.XtraEditors.CheckEdit()
        Me.ceAllowPartialPayments = New DevExpress.XtraEditors.CheckEdit()
        Me.teAmountToPay = New DevExpress.XtraEditors.TextEdit()
        Me.heBodyMessage = New LORVAVEX.MINETRA.WinForms.HTMLEditor()
        Me.ceSavedCardPayment = New DevExpress.XtraEditors.CheckEdit()
        Me.teSecurityKey = New DevExpress.XtraEditors.TextEdit()
        Me.teReference = New DevExpress.XtraEditors.TextEdit()
        Me.teEmailTemplateName = New DevExpress.XtraEditors.TextEdit()
        Me.ceIvaTasaCero = New DevExpress.XtraEditors.CheckEdit()
        Me.ceIvaTasa16 = New DevExpress.XtraEditors.CheckEdit()
        Me.leReceiveType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lcgMain = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciReceiveTypeCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmailTemplateName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescription = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSecurityKey = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIVATasa16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIvaTasaCero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSavedCardPayment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataContainers = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDatos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ssiControl2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.lciAmountToPay = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAllowPartialPayments = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPermitOnlyPrepayment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ligFormCards = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcDetail.SuspendLayout()
        CType(Me.cedPermitOnlyPrepayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAllowPartialPayments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teAmountToPay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSavedCardPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teSecurityKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEmailTemplateName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIvaTasaCero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIvaTasa16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leReceiveType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReceiveTypeCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmailTemplateName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSecurityKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIVATasa16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIvaTasaCero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSavedCardPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataContainers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssiControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAmountToPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAllowPartialPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPermitOnlyPrepayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ligFormCards, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiSave, Me.bbiCancel})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rcpGeneral})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.lcDetail)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "filefind-32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Clientes.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Letreros.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Clientes_Nuevo.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Grid_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Letreros.png")
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "Salir_32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "BackgroundPaletteWithOptions_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "Salir_32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(3, "Clientes_Modificar.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(4, "NivelesDePrecios_32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(5, "Niveles_de_Precio.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(6, "Niveles_de_Precio_32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(7, "BackgroundPaletteWithOptions_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(8, "UnidadesDeMedida32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(9, "AccountHistoryInfo_32x32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(10, "Archivos_Trust.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(11, "Buscar_40x40.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(12, "NivelesDePrecios_32.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(13, "Grid_Modificar.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(14, "Banco.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(15, "Moneda_32.ico")
        '
        'rcpGeneral
        '
        Me.rcpGeneral.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgGeneral})
        Me.rcpGeneral.Name = "rcpGeneral"
        Me.rcpGeneral.Text = "rcpGeneral"
        '
        'rpgGeneral
        '
        Me.rpgGeneral.ItemLinks.Add(Me.bbiSave)
        Me.rpgGeneral.ItemLinks.Add(Me.bbiCancel)
        Me.rpgGeneral.Name = "rpgGeneral"
        Me.rpgGeneral.Text = "rpgGeneral"
        '
        'bbiSave
        '
        Me.bbiSave.Caption = "Guardar"
        Me.bbiSave.Id = 7
        Me.bbiSave.ImageOptions.LargeImageIndex = 1
        Me.bbiSave.Name = "bbiSave"
        ToolTipTitleItem1.Text = "Guardar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Guardar los cambios y términa la pantalla"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbiSave.SuperTip = SuperToolTip1
        '
        'bbiCancel
        '
        Me.bbiCancel.Caption = "Cancelar"
        Me.bbiCancel.Id = 8
        Me.bbiCancel.ImageOptions.LargeImageIndex = 4
        Me.bbiCancel.Name = "bbiCancel"
        ToolTipTitleItem3.Text = "Cancelar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cancelar los cambios y termina la pantalla"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Ayuda"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bbiCancel.SuperTip = SuperToolTip2
        '
        'lcDetail
        '
        Me.lcDetail.Controls.Add(Me.cedPermitOnlyPrepayment)
        Me.lcDetail.Controls.Add(Me.ceAllowPartialPayments)
        Me.lcDetail.Controls.Add(Me.teAmountToPay)
        Me.lcDetail.Controls.Add(Me.heBodyMessage)
        Me.lcDetail.Controls.Add(Me.ceSavedCardPayment)
        Me.lcDetail.Controls.Add(Me.teSecurityKey)
        Me.lcDetail.Controls.Add(Me.teReference)
        Me.lcDetail.Controls.Add(Me.teEmailTemplateName)
        Me.lcDetail.Controls.Add(Me.ceIvaTasaCero)
        Me.lcDetail.Controls.Add(Me.ceIvaTasa16)
        Me.lcDetail.Controls.Add(Me.leReceiveType)
        Me.lcDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcDetail.Location = New System.Drawing.Point(0, 0)
        Me.lcDetail.Name = "lcDetail"
        Me.lcDetail.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1128, 330, 250, 350))
        Me.lcDetail.OptionsView.UseDefaultDragAndDropRendering = False
        Me.lcDetail.Root = Me.lcgMain
        Me.lcDetail.Size = New System.Drawing.Size(782, 418)
        Me.lcDetail.TabIndex = 0
        Me.lcDetail.Text = "lcDetail"
        '
        'cedPermitOnlyPrepayment
        '
        Me.cedPermitOnlyPrepayment.Location = New System.Drawing.Point(431, 108)
        Me.cedPermitOnlyPrepayment.MenuManager = Me.RibbonControl
        Me.cedPermitOnlyPrepayment.Name = "cedPermitOnlyPrepayment"
        Me.cedPermitOnlyPrepayment.Properties.Caption = "SoloPrepago"
        Me.cedPermitOnlyPrepayment.Size = New System.Drawing.Size(158, 19)
        Me.cedPermitOnlyPrepayment.StyleController = Me.lcDetail
        Me.cedPermitOnlyPrepayment.TabIndex = 14
        '
        'ceAllowPartialPayments
        '
        Me.ceAllowPartialPayments.Location = New System.Drawing.Point(12, 387)
        Me.ceAllowPartialPayments.MenuManager = Me.RibbonControl
        Me.ceAllowPartialPayments.Name = "ceAllowPartialPayments"
        Me.ceAllowPartialPayments.Properties.Caption = "PermitirPagosParciales"
        Me.ceAllowPartialPayments.Size = New System.Drawing.Size(758, 19)
        Me.ceAllowPartialPayments.StyleController = Me.lcDetail
        ToolTipTitleItem5.Text = "PermitirPagosParciales"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Permite que el beneficiario de manera normal proceda exactamente como se requiere" &
    ", pero con la posibilidad de realizarse en parcialidades del monto total de la o" &
    "peración e inclusive de manera autorrecurrente los pagos parciales por el monto " &
    "pactado realizado con un contrato via electrónica."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Ayuda"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.ceAllowPartialPayments.SuperTip = SuperToolTip3
        Me.ceAllowPartialPayments.TabIndex = 13
        '
        'teAmountToPay
        '
        Me.teAmountToPay.Location = New System.Drawing.Point(720, 108)
        Me.teAmountToPay.MenuManager = Me.RibbonControl
        Me.teAmountToPay.Name = "teAmountToPay"
        Me.teAmountToPay.Properties.ReadOnly = True
        Me.teAmountToPay.Size = New System.Drawing.Size(50, 20)
        Me.teAmountToPay.StyleController = Me.lcDetail
        Me.teAmountToPay.TabIndex = 12
        '
        'heBodyMessage
        '
        Me.heBodyMessage.BodyBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.heBodyMessage.BodyInnerHTML = Nothing
        Me.heBodyMessage.BodyInnerText = Nothing
        Me.heBodyMessage.Document = Nothing
        Me.heBodyMessage.Location = New System.Drawing.Point(24, 162)
        Me.heBodyMessage.Name = "heBodyMessage"
        Me.heBodyMessage.Size = New System.Drawing.Size(734, 209)
        Me.heBodyMessage.TabIndex = 11
        '
        'ceSavedCardPayment
        '
        Me.ceSavedCardPayment.Location = New System.Drawing.Point(270, 108)
        Me.ceSavedCardPayment.MenuManager = Me.RibbonControl
        Me.ceSavedCardPayment.Name = "ceSavedCardPayment"
        Me.ceSavedCardPayment.Properties.Caption = "PermitirPagosParciales"
        Me.ceSavedCardPayment.Size = New System.Drawing.Size(157, 19)
        Me.ceSavedCardPayment.StyleController = Me.lcDetail
        ToolTipTitleItem7.Text = "PermitirPagosParciales"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Permite que el beneficiario de manera normal proceda exactamente como se requiere" &
    ", pero con la posibilidad de realizarse en parcialidades del monto total de la o" &
    "peración e inclusive de manera autorrecurrente los pagos parciales por el monto " &
    "pactado realizado con un contrato via electrónica."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Ayuda"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.ceSavedCardPayment.SuperTip = SuperToolTip4
        Me.ceSavedCardPayment.TabIndex = 10
        '
        'teSecurityKey
        '
        Me.teSecurityKey.Location = New System.Drawing.Point(139, 84)
        Me.teSecurityKey.MenuManager = Me.RibbonControl
        Me.teSecurityKey.Name = "teSecurityKey"
        Me.teSecurityKey.Properties.MaxLength = 200
        Me.teSecurityKey.Size = New System.Drawing.Size(631, 20)
        Me.teSecurityKey.StyleController = Me.lcDetail
        ToolTipTitleItem9.Text = "Clave de seguridad"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Indicar la clave de seguridad para el emisor del correo electrónico"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Ayuda"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.teSecurityKey.SuperTip = SuperToolTip5
        Me.teSecurityKey.TabIndex = 7
        '
        'teReference
        '
        Me.teReference.Location = New System.Drawing.Point(139, 60)
        Me.teReference.MenuManager = Me.RibbonControl
        Me.teReference.Name = "teReference"
        Me.teReference.Properties.MaxLength = 80
        Me.teReference.Size = New System.Drawing.Size(631, 20)
        Me.teReference.StyleController = Me.lcDetail
        ToolTipTitleItem11.Text = "Referencia"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Indicar al referencia del correo electrónico"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Ayuda"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.teReference.SuperTip = SuperToolTip6
        Me.teReference.TabIndex = 6
        '
        'teEmailTemplateName
        '
        Me.teEmailTemplateName.Location = New System.Drawing.Point(139, 36)
        Me.teEmailTemplateName.MenuManager = Me.RibbonControl
        Me.teEmailTemplateName.Name = "teEmailTemplateName"
        Me.teEmailTemplateName.Properties.MaxLength = 50
        Me.teEmailTemplateName.Size = New System.Drawing.Size(631, 20)
        Me.teEmailTemplateName.StyleController = Me.lcDetail
        ToolTipTitleItem13.Text = "Nombre del correo de la piantilla"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Indicar el nombre de plantilla del correo elctrónico"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Ayuda"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.teEmailTemplateName.SuperTip = SuperToolTip7
        Me.teEmailTemplateName.TabIndex = 5
        '
        'ceIvaTasaCero
        '
        Me.ceIvaTasaCero.Location = New System.Drawing.Point(150, 108)
        Me.ceIvaTasaCero.MenuManager = Me.RibbonControl
        Me.ceIvaTasaCero.Name = "ceIvaTasaCero"
        Me.ceIvaTasaCero.Properties.Caption = "Requiere Saldo a Favor"
        Me.ceIvaTasaCero.Size = New System.Drawing.Size(116, 19)
        Me.ceIvaTasaCero.StyleController = Me.lcDetail
        ToolTipTitleItem15.Text = "Saldo a favor"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Que requiere saldo a favor por el lado del cliente para validar la operación a d" &
    "istancia"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Ayuda"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.ceIvaTasaCero.SuperTip = SuperToolTip8
        Me.ceIvaTasaCero.TabIndex = 9
        '
        'ceIvaTasa16
        '
        Me.ceIvaTasa16.Location = New System.Drawing.Point(12, 108)
        Me.ceIvaTasa16.MenuManager = Me.RibbonControl
        Me.ceIvaTasa16.Name = "ceIvaTasa16"
        Me.ceIvaTasa16.Properties.Caption = ">=Aceptar mensajesBRD"
        Me.ceIvaTasa16.Size = New System.Drawing.Size(134, 19)
        Me.ceIvaTasa16.StyleController = Me.lcDetail
        ToolTipTitleItem17.Text = "Aceptar mensajes de Whatsapp"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Que indica la aceptación de ecibir mensajes de whatsapp para su uso en operación " &
    "a distancia"
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Ayuda"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.ceIvaTasa16.SuperTip = SuperToolTip9
        Me.ceIvaTasa16.TabIndex = 8
        '
        'leReceiveType
        '
        Me.leReceiveType.Location = New System.Drawing.Point(139, 12)
        Me.leReceiveType.MenuManager = Me.RibbonControl
        Me.leReceiveType.Name = "leReceiveType"
        Me.leReceiveType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leReceiveType.Properties.Appearance.Options.UseFont = True
        Me.leReceiveType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leReceiveType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dtoIdTipoComprobante", "Id Tipo Comprobante"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("txtDescripcion", "Comprobante")})
        Me.leReceiveType.Properties.NullText = "[Seleccionar]"
        Me.leReceiveType.Size = New System.Drawing.Size(185, 20)
        Me.leReceiveType.StyleController = Me.lcDetail
        ToolTipTitleItem19.Text = "Tipos de operación en Comprobantes"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Seleccionar el tipos de comprobante "
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Ayuda"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.leReceiveType.SuperTip = SuperToolTip10
        Me.leReceiveType.TabIndex = 4
        '
        'lcgMain
        '
        Me.lcgMain.CustomizationFormText = "lcgMain"
        Me.lcgMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgMain.GroupBordersVisible = False
        Me.lcgMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciReceiveTypeCode, Me.lciEmailTemplateName, Me.lciDescription, Me.lciSecurityKey, Me.lciIVATasa16, Me.lciIvaTasaCero, Me.lciSavedCardPayment, Me.lciDataContainers, Me.ssiControl2, Me.lciAmountToPay, Me.lciAllowPartialPayments, Me.lciPermitOnlyPrepayment})
        Me.lcgMain.Name = "lcgMain"
        Me.lcgMain.OptionsItemText.TextToControlDistance = 2
        Me.lcgMain.Size = New System.Drawing.Size(782, 418)
        Me.lcgMain.TextVisible = False
        '
        'lciReceiveTypeCode
        '
        Me.lciReceiveTypeCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciReceiveTypeCode.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciReceiveTypeCode.AppearanceItemCaption.Options.UseFont = True
        Me.lciReceiveTypeCode.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciReceiveTypeCode.Control = Me.leReceiveType
        Me.lciReceiveTypeCode.CustomizationFormText = "lciAllowPartialPayments"
        Me.lciReceiveTypeCode.Location = New System.Drawing.Point(0, 0)
        Me.lciReceiveTypeCode.Name = "lciReceiveTypeCode"
        Me.lciReceiveTypeCode.Size = New System.Drawing.Size(316, 24)
        Me.lciReceiveTypeCode.Text = "Trámite/Recibo"
        Me.lciReceiveTypeCode.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciEmailTemplateName
        '
        Me.lciEmailTemplateName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEmailTemplateName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciEmailTemplateName.AppearanceItemCaption.Options.UseFont = True
        Me.lciEmailTemplateName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciEmailTemplateName.Control = Me.teEmailTemplateName
        Me.lciEmailTemplateName.CustomizationFormText = "lciPermitOnlyPrepayment"
        Me.lciEmailTemplateName.Location = New System.Drawing.Point(0, 24)
        Me.lciEmailTemplateName.Name = "lciEmailTemplateName"
        Me.lciEmailTemplateName.Size = New System.Drawing.Size(762, 24)
        Me.lciEmailTemplateName.Text = "Nombre del Correo"
        Me.lciEmailTemplateName.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciDescription
        '
        Me.lciDescription.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescription.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciDescription.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescription.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDescription.Control = Me.teReference
        Me.lciDescription.CustomizationFormText = "Descripción"
        Me.lciDescription.Location = New System.Drawing.Point(0, 48)
        Me.lciDescription.Name = "lciDescription"
        Me.lciDescription.Size = New System.Drawing.Size(762, 24)
        Me.lciDescription.Text = "Referencia"
        Me.lciDescription.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciSecurityKey
        '
        Me.lciSecurityKey.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSecurityKey.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lciSecurityKey.AppearanceItemCaption.Options.UseFont = True
        Me.lciSecurityKey.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciSecurityKey.Control = Me.teSecurityKey
        Me.lciSecurityKey.CustomizationFormText = "Clave de segurdad"
        Me.lciSecurityKey.Location = New System.Drawing.Point(0, 72)
        Me.lciSecurityKey.Name = "lciSecurityKey"
        Me.lciSecurityKey.Size = New System.Drawing.Size(762, 24)
        Me.lciSecurityKey.Text = "Clave de Seguridad"
        Me.lciSecurityKey.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciIVATasa16
        '
        Me.lciIVATasa16.Control = Me.ceIvaTasa16
        Me.lciIVATasa16.CustomizationFormText = "lciIVATasa16"
        Me.lciIVATasa16.Location = New System.Drawing.Point(0, 96)
        Me.lciIVATasa16.Name = "lciIVATasa16"
        Me.lciIVATasa16.Size = New System.Drawing.Size(138, 24)
        Me.lciIVATasa16.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIVATasa16.TextVisible = False
        '
        'lciIvaTasaCero
        '
        Me.lciIvaTasaCero.Control = Me.ceIvaTasaCero
        Me.lciIvaTasaCero.CustomizationFormText = "lciIvaTasaCero"
        Me.lciIvaTasaCero.Location = New System.Drawing.Point(138, 96)
        Me.lciIvaTasaCero.Name = "lciIvaTasaCero"
        Me.lciIvaTasaCero.Size = New System.Drawing.Size(120, 24)
        Me.lciIvaTasaCero.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIvaTasaCero.TextVisible = False
        '
        'lciSavedCardPayment
        '
        Me.lciSavedCardPayment.Control = Me.ceSavedCardPayment
        Me.lciSavedCardPayment.CustomizationFormText = "lciSavedCardPayment"
        Me.lciSavedCardPayment.Location = New System.Drawing.Point(258, 96)
        Me.lciSavedCardPayment.Name = "lciSavedCardPayment"
        Me.lciSavedCardPayment.Size = New System.Drawing.Size(161, 24)
        Me.lciSavedCardPayment.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSavedCardPayment.TextVisible = False
        '
        'lciDataContainers
        '
        Me.lciDataContainers.CustomizationFormText = "Recipientes de Datos"
        Me.lciDataContainers.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDatos})
        Me.lciDataContainers.Location = New System.Drawing.Point(0, 120)
        Me.lciDataContainers.Name = "lciDataContainers"
        Me.lciDataContainers.OptionsItemText.TextToControlDistance = 2
        Me.lciDataContainers.Size = New System.Drawing.Size(762, 255)
        Me.lciDataContainers.Text = "Mensaje del Correo del Sistema"
        '
        'lciDatos
        '
        Me.lciDatos.Control = Me.heBodyMessage
        Me.lciDatos.CustomizationFormText = "lciDatos"
        Me.lciDatos.Location = New System.Drawing.Point(0, 0)
        Me.lciDatos.Name = "lciDatos"
        Me.lciDatos.Size = New System.Drawing.Size(738, 213)
        Me.lciDatos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDatos.TextVisible = False
        '
        'ssiControl2
        '
        Me.ssiControl2.AllowHotTrack = False
        Me.ssiControl2.CustomizationFormText = "ssiControl2"
        Me.ssiControl2.Location = New System.Drawing.Point(316, 0)
        Me.ssiControl2.Name = "ssiControl2"
        Me.ssiControl2.Size = New System.Drawing.Size(446, 24)
        '
        'lciAmountToPay
        '
        Me.lciAmountToPay.Control = Me.teAmountToPay
        Me.lciAmountToPay.CustomizationFormText = "Cantidad a Pagar"
        Me.lciAmountToPay.Location = New System.Drawing.Point(581, 96)
        Me.lciAmountToPay.Name = "lciAmountToPay"
        Me.lciAmountToPay.Size = New System.Drawing.Size(181, 24)
        Me.lciAmountToPay.Text = "Cantidad a Pagar"
        Me.lciAmountToPay.TextSize = New System.Drawing.Size(125, 13)
        Me.lciAmountToPay.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciAllowPartialPayments
        '
        Me.lciAllowPartialPayments.Control = Me.ceAllowPartialPayments
        Me.lciAllowPartialPayments.Location = New System.Drawing.Point(0, 375)
        Me.lciAllowPartialPayments.Name = "lciAllowPartialPayments"
        Me.lciAllowPartialPayments.Size = New System.Drawing.Size(762, 23)
        Me.lciAllowPartialPayments.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAllowPartialPayments.TextVisible = False
        '
        'lciPermitOnlyPrepayment
        '
        Me.lciPermitOnlyPrepayment.Control = Me.cedPermitOnlyPrepayment
        Me.lciPermitOnlyPrepayment.Location = New System.Drawing.Point(419, 96)
        Me.lciPermitOnlyPrepayment.Name = "lciPermitOnlyPrepayment"
        Me.lciPermitOnlyPrepayment.Size = New System.Drawing.Size(162, 24)
        Me.lciPermitOnlyPrepayment.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPermitOnlyPrepayment.TextVisible = False
        '
        'ligFormCards
        '
        Me.ligFormCards.CustomizationFormText = "Canales de Pago"
        Me.ligFormCards.Location = New System.Drawing.Point(0, 119)
        Me.ligFormCards.Name = "ligFormCards"
        Me.ligFormCards.OptionsItemText.TextToControlDistance = 2
        Me.ligFormCards.Size = New System.Drawing.Size(754, 291)
        Me.ligFormCards.Text = "Canales de Pago"
        '
        'xFEC250111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC250111"
        Me.Text = "Plantilla de Mensaje del Correo del Sistema"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcDetail.ResumeLayout(False)
        CType(Me.cedPermitOnlyPrepayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceAllowPartialPayments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teAmountToPay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSavedCardPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teSecurityKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teEmailTemplateName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIvaTasaCero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIvaTasa16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leReceiveType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReceiveTypeCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmailTemplateName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSecurityKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIVATasa16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIvaTasaCero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSavedCardPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataContainers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssiControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAmountToPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAllowPartialPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPermitOnlyPrepayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ligFormCards, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents rcpGeneral As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgGeneral As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lcDetail As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgMain As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents leReceiveType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciReceiveTypeCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teSecurityKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teEmailTemplateName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciEmailTemplateName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescription As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSecurityKey As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceSavedCardPayment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceIvaTasaCero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceIvaTasa16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciIVATasa16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciIvaTasaCero As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ligFormCards As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciSavedCardPayment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataContainers As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents heBodyMessage As LORVAVEX.MINETRA.WinForms.HTMLEditor
    Friend WithEvents lciDatos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssiControl2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents teAmountToPay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAmountToPay As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cedPermitOnlyPrepayment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceAllowPartialPayments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciAllowPartialPayments As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPermitOnlyPrepayment As DevExpress.XtraLayout.LayoutControlItem
End Class
