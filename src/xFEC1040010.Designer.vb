<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1040010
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1040010))
        Me.Ribbon_RecepcionPagos = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bt_nuevoPago = New DevExpress.XtraBars.BarButtonItem()
        Me.bt_editarPago = New DevExpress.XtraBars.BarButtonItem()
        Me.bt_eliminarPago = New DevExpress.XtraBars.BarButtonItem()
        Me.bt_cerrar = New DevExpress.XtraBars.BarButtonItem()
        Me.bt_subirArchivo = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControlPagos = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnFolioPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFechaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUUIDfacturaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMetodoPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumntipodecambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnmonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSerieCFDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCorreo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EditarRecepcionPagos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bt_nuevoPago, Me.bt_editarPago, Me.bt_eliminarPago, Me.bt_cerrar, Me.bt_subirArchivo})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 15
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.Ribbon_RecepcionPagos})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControlPagos)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Customer_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Sample_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Inventory_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Reports_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Barcode_16x16.png")
        '
        'Ribbon_RecepcionPagos
        '
        Me.Ribbon_RecepcionPagos.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.Ribbon_RecepcionPagos.Name = "Ribbon_RecepcionPagos"
        Me.Ribbon_RecepcionPagos.Text = "Recepcion Pagos"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bt_nuevoPago)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bt_editarPago)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bt_eliminarPago)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Edicion"
        '
        'bt_nuevoPago
        '
        Me.bt_nuevoPago.Caption = "Sincronizar"
        Me.bt_nuevoPago.Id = 9
        Me.bt_nuevoPago.LargeImageIndex = 2
        Me.bt_nuevoPago.Name = "bt_nuevoPago"
        ToolTipTitleItem2.Text = "Sincronizar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bt_nuevoPago.SuperTip = SuperToolTip2
        '
        'bt_editarPago
        '
        Me.bt_editarPago.Caption = "Editar"
        Me.bt_editarPago.Id = 10
        Me.bt_editarPago.LargeImageIndex = 4
        Me.bt_editarPago.Name = "bt_editarPago"
        ToolTipTitleItem14.Text = "Editar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem21.LeftIndent = 6
        ToolTipTitleItem21.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem14)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem21)
        Me.bt_editarPago.SuperTip = SuperToolTip1
        '
        'bt_eliminarPago
        '
        Me.bt_eliminarPago.Caption = "Eliminar"
        Me.bt_eliminarPago.Id = 11
        Me.bt_eliminarPago.LargeImageIndex = 3
        Me.bt_eliminarPago.Name = "bt_eliminarPago"
        ToolTipTitleItem28.Text = "Eliminar"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ""
        ToolTipTitleItem33.LeftIndent = 6
        ToolTipTitleItem33.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem28)
        SuperToolTip7.Items.Add(ToolTipItem6)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem33)
        Me.bt_eliminarPago.SuperTip = SuperToolTip7
        '
        'bt_cerrar
        '
        Me.bt_cerrar.Caption = "Recepcion Pagos"
        Me.bt_cerrar.Id = 13
        Me.bt_cerrar.LargeImageIndex = 5
        Me.bt_cerrar.Name = "bt_cerrar"
        '
        'bt_subirArchivo
        '
        Me.bt_subirArchivo.Caption = "Cargar "
        Me.bt_subirArchivo.Id = 14
        Me.bt_subirArchivo.LargeImageIndex = 5
        Me.bt_subirArchivo.Name = "bt_subirArchivo"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Components.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Standard.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Accounting.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Workspace.png")
        Me.ImageCollection1.Images.SetKeyName(4, "LinePattern.png")
        Me.ImageCollection1.Images.SetKeyName(5, "menu-reports.png")
        '
        'GridControlPagos
        '
        Me.GridControlPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlPagos.Location = New System.Drawing.Point(0, 0)
        Me.GridControlPagos.MainView = Me.GridView1
        Me.GridControlPagos.MenuManager = Me.RibbonControl
        Me.GridControlPagos.Name = "GridControlPagos"
        Me.GridControlPagos.Size = New System.Drawing.Size(780, 417)
        Me.GridControlPagos.TabIndex = 0
        Me.GridControlPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFolioPago, Me.GridColumnFechaPago, Me.GridColumnUUIDfacturaPago, Me.GridColumnMetodoPago, Me.GridColumntipodecambio, Me.GridColumnMoneda, Me.GridColumnmonto, Me.GridColumnSerieCFDI, Me.GridColumnCorreo, Me.GridColumn1, Me.GridColumn2})
        Me.GridView1.GridControl = Me.GridControlPagos
        Me.GridView1.GroupPanelText = "Doctos Pagos"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'GridColumnFolioPago
        '
        Me.GridColumnFolioPago.Caption = "FolioPago"
        Me.GridColumnFolioPago.FieldName = "FolioPago"
        Me.GridColumnFolioPago.Name = "GridColumnFolioPago"
        '
        'GridColumnFechaPago
        '
        Me.GridColumnFechaPago.Caption = "FechaPago"
        Me.GridColumnFechaPago.FieldName = "FechaPago"
        Me.GridColumnFechaPago.Name = "GridColumnFechaPago"
        Me.GridColumnFechaPago.Visible = True
        Me.GridColumnFechaPago.VisibleIndex = 0
        Me.GridColumnFechaPago.Width = 89
        '
        'GridColumnUUIDfacturaPago
        '
        Me.GridColumnUUIDfacturaPago.Caption = "UUID"
        Me.GridColumnUUIDfacturaPago.FieldName = "UUID"
        Me.GridColumnUUIDfacturaPago.Name = "GridColumnUUIDfacturaPago"
        Me.GridColumnUUIDfacturaPago.Visible = True
        Me.GridColumnUUIDfacturaPago.VisibleIndex = 1
        '
        'GridColumnMetodoPago
        '
        Me.GridColumnMetodoPago.Caption = "MetodoPago"
        Me.GridColumnMetodoPago.FieldName = "MetodoPago"
        Me.GridColumnMetodoPago.Name = "GridColumnMetodoPago"
        Me.GridColumnMetodoPago.Visible = True
        Me.GridColumnMetodoPago.VisibleIndex = 2
        '
        'GridColumntipodecambio
        '
        Me.GridColumntipodecambio.Caption = "TipoCambio"
        Me.GridColumntipodecambio.FieldName = "TipoCambio"
        Me.GridColumntipodecambio.Name = "GridColumntipodecambio"
        Me.GridColumntipodecambio.Visible = True
        Me.GridColumntipodecambio.VisibleIndex = 3
        '
        'GridColumnMoneda
        '
        Me.GridColumnMoneda.Caption = "Moneda"
        Me.GridColumnMoneda.FieldName = "Moneda"
        Me.GridColumnMoneda.Name = "GridColumnMoneda"
        Me.GridColumnMoneda.Visible = True
        Me.GridColumnMoneda.VisibleIndex = 4
        '
        'GridColumnmonto
        '
        Me.GridColumnmonto.Caption = "Monto"
        Me.GridColumnmonto.FieldName = "Monto"
        Me.GridColumnmonto.Name = "GridColumnmonto"
        Me.GridColumnmonto.Visible = True
        Me.GridColumnmonto.VisibleIndex = 5
        '
        'GridColumnSerieCFDI
        '
        Me.GridColumnSerieCFDI.Caption = "Serie"
        Me.GridColumnSerieCFDI.FieldName = "Serie"
        Me.GridColumnSerieCFDI.Name = "GridColumnSerieCFDI"
        Me.GridColumnSerieCFDI.Visible = True
        Me.GridColumnSerieCFDI.VisibleIndex = 6
        '
        'GridColumnCorreo
        '
        Me.GridColumnCorreo.Caption = "FolioCFDI"
        Me.GridColumnCorreo.FieldName = "FolioCFDI"
        Me.GridColumnCorreo.Name = "GridColumnCorreo"
        Me.GridColumnCorreo.Visible = True
        Me.GridColumnCorreo.VisibleIndex = 7
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = ""
        Me.GridColumn1.FieldName = ""
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 8
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = ""
        Me.GridColumn2.FieldName = ""
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 9
        '
        'EditarRecepcionPagos
        '
        Me.EditarRecepcionPagos.ItemLinks.Add(Me.bt_nuevoPago)
        Me.EditarRecepcionPagos.ItemLinks.Add(Me.bt_editarPago)
        Me.EditarRecepcionPagos.ItemLinks.Add(Me.bt_eliminarPago)
        Me.EditarRecepcionPagos.Name = "EditarRecepcionPagos"
        Me.EditarRecepcionPagos.Text = "Edicion"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Reportes"
        '
        'xFEC1040010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC1040010"
        Me.Text = "Recepcion Pagos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_nuevoPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Ribbon_RecepcionPagos As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControlPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bt_editarPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bt_eliminarPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumnFechaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFolioPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents EditarRecepcionPagos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridColumnUUIDfacturaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bt_cerrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bt_subirArchivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumnMetodoPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumntipodecambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnmonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSerieCFDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCorreo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
