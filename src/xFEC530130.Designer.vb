<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC530130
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC530130))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LargeImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.SmallImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RequestTemplateInfoBindingSource = New System.Windows.Forms.BindingSource()
        Me.eRFCTypeBindingSource = New System.Windows.Forms.BindingSource()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmallImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RequestTemplateInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eRFCTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl (DxRibbonForm.RibbonControl)
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection1
        Me.RibbonControl.MaxItemId = 9
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(564, 144)
        '
        'ClientPanel (Form)
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 144)
        Me.ClientPanel.Size = New System.Drawing.Size(564, 209)
        '
        'GeneralSmallImageCollection (DxRibbonForm.GeneralSmallImageCollection)
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "")
        '
        'LargeImageCollection1
        '
        Me.LargeImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection1.ImageStream = CType(resources.GetObject("LargeImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection1.Images.SetKeyName(0, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(1, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(2, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(3, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(4, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(5, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(6, "001_Customization_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(7, "001_Customization_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(8, "004_Purchases_16.png")
        Me.LargeImageCollection1.Images.SetKeyName(9, "002_Accounting_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(10, "002_Accounting_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(11, "002_Accounting_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(12, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(13, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(14, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(15, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(16, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(17, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(18, "006_Sales_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(19, "004_Purchases_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(20, "098_PrintPreview_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(21, "099_Print_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(22, "007_Warehouse_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(23, "009_Fixed_Assets_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(24, "000_Profile_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(25, "006_Sales_16.png")
        Me.LargeImageCollection1.Images.SetKeyName(26, "006_Sales_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(27, "010_POS_32.png")
        Me.LargeImageCollection1.Images.SetKeyName(28, "007_Warehouse_32.png")
        '
        'SmallImageCollection1
        '
        Me.SmallImageCollection1.ImageSize = New System.Drawing.Size(12, 12)
        Me.SmallImageCollection1.ImageStream = CType(resources.GetObject("SmallImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SmallImageCollection1.Images.SetKeyName(0, "002_Accounting_16.png")
        Me.SmallImageCollection1.Images.SetKeyName(1, "004_Purchases_16.png")
        Me.SmallImageCollection1.Images.SetKeyName(2, "006_Sales_16.png")
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Enviar solicitud de activación"
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.LargeImageIndex = 26
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem1.Text = "Enviar solicitud de activación"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Envía la solicitud para activar las facturas seleccionadas."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Presione F1 para obtener ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        Me.BarButtonItem1.SuperTip = SuperToolTip1
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Agregar plantilla"
        Me.BarButtonItem2.Id = 8
        Me.BarButtonItem2.LargeImageIndex = 8
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem2.Text = "Agregar plantilla"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Agregar plantilla para la impresión del comprobante"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Presione F1 para obtener ayuda"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem2.SuperTip = SuperToolTip2
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Opciones"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit2, Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(564, 209)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Sel."
        Me.GridColumn1.FieldName = "Marked"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 30
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Plantilla"
        Me.GridColumn2.FieldName = "Name"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 104
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Tipo"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.GridColumn3.FieldName = "TemplateType"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 104
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Código"
        Me.GridColumn4.FieldName = "ApprovalCode"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 80
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Estatus"
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemButtonEdit2
        Me.GridColumn5.FieldName = "Estatus"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 115
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Mensaje"
        Me.GridColumn6.FieldName = "Id"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 80
        '
        'RequestTemplateInfoBindingSource
        '
        Me.RequestTemplateInfoBindingSource.DataSource = GetType(LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_RequestTemplateInfo)
        '
        'eRFCTypeBindingSource
        '
        Me.eRFCTypeBindingSource.DataSource = GetType(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_SupplierInfo.eRFCType)
        '
        'xFEC53
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(564, 384)
        Me.MaximizeBox = False
        Me.Name = "xFEC53"
        Me.Text = "Solicitud de Activación de Comprobantes"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmallImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RequestTemplateInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eRFCTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LargeImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents SmallImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RequestTemplateInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents eRFCTypeBindingSource As System.Windows.Forms.BindingSource
End Class
