<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC900010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC900010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Concepto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarButtonItem_Name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Tax_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BOOK_PID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTNUMBER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTNAME2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTTAXID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BRCODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BRNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDI_USOCFDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDI_USOCFDI_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTCONTACTNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.contactemail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CLIENTREGFISCALNUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pais_Destino_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pais_Destino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pais_Procedencia_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pais_Procedencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Motivo_Traslado_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Motivo_Traslado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Tipo_Operacion_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Tipo_Operacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_INCOTERM_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_INCOTERM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Certificado_Origen_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Certificado_Origen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Clave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Aduana = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Patente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Numero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Fecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Pedimento_Pais_Origen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Observaciones = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Currency_TC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Dms_UserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Dms_UserCreate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Dms_UserEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SelectedItems = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "btn_accept.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "btn_cancel.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "btn_catalogo.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "btn_default.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "btn_mapeo.ico")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Comercio Exterior"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "General"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Nuevo Complemento"
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.LargeImageIndex = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem1.Text = "Nuevo Complemento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Crea un Nuevo Complemento para el pago de la factura actual"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Atributos"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarButtonItem1.SuperTip = SuperToolTip1
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Modificar Complemento"
        Me.BarButtonItem2.Id = 10
        Me.BarButtonItem2.LargeImageIndex = 4
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem3.Text = "Modificar Complemento"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica un Complemento para el pago de la factura actual"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Atributos"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem2.SuperTip = SuperToolTip2
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Eliminar Complemento"
        Me.BarButtonItem3.Id = 11
        Me.BarButtonItem3.LargeImageIndex = 3
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem5.Text = "Eliminar Complemento"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Elimina un Complemento para el pago de la factura actual"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Atributos"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.BarButtonItem3.SuperTip = SuperToolTip3
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Mercancías"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Consultar"
        Me.BarButtonItem4.Id = 12
        Me.BarButtonItem4.LargeImageIndex = 5
        Me.BarButtonItem4.Name = "BarButtonItem4"
        ToolTipTitleItem7.Text = "Consultar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Consulta las Mercancías asociadas al Complemento"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "dws"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItem4.SuperTip = SuperToolTip4
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Converted File26.jpg")
        Me.ImageCollection1.Images.SetKeyName(1, "31.png")
        Me.ImageCollection1.Images.SetKeyName(2, "32.png")
        Me.ImageCollection1.Images.SetKeyName(3, "33.png")
        Me.ImageCollection1.Images.SetKeyName(4, "34.png")
        Me.ImageCollection1.Images.SetKeyName(5, "35.png")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(780, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Concepto, Me.GridColumn2, Me.BarButtonItem_Name, Me.GridColumn4, Me.Tax_ID, Me.PID, Me.BOOK_PID, Me.CLIENTID, Me.CLIENTNUMBER, Me.CLIENTNAME2, Me.CLIENTTAXID, Me.BRCODE, Me.BRNAME, Me.CFDI_USOCFDI, Me.CFDI_USOCFDI_CODE, Me.CLIENTCONTACTNAME, Me.contactemail, Me.CLIENTREGFISCALNUM, Me.GridColumn1, Me.GridColumn_FORMDETAILSREGFISCAL_TEXT, Me.GridColumn_Pais_Destino_Clave, Me.GridColumn_Pais_Destino, Me.GridColumn_Pais_Procedencia_Clave, Me.GridColumn_Pais_Procedencia, Me.GridColumn_Motivo_Traslado_Clave, Me.GridColumn_Motivo_Traslado, Me.GridColumn_Tipo_Operacion_Clave, Me.GridColumn_Tipo_Operacion, Me.GridColumn_INCOTERM_Clave, Me.GridColumn_INCOTERM, Me.GridColumn_Certificado_Origen_Clave, Me.GridColumn_Certificado_Origen, Me.GridColumn_Pedimento_Clave, Me.GridColumn_Pedimento_Aduana, Me.GridColumn_Pedimento_Patente, Me.GridColumn_Pedimento_Numero, Me.GridColumn_Pedimento_Fecha, Me.GridColumn_Pedimento_Pais_Origen, Me.GridColumn_Observaciones, Me.CurrencyCode, Me.GridColumn_Currency_TC, Me.Dms_UserName, Me.Dms_UserCreate, Me.Dms_UserEdit, Me.SelectedItems, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupPanelText = " "
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        '
        'Concepto
        '
        Me.Concepto.Caption = "ID"
        Me.Concepto.FieldName = "ID"
        Me.Concepto.Name = "Concepto"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Concepto"
        Me.GridColumn2.FieldName = "Concepto"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 100
        '
        'BarButtonItem_Name
        '
        Me.BarButtonItem_Name.Caption = "ID"
        Me.BarButtonItem_Name.FieldName = "Concepto_ID"
        Me.BarButtonItem_Name.Name = "BarButtonItem_Name"
        Me.BarButtonItem_Name.Visible = True
        Me.BarButtonItem_Name.VisibleIndex = 1
        Me.BarButtonItem_Name.Width = 150
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID Operacion"
        Me.GridColumn4.FieldName = "Flujo"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 200
        '
        'Tax_ID
        '
        Me.Tax_ID.Caption = "Rfc"
        Me.Tax_ID.FieldName = "Tax_ID"
        Me.Tax_ID.Name = "Tax_ID"
        Me.Tax_ID.Visible = True
        Me.Tax_ID.VisibleIndex = 3
        Me.Tax_ID.Width = 200
        '
        'PID
        '
        Me.PID.Caption = "ID"
        Me.PID.FieldName = "PID"
        Me.PID.Name = "PID"
        Me.PID.Visible = True
        Me.PID.VisibleIndex = 4
        Me.PID.Width = 200
        '
        'BOOK_PID
        '
        Me.BOOK_PID.Caption = "ID Libro"
        Me.BOOK_PID.FieldName = "BOOK_PID"
        Me.BOOK_PID.Name = "BOOK_PID"
        Me.BOOK_PID.Visible = True
        Me.BOOK_PID.VisibleIndex = 5
        Me.BOOK_PID.Width = 200
        '
        'CLIENTID
        '
        Me.CLIENTID.Caption = "CLIENTID"
        Me.CLIENTID.FieldName = "CLIENTID"
        Me.CLIENTID.Name = "CLIENTID"
        Me.CLIENTID.Visible = True
        Me.CLIENTID.VisibleIndex = 6
        Me.CLIENTID.Width = 200
        '
        'CLIENTNUMBER
        '
        Me.CLIENTNUMBER.Caption = "TableName"
        Me.CLIENTNUMBER.FieldName = "TableName"
        Me.CLIENTNUMBER.Name = "CLIENTNUMBER"
        Me.CLIENTNUMBER.Visible = True
        Me.CLIENTNUMBER.VisibleIndex = 7
        Me.CLIENTNUMBER.Width = 200
        '
        'CLIENTNAME2
        '
        Me.CLIENTNAME2.Caption = "CLIENTNAME"
        Me.CLIENTNAME2.FieldName = "CLIENTNAME"
        Me.CLIENTNAME2.Name = "CLIENTNAME2"
        Me.CLIENTNAME2.Visible = True
        Me.CLIENTNAME2.VisibleIndex = 8
        Me.CLIENTNAME2.Width = 200
        '
        'CLIENTTAXID
        '
        Me.CLIENTTAXID.Caption = "RFC Cliente"
        Me.CLIENTTAXID.FieldName = "CLIENTTAXID"
        Me.CLIENTTAXID.Name = "CLIENTTAXID"
        Me.CLIENTTAXID.Visible = True
        Me.CLIENTTAXID.VisibleIndex = 9
        Me.CLIENTTAXID.Width = 200
        '
        'BRCODE
        '
        Me.BRCODE.Caption = "Cve. Sucursal"
        Me.BRCODE.FieldName = "BRCODE"
        Me.BRCODE.Name = "BRCODE"
        Me.BRCODE.Visible = True
        Me.BRCODE.VisibleIndex = 10
        Me.BRCODE.Width = 200
        '
        'BRNAME
        '
        Me.BRNAME.Caption = "Sucursal"
        Me.BRNAME.FieldName = "BRNAME"
        Me.BRNAME.Name = "BRNAME"
        Me.BRNAME.Visible = True
        Me.BRNAME.VisibleIndex = 11
        Me.BRNAME.Width = 200
        '
        'CFDI_USOCFDI
        '
        Me.CFDI_USOCFDI.Caption = "Uso CFDI"
        Me.CFDI_USOCFDI.FieldName = "CFDI_USOCFDI"
        Me.CFDI_USOCFDI.Name = "CFDI_USOCFDI"
        Me.CFDI_USOCFDI.Visible = True
        Me.CFDI_USOCFDI.VisibleIndex = 12
        Me.CFDI_USOCFDI.Width = 200
        '
        'CFDI_USOCFDI_CODE
        '
        Me.CFDI_USOCFDI_CODE.Caption = "Clave Uso CFDI"
        Me.CFDI_USOCFDI_CODE.FieldName = "USOCFDI_Clave"
        Me.CFDI_USOCFDI_CODE.Name = "CFDI_USOCFDI_CODE"
        Me.CFDI_USOCFDI_CODE.Visible = True
        Me.CFDI_USOCFDI_CODE.VisibleIndex = 13
        Me.CFDI_USOCFDI_CODE.Width = 200
        '
        'CLIENTCONTACTNAME
        '
        Me.CLIENTCONTACTNAME.Caption = "Nombre Contacto de Cliente"
        Me.CLIENTCONTACTNAME.FieldName = "clientcontactname"
        Me.CLIENTCONTACTNAME.Name = "CLIENTCONTACTNAME"
        Me.CLIENTCONTACTNAME.Visible = True
        Me.CLIENTCONTACTNAME.VisibleIndex = 14
        Me.CLIENTCONTACTNAME.Width = 200
        '
        'contactemail
        '
        Me.contactemail.Caption = "Email del Contacto"
        Me.contactemail.FieldName = "contactemail"
        Me.contactemail.Name = "contactemail"
        Me.contactemail.Visible = True
        Me.contactemail.VisibleIndex = 15
        Me.contactemail.Width = 200
        '
        'CLIENTREGFISCALNUM
        '
        Me.CLIENTREGFISCALNUM.Caption = "Clave del Régimen Fiscal Receptor"
        Me.CLIENTREGFISCALNUM.FieldName = "CLIENTREGFISCALNUM"
        Me.CLIENTREGFISCALNUM.Name = "CLIENTREGFISCALNUM"
        Me.CLIENTREGFISCALNUM.Visible = True
        Me.CLIENTREGFISCALNUM.VisibleIndex = 16
        Me.CLIENTREGFISCALNUM.Width = 200
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Descripción del Régimen Fiscal Receptor"
        Me.GridColumn1.FieldName = "RegimenFiscal"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 17
        Me.GridColumn1.Width = 200
        '
        'GridColumn_FORMDETAILSREGFISCAL_TEXT
        '
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.Caption = "FORMDETAILSREGFISCAL_TEXT"
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.FieldName = "FORMDETAILSREGFISCAL_TEXT"
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.Name = "GridColumn_FORMDETAILSREGFISCAL_TEXT"
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.Visible = True
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.VisibleIndex = 18
        Me.GridColumn_FORMDETAILSREGFISCAL_TEXT.Width = 200
        '
        'GridColumn_Pais_Destino_Clave
        '
        Me.GridColumn_Pais_Destino_Clave.Caption = "Clave País Destino"
        Me.GridColumn_Pais_Destino_Clave.FieldName = "Pais_Destino_Clave"
        Me.GridColumn_Pais_Destino_Clave.Name = "GridColumn_Pais_Destino_Clave"
        Me.GridColumn_Pais_Destino_Clave.Visible = True
        Me.GridColumn_Pais_Destino_Clave.VisibleIndex = 19
        Me.GridColumn_Pais_Destino_Clave.Width = 200
        '
        'GridColumn_Pais_Destino
        '
        Me.GridColumn_Pais_Destino.Caption = "Pais Destino"
        Me.GridColumn_Pais_Destino.FieldName = "Pais_Destino"
        Me.GridColumn_Pais_Destino.Name = "GridColumn_Pais_Destino"
        Me.GridColumn_Pais_Destino.Visible = True
        Me.GridColumn_Pais_Destino.VisibleIndex = 20
        Me.GridColumn_Pais_Destino.Width = 200
        '
        'GridColumn_Pais_Procedencia_Clave
        '
        Me.GridColumn_Pais_Procedencia_Clave.Caption = "Pais_Procedencia_Clave"
        Me.GridColumn_Pais_Procedencia_Clave.FieldName = "Pais_Procedencia_Clave"
        Me.GridColumn_Pais_Procedencia_Clave.Name = "GridColumn_Pais_Procedencia_Clave"
        Me.GridColumn_Pais_Procedencia_Clave.Visible = True
        Me.GridColumn_Pais_Procedencia_Clave.VisibleIndex = 21
        Me.GridColumn_Pais_Procedencia_Clave.Width = 200
        '
        'GridColumn_Pais_Procedencia
        '
        Me.GridColumn_Pais_Procedencia.Caption = "Pais_Procedencia"
        Me.GridColumn_Pais_Procedencia.FieldName = "Pais_Procedencia"
        Me.GridColumn_Pais_Procedencia.Name = "GridColumn_Pais_Procedencia"
        Me.GridColumn_Pais_Procedencia.Visible = True
        Me.GridColumn_Pais_Procedencia.VisibleIndex = 22
        Me.GridColumn_Pais_Procedencia.Width = 200
        '
        'GridColumn_Motivo_Traslado_Clave
        '
        Me.GridColumn_Motivo_Traslado_Clave.Caption = "Motivo_Traslado_Clave"
        Me.GridColumn_Motivo_Traslado_Clave.FieldName = "Motivo_Traslado_Clave"
        Me.GridColumn_Motivo_Traslado_Clave.Name = "GridColumn_Motivo_Traslado_Clave"
        Me.GridColumn_Motivo_Traslado_Clave.Visible = True
        Me.GridColumn_Motivo_Traslado_Clave.VisibleIndex = 23
        Me.GridColumn_Motivo_Traslado_Clave.Width = 200
        '
        'GridColumn_Motivo_Traslado
        '
        Me.GridColumn_Motivo_Traslado.Caption = "Motivo_Traslado"
        Me.GridColumn_Motivo_Traslado.FieldName = "Motivo_Traslado"
        Me.GridColumn_Motivo_Traslado.Name = "GridColumn_Motivo_Traslado"
        Me.GridColumn_Motivo_Traslado.Visible = True
        Me.GridColumn_Motivo_Traslado.VisibleIndex = 24
        Me.GridColumn_Motivo_Traslado.Width = 200
        '
        'GridColumn_Tipo_Operacion_Clave
        '
        Me.GridColumn_Tipo_Operacion_Clave.Caption = "Tipo_Operacion_Clave"
        Me.GridColumn_Tipo_Operacion_Clave.FieldName = "Tipo_Operacion_Clave"
        Me.GridColumn_Tipo_Operacion_Clave.Name = "GridColumn_Tipo_Operacion_Clave"
        Me.GridColumn_Tipo_Operacion_Clave.Visible = True
        Me.GridColumn_Tipo_Operacion_Clave.VisibleIndex = 25
        Me.GridColumn_Tipo_Operacion_Clave.Width = 200
        '
        'GridColumn_Tipo_Operacion
        '
        Me.GridColumn_Tipo_Operacion.Caption = "Tipo_Operacion"
        Me.GridColumn_Tipo_Operacion.FieldName = "Tipo_Operacion"
        Me.GridColumn_Tipo_Operacion.Name = "GridColumn_Tipo_Operacion"
        Me.GridColumn_Tipo_Operacion.Visible = True
        Me.GridColumn_Tipo_Operacion.VisibleIndex = 26
        Me.GridColumn_Tipo_Operacion.Width = 200
        '
        'GridColumn_INCOTERM_Clave
        '
        Me.GridColumn_INCOTERM_Clave.Caption = "Clave INCOTERM"
        Me.GridColumn_INCOTERM_Clave.FieldName = "INCOTERM_Clave"
        Me.GridColumn_INCOTERM_Clave.Name = "GridColumn_INCOTERM_Clave"
        Me.GridColumn_INCOTERM_Clave.Visible = True
        Me.GridColumn_INCOTERM_Clave.VisibleIndex = 27
        Me.GridColumn_INCOTERM_Clave.Width = 200
        '
        'GridColumn_INCOTERM
        '
        Me.GridColumn_INCOTERM.Caption = "INCOTERM"
        Me.GridColumn_INCOTERM.FieldName = "INCOTERM"
        Me.GridColumn_INCOTERM.Name = "GridColumn_INCOTERM"
        Me.GridColumn_INCOTERM.Visible = True
        Me.GridColumn_INCOTERM.VisibleIndex = 28
        '
        'GridColumn_Certificado_Origen_Clave
        '
        Me.GridColumn_Certificado_Origen_Clave.Caption = "Clave Certificado de origen"
        Me.GridColumn_Certificado_Origen_Clave.FieldName = "Certificado_Origen_Clave"
        Me.GridColumn_Certificado_Origen_Clave.Name = "GridColumn_Certificado_Origen_Clave"
        Me.GridColumn_Certificado_Origen_Clave.Visible = True
        Me.GridColumn_Certificado_Origen_Clave.VisibleIndex = 29
        '
        'GridColumn_Certificado_Origen
        '
        Me.GridColumn_Certificado_Origen.Caption = "Certificado de origen"
        Me.GridColumn_Certificado_Origen.FieldName = "Certificado_Origen"
        Me.GridColumn_Certificado_Origen.Name = "GridColumn_Certificado_Origen"
        Me.GridColumn_Certificado_Origen.Visible = True
        Me.GridColumn_Certificado_Origen.VisibleIndex = 30
        '
        'GridColumn_Pedimento_Clave
        '
        Me.GridColumn_Pedimento_Clave.Caption = "Clave Pedimento Aduanal"
        Me.GridColumn_Pedimento_Clave.FieldName = "Pedimento_Clave"
        Me.GridColumn_Pedimento_Clave.Name = "GridColumn_Pedimento_Clave"
        Me.GridColumn_Pedimento_Clave.Visible = True
        Me.GridColumn_Pedimento_Clave.VisibleIndex = 31
        '
        'GridColumn_Pedimento_Aduana
        '
        Me.GridColumn_Pedimento_Aduana.Caption = "Aduan Pedimento"
        Me.GridColumn_Pedimento_Aduana.FieldName = "Pedimento_Aduana"
        Me.GridColumn_Pedimento_Aduana.Name = "GridColumn_Pedimento_Aduana"
        Me.GridColumn_Pedimento_Aduana.Visible = True
        Me.GridColumn_Pedimento_Aduana.VisibleIndex = 32
        '
        'GridColumn_Pedimento_Patente
        '
        Me.GridColumn_Pedimento_Patente.Caption = "Patente Pedimento"
        Me.GridColumn_Pedimento_Patente.FieldName = "Pedimento_Patente"
        Me.GridColumn_Pedimento_Patente.Name = "GridColumn_Pedimento_Patente"
        Me.GridColumn_Pedimento_Patente.Visible = True
        Me.GridColumn_Pedimento_Patente.VisibleIndex = 33
        '
        'GridColumn_Pedimento_Numero
        '
        Me.GridColumn_Pedimento_Numero.Caption = "Número Pedimento"
        Me.GridColumn_Pedimento_Numero.FieldName = "Pedimento_Numero"
        Me.GridColumn_Pedimento_Numero.Name = "GridColumn_Pedimento_Numero"
        Me.GridColumn_Pedimento_Numero.Visible = True
        Me.GridColumn_Pedimento_Numero.VisibleIndex = 34
        '
        'GridColumn_Pedimento_Fecha
        '
        Me.GridColumn_Pedimento_Fecha.Caption = "Fecha Pedimento"
        Me.GridColumn_Pedimento_Fecha.FieldName = "Pedimento_Fecha"
        Me.GridColumn_Pedimento_Fecha.Name = "GridColumn_Pedimento_Fecha"
        Me.GridColumn_Pedimento_Fecha.Visible = True
        Me.GridColumn_Pedimento_Fecha.VisibleIndex = 35
        '
        'GridColumn_Pedimento_Pais_Origen
        '
        Me.GridColumn_Pedimento_Pais_Origen.Caption = "País Origen Pedimento"
        Me.GridColumn_Pedimento_Pais_Origen.FieldName = "Pedimento_Pais_Origen"
        Me.GridColumn_Pedimento_Pais_Origen.Name = "GridColumn_Pedimento_Pais_Origen"
        Me.GridColumn_Pedimento_Pais_Origen.Visible = True
        Me.GridColumn_Pedimento_Pais_Origen.VisibleIndex = 36
        '
        'GridColumn_Observaciones
        '
        Me.GridColumn_Observaciones.Caption = "Observaciones"
        Me.GridColumn_Observaciones.FieldName = "Observaciones"
        Me.GridColumn_Observaciones.Name = "GridColumn_Observaciones"
        Me.GridColumn_Observaciones.Visible = True
        Me.GridColumn_Observaciones.VisibleIndex = 37
        '
        'CurrencyCode
        '
        Me.CurrencyCode.Caption = "Código Moneda"
        Me.CurrencyCode.FieldName = "CurrencyCode"
        Me.CurrencyCode.Name = "CurrencyCode"
        Me.CurrencyCode.Visible = True
        Me.CurrencyCode.VisibleIndex = 38
        '
        'GridColumn_Currency_TC
        '
        Me.GridColumn_Currency_TC.Caption = "TC Moneda"
        Me.GridColumn_Currency_TC.FieldName = "Currency_TC"
        Me.GridColumn_Currency_TC.Name = "GridColumn_Currency_TC"
        Me.GridColumn_Currency_TC.Visible = True
        Me.GridColumn_Currency_TC.VisibleIndex = 39
        '
        'Dms_UserName
        '
        Me.Dms_UserName.Caption = "Usuario"
        Me.Dms_UserName.FieldName = "Dms_UserName"
        Me.Dms_UserName.Name = "Dms_UserName"
        Me.Dms_UserName.Visible = True
        Me.Dms_UserName.VisibleIndex = 40
        '
        'Dms_UserCreate
        '
        Me.Dms_UserCreate.Caption = "Usuario Creó"
        Me.Dms_UserCreate.FieldName = "Dms_UserCreate"
        Me.Dms_UserCreate.Name = "Dms_UserCreate"
        Me.Dms_UserCreate.Visible = True
        Me.Dms_UserCreate.VisibleIndex = 41
        '
        'Dms_UserEdit
        '
        Me.Dms_UserEdit.Caption = "Usuario que Modificó"
        Me.Dms_UserEdit.FieldName = "Dms_UserEdit"
        Me.Dms_UserEdit.Name = "Dms_UserEdit"
        Me.Dms_UserEdit.Visible = True
        Me.Dms_UserEdit.VisibleIndex = 42
        '
        'SelectedItems
        '
        Me.SelectedItems.Caption = "SelectedItems"
        Me.SelectedItems.FieldName = "SelectedItems"
        Me.SelectedItems.Name = "SelectedItems"
        Me.SelectedItems.Visible = True
        Me.SelectedItems.VisibleIndex = 43
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = ""
        Me.GridColumn5.FieldName = ""
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 44
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = ""
        Me.GridColumn6.FieldName = ""
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 45
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = ""
        Me.GridColumn7.FieldName = ""
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 46
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = ""
        Me.GridColumn8.FieldName = ""
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 47
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = ""
        Me.GridColumn9.FieldName = ""
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 48
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = ""
        Me.GridColumn10.FieldName = ""
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 49
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = ""
        Me.GridColumn11.FieldName = ""
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 50
        '
        'xFEC900010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC900010"
        Me.Text = "Comercio Exterior"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem_Name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Tax_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BOOK_PID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTNUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTNAME2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTTAXID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BRCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BRNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CFDI_USOCFDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CFDI_USOCFDI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTCONTACTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents contactemail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CLIENTREGFISCALNUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_FORMDETAILSREGFISCAL_TEXT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pais_Destino_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pais_Destino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pais_Procedencia_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pais_Procedencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Motivo_Traslado_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Motivo_Traslado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Tipo_Operacion_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Tipo_Operacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_INCOTERM_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Concepto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_INCOTERM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Certificado_Origen_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Certificado_Origen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Clave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Aduana As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Patente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Numero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Fecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Pedimento_Pais_Origen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Observaciones As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Currency_TC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dms_UserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dms_UserCreate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dms_UserEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SelectedItems As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
End Class
