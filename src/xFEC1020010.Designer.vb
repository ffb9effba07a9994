<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1020010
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
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem66 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1020010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem2_000002 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NumPoliza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipoPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FechaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.Cuenta_Beneficiario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cuentas_Ordenante = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rfc_Pac = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rfc_Emisor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Folio2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rfc_Receptor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rfc_clienteen_linea = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NumParcialidad = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem2_000002, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem1, Me.BarButton2})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 15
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
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "PagosChico.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Carga-Facil.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "NuevoChicoEtiqueta.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "EliminarChicoEtiqueta.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "EditarChicoEtiqueta.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Recepcion de Pagos"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2_000002)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Actualizar"
        '
        'BarButtonItem2_000002
        '
        Me.BarButtonItem2_000002.Caption = "Nuevo"
        Me.BarButtonItem2_000002.Id = 9
        Me.BarButtonItem2_000002.LargeImageIndex = 2
        Me.BarButtonItem2_000002.Name = "BarButtonItem2_000002"
        ToolTipTitleItem45.Text = "Nuevo"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Resgistrar una Poliza"
        ToolTipTitleItem46.LeftIndent = 6
        ToolTipTitleItem46.Text = "Oprima F1 para ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem45)
        SuperToolTip1.Items.Add(ToolTipItem49)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem66)
        SuperToolTip1.Items.Add(ToolTipTitleItem46)
        Me.BarButtonItem2_000002.SuperTip = SuperToolTip1
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Modificar"
        Me.BarButtonItem3.Id = 10
        Me.BarButtonItem3.LargeImageIndex = 4
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem47.Text = "Modificar"
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = "Modificar la linea pripincipal del catalogo"
        ToolTipTitleItem48.LeftIndent = 6
        ToolTipTitleItem48.Text = "Oprima F1 para ayuda"
        SuperToolTip9.Items.Add(ToolTipTitleItem47)
        SuperToolTip9.Items.Add(ToolTipItem50)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip9.Items.Add(ToolTipTitleItem48)
        Me.BarButtonItem3.SuperTip = SuperToolTip9
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Eliminar"
        Me.BarButtonItem4.Id = 11
        Me.BarButtonItem4.LargeImageIndex = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        ToolTipTitleItem39.Text = "Eliminar"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Elimina una linea principal del catalogo"
        ToolTipTitleItem33.LeftIndent = 6
        ToolTipTitleItem33.Text = "Oprima F1 para ayuda"
        SuperToolTip6.Items.Add(ToolTipTitleItem39)
        SuperToolTip6.Items.Add(ToolTipItem34)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip6.Items.Add(ToolTipTitleItem33)
        Me.BarButtonItem4.SuperTip = SuperToolTip6
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButton2)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Reporte"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Reporte"
        Me.BarButtonItem1.Id = 13
        Me.BarButtonItem1.LargeImageIndex = 5
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButton2
        '
        Me.BarButton2.Caption = "Cancelar"
        Me.BarButton2.Id = 14
        Me.BarButton2.LargeImageIndex = 5
        Me.BarButton2.Name = "BarButton2"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Ordenes.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Elimina-Registro.jpg")
        Me.ImageCollection1.Images.SetKeyName(2, "BuscarRegistros.png")
        Me.ImageCollection1.Images.SetKeyName(3, "1416004505_File Layout-48.png")
        Me.ImageCollection1.Images.SetKeyName(4, "1416004505_File Layout-48.png")
        Me.ImageCollection1.Images.SetKeyName(5, "PagosChicoBlanco.png")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(780, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NumPoliza, Me.TipoPago, Me.FechaPago, Me.Cuenta_Beneficiario, Me.Cuentas_Ordenante, Me.Rfc_Pac, Me.Rfc_Emisor, Me.Folio2, Me.Rfc_Receptor, Me.Rfc_clienteen_linea, Me.GridColumn2, Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.NumParcialidad})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupPanelText = "Consulta"
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsBehavior.[ReadOnly] = True
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'NumPoliza
        '
        Me.NumPoliza.Caption = "Id"
        Me.NumPoliza.FieldName = "Id"
        Me.NumPoliza.Name = "NumPoliza"
        '
        'TipoPago
        '
        Me.TipoPago.Caption = "TipoPago"
        Me.TipoPago.FieldName = "TipoPago"
        Me.TipoPago.Name = "TipoPago"
        Me.TipoPago.Visible = True
        Me.TipoPago.VisibleIndex = 0
        Me.TipoPago.Width = 89
        '
        'FechaPago
        '
        Me.FechaPago.Caption = "FechaPago"
        Me.FechaPago.FieldName = "FechaPago"
        Me.FechaPago.Name = "FechaPago"
        Me.FechaPago.Visible = True
        Me.FechaPago.VisibleIndex = 1
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem2_000002)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Actualizar"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Reporte"
        '
        'Cuenta_Beneficiario
        '
        Me.Cuenta_Beneficiario.Caption = "Cuenta_Beneficiario"
        Me.Cuenta_Beneficiario.FieldName = "Cuenta_Beneficiario"
        Me.Cuenta_Beneficiario.Name = "Cuenta_Beneficiario"
        Me.Cuenta_Beneficiario.Visible = True
        Me.Cuenta_Beneficiario.VisibleIndex = 2
        '
        'Cuentas_Ordenante
        '
        Me.Cuentas_Ordenante.Caption = "Cuentas_Ordenante"
        Me.Cuentas_Ordenante.FieldName = "Cuentas_Ordenante"
        Me.Cuentas_Ordenante.Name = "Cuentas_Ordenante"
        Me.Cuentas_Ordenante.Visible = True
        Me.Cuentas_Ordenante.VisibleIndex = 3
        '
        'Rfc_Pac
        '
        Me.Rfc_Pac.Caption = "Rfc_Pac"
        Me.Rfc_Pac.FieldName = "Rfc_Pac"
        Me.Rfc_Pac.Name = "Rfc_Pac"
        Me.Rfc_Pac.Visible = True
        Me.Rfc_Pac.VisibleIndex = 4
        '
        'Rfc_Emisor
        '
        Me.Rfc_Emisor.Caption = "Rfc_Emisor"
        Me.Rfc_Emisor.FieldName = "Rfc_Emisor"
        Me.Rfc_Emisor.Name = "Rfc_Emisor"
        Me.Rfc_Emisor.Visible = True
        Me.Rfc_Emisor.VisibleIndex = 5
        '
        'Folio2
        '
        Me.Folio2.Caption = "Folio"
        Me.Folio2.FieldName = "Folio"
        Me.Folio2.Name = "Folio2"
        Me.Folio2.Visible = True
        Me.Folio2.VisibleIndex = 6
        '
        'Rfc_Receptor
        '
        Me.Rfc_Receptor.Caption = "Rfc_Receptor"
        Me.Rfc_Receptor.FieldName = "Rfc_Receptor"
        Me.Rfc_Receptor.Name = "Rfc_Receptor"
        Me.Rfc_Receptor.Visible = True
        Me.Rfc_Receptor.VisibleIndex = 7
        '
        'Rfc_clienteen_linea
        '
        Me.Rfc_clienteen_linea.Caption = "Rfc_Clienteen_linea"
        Me.Rfc_clienteen_linea.FieldName = "Rfc_Clienteen_linea"
        Me.Rfc_clienteen_linea.Name = "Rfc_clienteen_linea"
        Me.Rfc_clienteen_linea.Visible = True
        Me.Rfc_clienteen_linea.VisibleIndex = 8
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Monto"
        Me.GridColumn2.FieldName = "Monto"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 9
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "MontoInsolutoAnterior"
        Me.GridColumn1.FieldName = "MontoInsolutoAnterior"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 10
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "MonedaP"
        Me.GridColumn3.FieldName = "MonedaP"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 11
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ImportePagado"
        Me.GridColumn4.FieldName = "ImportePagado"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 12
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "SaldoInsoluto"
        Me.GridColumn5.FieldName = "SaldoInsoluto"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 13
        '
        'NumParcialidad
        '
        Me.NumParcialidad.Caption = "NumParcialidad"
        Me.NumParcialidad.FieldName = "NumParcialidad"
        Me.NumParcialidad.Name = "NumParcialidad"
        Me.NumParcialidad.Visible = True
        Me.NumParcialidad.VisibleIndex = 14
        '
        'xFEC1020010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC1020010"
        Me.Text = "F.2.1 Recepcion De Pagos"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonItem2_000002 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TipoPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumPoliza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FechaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Cuenta_Beneficiario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cuentas_Ordenante As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rfc_Pac As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rfc_Emisor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Folio2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rfc_Receptor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rfc_clienteen_linea As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumParcialidad As DevExpress.XtraGrid.Columns.GridColumn
End Class
