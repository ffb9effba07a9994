<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC930010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC930010))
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
        Me.RibbonPageInicio = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupConfiguracion = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BtnGuardar = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TxtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.TxtID_CLIENTE_GENERADO = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCIDFLUJO = New DevExpress.XtraEditors.TextEdit()
        Me.TxtID_CLIENTE_RELACIONADO = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItemClienteRelacionado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemFlujo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemClienteGenerado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemEgreso = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemNombre = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ButtonEdiT1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.ButtonEdiT2 = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TxtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtID_CLIENTE_GENERADO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCIDFLUJO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtID_CLIENTE_RELACIONADO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClienteRelacionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFlujo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClienteGenerado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEgreso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdiT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdiT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnGuardar})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageInicio})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "345.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "328.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "356.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "297.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "DELETE.ICO")
        '
        'RibbonPageInicio
        '
        Me.RibbonPageInicio.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupConfiguracion})
        Me.RibbonPageInicio.Name = "RibbonPageInicio"
        Me.RibbonPageInicio.Text = "Inicio"
        '
        'RibbonPageGroupConfiguracion
        '
        Me.RibbonPageGroupConfiguracion.ItemLinks.Add(Me.BtnGuardar)
        Me.RibbonPageGroupConfiguracion.Name = "RibbonPageGroupConfiguracion"
        Me.RibbonPageGroupConfiguracion.Text = "Configuración"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Caption = "Guardar"
        Me.BtnGuardar.Id = 9
        Me.BtnGuardar.LargeImageIndex = 1
        Me.BtnGuardar.Name = "BtnGuardar"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TxtNombre)
        Me.LayoutControl1.Controls.Add(Me.TxtID_CLIENTE_GENERADO)
        Me.LayoutControl1.Controls.Add(Me.TxtCIDFLUJO)
        Me.LayoutControl1.Controls.Add(Me.TxtID_CLIENTE_RELACIONADO)
        Me.LayoutControl1.Controls.Add(Me.ButtonEdiT1)
        Me.LayoutControl1.Controls.Add(Me.ButtonEdiT2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(577, 338, 250, 350)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(780, 417)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TxtNombre
        '
        Me.TxtNombre.Location = New System.Drawing.Point(126, 132)
        Me.TxtNombre.MenuManager = Me.RibbonControl
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.Properties.Mask.EditMask = "d"
        Me.TxtNombre.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtNombre.Size = New System.Drawing.Size(333, 20)
        Me.TxtNombre.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Nombre"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Nombre de consentimiento"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "F4 para seleccionar, Enter para modificar"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.TxtNombre.SuperTip = SuperToolTip1
        Me.TxtNombre.TabIndex = 12
        '
        'TxtID_CLIENTE_GENERADO
        '
        Me.TxtID_CLIENTE_GENERADO.Location = New System.Drawing.Point(126, 60)
        Me.TxtID_CLIENTE_GENERADO.MenuManager = Me.RibbonControl
        Me.TxtID_CLIENTE_GENERADO.Name = "TxtID_CLIENTE_GENERADO"
        Me.TxtID_CLIENTE_GENERADO.Properties.Mask.EditMask = "d"
        Me.TxtID_CLIENTE_GENERADO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtID_CLIENTE_GENERADO.Size = New System.Drawing.Size(333, 20)
        Me.TxtID_CLIENTE_GENERADO.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Id Cliente Relacionado"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Nombre del cliente que lo solicita"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "F4 para seleccionar, Enter para modificar"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.TxtID_CLIENTE_GENERADO.SuperTip = SuperToolTip2
        Me.TxtID_CLIENTE_GENERADO.TabIndex = 10
        '
        'TxtCIDFLUJO
        '
        Me.TxtCIDFLUJO.Location = New System.Drawing.Point(126, 12)
        Me.TxtCIDFLUJO.MenuManager = Me.RibbonControl
        Me.TxtCIDFLUJO.Name = "TxtCIDFLUJO"
        Me.TxtCIDFLUJO.Properties.Mask.EditMask = "[0-9]{3}"
        Me.TxtCIDFLUJO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtCIDFLUJO.Size = New System.Drawing.Size(333, 20)
        Me.TxtCIDFLUJO.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = "Id Flujo"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Nombre del procedimiento instalado"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "F4 para seleccionar, Enter para modificar"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.TxtCIDFLUJO.SuperTip = SuperToolTip3
        Me.TxtCIDFLUJO.TabIndex = 7
        '
        'TxtID_CLIENTE_RELACIONADO
        '
        Me.TxtID_CLIENTE_RELACIONADO.Location = New System.Drawing.Point(126, 108)
        Me.TxtID_CLIENTE_RELACIONADO.MenuManager = Me.RibbonControl
        Me.TxtID_CLIENTE_RELACIONADO.Name = "TxtID_CLIENTE_RELACIONADO"
        Me.TxtID_CLIENTE_RELACIONADO.Properties.Mask.EditMask = "[0-9]{3}"
        Me.TxtID_CLIENTE_RELACIONADO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtID_CLIENTE_RELACIONADO.Size = New System.Drawing.Size(333, 20)
        Me.TxtID_CLIENTE_RELACIONADO.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = "Id Cliente"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Nombre del cliente en el cual se cargara presupuesto"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "F4 para seleccionar, Enter para modificar"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.TxtID_CLIENTE_RELACIONADO.SuperTip = SuperToolTip4
        Me.TxtID_CLIENTE_RELACIONADO.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemClienteRelacionado, Me.LayoutControlItemFlujo, Me.LayoutControlItemEntrada, Me.LayoutControlItemClienteGenerado, Me.LayoutControlItemEgreso, Me.EmptySpaceItem1, Me.LayoutControlItemNombre, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 417)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemClienteRelacionado
        '
        Me.LayoutControlItemClienteRelacionado.Control = Me.TxtID_CLIENTE_RELACIONADO
        Me.LayoutControlItemClienteRelacionado.CustomizationFormText = "LayoutControlItemClienteRelacionado"
        Me.LayoutControlItemClienteRelacionado.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemClienteRelacionado.Name = "LayoutControlItemClienteRelacionado"
        Me.LayoutControlItemClienteRelacionado.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemClienteRelacionado.Text = "Id Cliente"
        Me.LayoutControlItemClienteRelacionado.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemFlujo
        '
        Me.LayoutControlItemFlujo.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItemFlujo.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItemFlujo.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemFlujo.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItemFlujo.Control = Me.TxtCIDFLUJO
        Me.LayoutControlItemFlujo.CustomizationFormText = "LayoutControlItemFlujo"
        Me.LayoutControlItemFlujo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemFlujo.Name = "LayoutControlItemFlujo"
        Me.LayoutControlItemFlujo.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemFlujo.Text = "Id Flujo"
        Me.LayoutControlItemFlujo.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemEntrada
        '
        Me.LayoutControlItemEntrada.Control = Me.ButtonEdiT1
        Me.LayoutControlItemEntrada.CustomizationFormText = "LayoutControlItemEntrada"
        Me.LayoutControlItemEntrada.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemEntrada.Name = "LayoutControlItemEntrada"
        Me.LayoutControlItemEntrada.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemEntrada.Text = "Proceso para gasto:"
        Me.LayoutControlItemEntrada.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemClienteGenerado
        '
        Me.LayoutControlItemClienteGenerado.Control = Me.TxtID_CLIENTE_GENERADO
        Me.LayoutControlItemClienteGenerado.CustomizationFormText = "LayoutControlItemClienteGenerado"
        Me.LayoutControlItemClienteGenerado.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemClienteGenerado.Name = "LayoutControlItemClienteGenerado"
        Me.LayoutControlItemClienteGenerado.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemClienteGenerado.Text = "Cliente Relacionado:"
        Me.LayoutControlItemClienteGenerado.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemEgreso
        '
        Me.LayoutControlItemEgreso.Control = Me.ButtonEdiT2
        Me.LayoutControlItemEgreso.CustomizationFormText = "LayoutControlItemEgreso"
        Me.LayoutControlItemEgreso.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemEgreso.Name = "LayoutControlItemEgreso"
        Me.LayoutControlItemEgreso.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemEgreso.Text = "Proceso para ingreso:"
        Me.LayoutControlItemEgreso.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(451, 253)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNombre
        '
        Me.LayoutControlItemNombre.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItemNombre.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItemNombre.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemNombre.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItemNombre.Control = Me.TxtNombre
        Me.LayoutControlItemNombre.CustomizationFormText = "Nombre"
        Me.LayoutControlItemNombre.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemNombre.Name = "LayoutControlItemNombre"
        Me.LayoutControlItemNombre.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItemNombre.Text = "Nombre"
        Me.LayoutControlItemNombre.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(451, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(309, 397)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "376.ICO")
        Me.LargeImageCollection.Images.SetKeyName(1, "311.ico")
        '
        'ButtonEdiT1
        '
        Me.ButtonEdiT1.Location = New System.Drawing.Point(126, 36)
        Me.ButtonEdiT1.MenuManager = Me.RibbonControl
        Me.ButtonEdiT1.Name = "ButtonEdiT1"
        Me.ButtonEdiT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdiT1.Size = New System.Drawing.Size(333, 20)
        Me.ButtonEdiT1.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Proceso de Entrada"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Enter para entrar y seleccionar"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.ButtonEdiT1.SuperTip = SuperToolTip5
        Me.ButtonEdiT1.TabIndex = 9
        '
        'ButtonEdiT2
        '
        Me.ButtonEdiT2.Location = New System.Drawing.Point(126, 84)
        Me.ButtonEdiT2.MenuManager = Me.RibbonControl
        Me.ButtonEdiT2.Name = "ButtonEdiT2"
        Me.ButtonEdiT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdiT2.Size = New System.Drawing.Size(333, 20)
        Me.ButtonEdiT2.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Text = "Proceso de salida"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Cargar Proceso de egreso"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "F4 para seleccionar, Enter para modificar"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.ButtonEdiT2.SuperTip = SuperToolTip6
        Me.ButtonEdiT2.TabIndex = 11
        '
        'xFEC930010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC930010"
        Me.Text = "Configuraión Gasto Permitidos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TxtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtID_CLIENTE_GENERADO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCIDFLUJO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtID_CLIENTE_RELACIONADO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemClienteRelacionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFlujo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemClienteGenerado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEgreso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdiT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdiT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnGuardar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageInicio As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupConfiguracion As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TxtID_CLIENTE_GENERADO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCIDFLUJO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtID_CLIENTE_RELACIONADO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItemClienteRelacionado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemFlujo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemClienteGenerado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemEgreso As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TxtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItemNombre As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents ButtonEdiT1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ButtonEdiT2 As DevExpress.XtraEditors.ButtonEdit
End Class
