<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC920010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC920010))
        Me.Ribbon = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ribbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.NewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.MercanciasGridControl = New DevExpress.XtraGrid.GridControl()
        Me.MercanciasGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colIdMercancia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumIdComercialFraccion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCantidadMercancia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaveUnidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPesoEnKg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFraccionArancelaria = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercanciasGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercanciasGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.NewItem, Me.EditItem, Me.DeleteItem, Me.barButtonItem1})
        Me.RibbonControl.LargeImages = Me.ImageCollection
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.Ribbon})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.MercanciasGridControl)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Save")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Undo")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "New")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Delete")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Print")
        '
        'Ribbon
        '
        Me.Ribbon.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ribbonPageGroup2, Me.ribbonPageGroup1})
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.Text = "Mercancías"
        '
        'ribbonPageGroup2
        '
        Me.ribbonPageGroup2.ItemLinks.Add(Me.NewItem)
        Me.ribbonPageGroup2.ItemLinks.Add(Me.EditItem)
        Me.ribbonPageGroup2.ItemLinks.Add(Me.DeleteItem)
        Me.ribbonPageGroup2.Name = "ribbonPageGroup2"
        Me.ribbonPageGroup2.Text = "Datos Generales"
        '
        'NewItem
        '
        Me.NewItem.Caption = "Nuevo"
        Me.NewItem.Id = 9
        Me.NewItem.LargeImageIndex = 2
        Me.NewItem.Name = "NewItem"
        ToolTipTitleItem1.Text = "Nuevo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Agrega una nueva mercancía dentro del comprobante."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Nueva Mercancía"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.NewItem.SuperTip = SuperToolTip1
        '
        'EditItem
        '
        Me.EditItem.Caption = "Modificar"
        Me.EditItem.Id = 10
        Me.EditItem.LargeImageIndex = 4
        Me.EditItem.Name = "EditItem"
        ToolTipTitleItem3.Text = "Modificar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica la mercancía seleccionada."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Modificar Mercancía"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.EditItem.SuperTip = SuperToolTip2
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Eliminar"
        Me.DeleteItem.Id = 11
        Me.DeleteItem.LargeImageIndex = 3
        Me.DeleteItem.Name = "DeleteItem"
        ToolTipTitleItem5.Text = "Eliminar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Elimina la mercancía seleccionada."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Eliminar Mercancía"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.DeleteItem.SuperTip = SuperToolTip3
        '
        'ribbonPageGroup1
        '
        Me.ribbonPageGroup1.ItemLinks.Add(Me.barButtonItem1)
        Me.ribbonPageGroup1.Name = "ribbonPageGroup1"
        Me.ribbonPageGroup1.Text = "Datos Aduanales"
        '
        'barButtonItem1
        '
        Me.barButtonItem1.Caption = "Aduanales"
        Me.barButtonItem1.Id = 12
        Me.barButtonItem1.LargeImageIndex = 5
        Me.barButtonItem1.Name = "barButtonItem1"
        ToolTipTitleItem7.Text = "Aduanales"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Inserta o modificar los datos aduanales de"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Aduanales"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.barButtonItem1.SuperTip = SuperToolTip4
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "Bottle_32x32.png")
        Me.ImageCollection.Images.SetKeyName(1, "Document_32x32.png")
        Me.ImageCollection.Images.SetKeyName(2, "New_32x32.png")
        Me.ImageCollection.Images.SetKeyName(3, "Close_32x32.png")
        Me.ImageCollection.Images.SetKeyName(4, "Edit_32x32.png")
        Me.ImageCollection.Images.SetKeyName(5, "Devices_IBMMonitorT221_32x32.png")
        '
        'MercanciasGridControl
        '
        Me.MercanciasGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MercanciasGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MercanciasGridControl.MainView = Me.MercanciasGridView
        Me.MercanciasGridControl.MenuManager = Me.RibbonControl
        Me.MercanciasGridControl.Name = "MercanciasGridControl"
        Me.MercanciasGridControl.Size = New System.Drawing.Size(780, 417)
        Me.MercanciasGridControl.TabIndex = 0
        Me.MercanciasGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MercanciasGridView})
        '
        'MercanciasGridView
        '
        Me.MercanciasGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIdMercancia, Me.colNumIdComercialFraccion, Me.colCantidadMercancia, Me.colClaveUnidad, Me.colUnidad, Me.colPesoEnKg, Me.colFraccionArancelaria})
        Me.MercanciasGridView.GridControl = Me.MercanciasGridControl
        Me.MercanciasGridView.GroupPanelText = "Mercancías"
        Me.MercanciasGridView.Name = "MercanciasGridView"
        Me.MercanciasGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MercanciasGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MercanciasGridView.OptionsBehavior.Editable = False
        Me.MercanciasGridView.OptionsBehavior.ReadOnly = True
        Me.MercanciasGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'colIdMercancia
        '
        Me.colIdMercancia.Caption = "IdMercancia"
        Me.colIdMercancia.FieldName = "IdMercancia"
        Me.colIdMercancia.Name = "colIdMercancia"
        '
        'colNumIdComercialFraccion
        '
        Me.colNumIdComercialFraccion.Caption = "Num. Ident."
        Me.colNumIdComercialFraccion.FieldName = "NumIdComercialFraccion"
        Me.colNumIdComercialFraccion.Name = "colNumIdComercialFraccion"
        Me.colNumIdComercialFraccion.Visible = True
        Me.colNumIdComercialFraccion.VisibleIndex = 0
        Me.colNumIdComercialFraccion.Width = 89
        '
        'colCantidadMercancia
        '
        Me.colCantidadMercancia.Caption = "Cantidad"
        Me.colCantidadMercancia.FieldName = "CantidadMercancia"
        Me.colCantidadMercancia.Name = "colCantidadMercancia"
        Me.colCantidadMercancia.Visible = True
        Me.colCantidadMercancia.VisibleIndex = 1
        Me.colCantidadMercancia.Width = 106
        '
        'colClaveUnidad
        '
        Me.colClaveUnidad.Caption = "Clave Unid."
        Me.colClaveUnidad.FieldName = "ClaveUnidad"
        Me.colClaveUnidad.Name = "colClaveUnidad"
        Me.colClaveUnidad.Visible = True
        Me.colClaveUnidad.VisibleIndex = 2
        Me.colClaveUnidad.Width = 105
        '
        'colUnidad
        '
        Me.colUnidad.Caption = "Unidad"
        Me.colUnidad.FieldName = "Unidad"
        Me.colUnidad.Name = "colUnidad"
        Me.colUnidad.Visible = True
        Me.colUnidad.VisibleIndex = 3
        Me.colUnidad.Width = 96
        '
        'colPesoEnKg
        '
        Me.colPesoEnKg.Caption = "Peso en Kg"
        Me.colPesoEnKg.FieldName = "PesoEnKg"
        Me.colPesoEnKg.Name = "colPesoEnKg"
        Me.colPesoEnKg.Visible = True
        Me.colPesoEnKg.VisibleIndex = 4
        Me.colPesoEnKg.Width = 120
        '
        'colFraccionArancelaria
        '
        Me.colFraccionArancelaria.Caption = "Fracc. Arancelaria"
        Me.colFraccionArancelaria.FieldName = "FraccionArancelaria"
        Me.colFraccionArancelaria.Name = "colFraccionArancelaria"
        Me.colFraccionArancelaria.Visible = True
        Me.colFraccionArancelaria.VisibleIndex = 5
        Me.colFraccionArancelaria.Width = 151
        '
        'xFEC920010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC920010"
        Me.Text = "Mercancías del comprobante"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercanciasGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercanciasGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Ribbon As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ribbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents MercanciasGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MercanciasGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colNumIdComercialFraccion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCantidadMercancia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPesoEnKg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFraccionArancelaria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colClaveUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdMercancia As DevExpress.XtraGrid.Columns.GridColumn
End Class
