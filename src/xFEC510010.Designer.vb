<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC510010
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC510010))
        Me.PageInvoice = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.GroupInvoices = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ebbButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ebbButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ebbButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.ebbButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ebbButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupOperations = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ebButtonSenEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.rbiPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.rbiExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.rbiCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRegistrosId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerieFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCodigoOperacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCodBarras = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionCFD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMostrador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAprobacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLibroId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gscColImpuestosRetenidosFedTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gscColImpuestosRetenidosLoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gscColFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gscColTotalMasIva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GeneralLargeImages = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LinqInstantFeedbackSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProgressControl1 = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinqInstantFeedbackSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ebbButton1, Me.ebbButton2, Me.ebbButton3, Me.ebbButton4, Me.ebbButton5, Me.rbiPrint, Me.rbiExcel, Me.ebButtonSenEmail, Me.rbiCancelar})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImages
        Me.RibbonControl.MaxItemId = 19
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.PageInvoice})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
        Me.RibbonControl.Size = New System.Drawing.Size(776, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.ProgressControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(776, 418)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "add2_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "edit3_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "delete_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "find.png")
        '
        'PageInvoice
        '
        Me.PageInvoice.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.GroupInvoices, Me.GroupOperations})
        Me.PageInvoice.Name = "PageInvoice"
        Me.PageInvoice.Text = "Facturas Electrónicas"
        '
        'GroupInvoices
        '
        Me.GroupInvoices.ItemLinks.Add(Me.ebbButton1)
        Me.GroupInvoices.ItemLinks.Add(Me.ebbButton2)
        Me.GroupInvoices.ItemLinks.Add(Me.ebbButton3)
        Me.GroupInvoices.ItemLinks.Add(Me.ebbButton4)
        Me.GroupInvoices.ItemLinks.Add(Me.ebbButton5)
        Me.GroupInvoices.Name = "GroupInvoices"
        Me.GroupInvoices.ShowCaptionButton = False
        '
        'ebbButton1
        '
        Me.ebbButton1.Caption = "Agregar"
        Me.ebbButton1.Id = 9
        Me.ebbButton1.ImageOptions.LargeImageIndex = 0
        Me.ebbButton1.Name = "ebbButton1"
        ToolTipTitleItem1.Text = "Agregar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Agrega un nuevo registro."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Tecla rápida: CTRL+G"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ebbButton1.SuperTip = SuperToolTip1
        '
        'ebbButton2
        '
        Me.ebbButton2.Caption = "Editar"
        Me.ebbButton2.Id = 10
        Me.ebbButton2.ImageOptions.LargeImageIndex = 1
        Me.ebbButton2.Name = "ebbButton2"
        ToolTipTitleItem3.Text = "Editar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Abre el registro seleccionado en la cuadricula."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Tecla rápida: CTRL+G"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.ebbButton2.SuperTip = SuperToolTip2
        '
        'ebbButton3
        '
        Me.ebbButton3.Caption = "Eliminar"
        Me.ebbButton3.Id = 11
        Me.ebbButton3.ImageOptions.LargeImageIndex = 3
        Me.ebbButton3.Name = "ebbButton3"
        ToolTipTitleItem5.Text = "Eliminar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Eliminar el registro seleccionado en la cuadricula."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Tecla rápida: CTRL+G"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.ebbButton3.SuperTip = SuperToolTip3
        '
        'ebbButton4
        '
        Me.ebbButton4.Caption = "Buscar"
        Me.ebbButton4.Id = 12
        Me.ebbButton4.ImageOptions.LargeImageIndex = 4
        Me.ebbButton4.Name = "ebbButton4"
        ToolTipTitleItem7.Text = "Buscar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Muestra el cuadro de busqueda rápida."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Tecla rápida: CTRL+G"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.ebbButton4.SuperTip = SuperToolTip4
        '
        'ebbButton5
        '
        Me.ebbButton5.Caption = "Refrescar"
        Me.ebbButton5.Id = 13
        Me.ebbButton5.ImageOptions.LargeImageIndex = 5
        Me.ebbButton5.Name = "ebbButton5"
        ToolTipTitleItem9.Text = "Refrescar"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Actualiza la información de la cuadricula."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Tecla rápida: CTRL+G"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.ebbButton5.SuperTip = SuperToolTip5
        '
        'GroupOperations
        '
        Me.GroupOperations.ItemLinks.Add(Me.ebButtonSenEmail)
        Me.GroupOperations.ItemLinks.Add(Me.rbiPrint)
        Me.GroupOperations.ItemLinks.Add(Me.rbiExcel)
        Me.GroupOperations.ItemLinks.Add(Me.rbiCancelar, True)
        Me.GroupOperations.Name = "GroupOperations"
        Me.GroupOperations.Text = "Operaciones"
        '
        'ebButtonSenEmail
        '
        Me.ebButtonSenEmail.Caption = "Agregar"
        Me.ebButtonSenEmail.Id = 17
        Me.ebButtonSenEmail.ImageOptions.LargeImageIndex = 10
        Me.ebButtonSenEmail.Name = "ebButtonSenEmail"
        '
        'rbiPrint
        '
        Me.rbiPrint.Caption = "Imprimir"
        Me.rbiPrint.Id = 14
        Me.rbiPrint.ImageOptions.LargeImageIndex = 9
        Me.rbiPrint.Name = "rbiPrint"
        ToolTipTitleItem11.Text = "Imprimir"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Imprime el registro seleccionado."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Tecla rápida: CTRL+G"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.rbiPrint.SuperTip = SuperToolTip6
        '
        'rbiExcel
        '
        Me.rbiExcel.Caption = "Exportar a Excel"
        Me.rbiExcel.Id = 16
        Me.rbiExcel.ImageOptions.LargeImageIndex = 11
        Me.rbiExcel.Name = "rbiExcel"
        '
        'rbiCancelar
        '
        Me.rbiCancelar.Caption = "Cancelar"
        Me.rbiCancelar.Id = 18
        Me.rbiCancelar.ImageOptions.LargeImageIndex = 12
        Me.rbiCancelar.Name = "rbiCancelar"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(12, 12)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Accept.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Delete.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Pending.png")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(776, 418)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRegistrosId, Me.GridColumn1, Me.colSerieFolio, Me.GridColumn2, Me.GridColumn3, Me.GridColumn12, Me.colCodigoOperacion, Me.colCodBarras, Me.colVersionCFD, Me.colMostrador, Me.colFolio, Me.colAprobacion, Me.colLibroId, Me.gscColImpuestosRetenidosFedTotal, Me.gscColImpuestosRetenidosLoc, Me.gscColFecha, Me.gscColTotalMasIva})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colRegistrosId
        '
        Me.colRegistrosId.Caption = "Documento"
        Me.colRegistrosId.FieldName = "RegId"
        Me.colRegistrosId.Name = "colRegistrosId"
        Me.colRegistrosId.OptionsColumn.AllowEdit = False
        Me.colRegistrosId.OptionsColumn.AllowFocus = False
        Me.colRegistrosId.OptionsColumn.ReadOnly = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Email"
        Me.GridColumn1.FieldName = "Email"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Email", "{0:##}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'colSerieFolio
        '
        Me.colSerieFolio.Caption = "Serie"
        Me.colSerieFolio.FieldName = "SerieFolio"
        Me.colSerieFolio.Name = "colSerieFolio"
        Me.colSerieFolio.OptionsColumn.AllowEdit = False
        Me.colSerieFolio.OptionsColumn.ReadOnly = True
        Me.colSerieFolio.Visible = True
        Me.colSerieFolio.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fecha"
        Me.GridColumn2.FieldName = "Fecha"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Cliente"
        Me.GridColumn3.FieldName = "Cliente"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Operación"
        Me.GridColumn12.FieldName = "Operacion"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        '
        'colCodigoOperacion
        '
        Me.colCodigoOperacion.Caption = "Cód. Operación"
        Me.colCodigoOperacion.FieldName = "CodOperacion"
        Me.colCodigoOperacion.Name = "colCodigoOperacion"
        Me.colCodigoOperacion.OptionsColumn.AllowEdit = False
        Me.colCodigoOperacion.OptionsColumn.AllowFocus = False
        Me.colCodigoOperacion.OptionsColumn.ReadOnly = True
        Me.colCodigoOperacion.Visible = True
        Me.colCodigoOperacion.VisibleIndex = 5
        '
        'colCodBarras
        '
        Me.colCodBarras.Caption = "Cód. Barras"
        Me.colCodBarras.FieldName = "CodigoBarras"
        Me.colCodBarras.Name = "colCodBarras"
        Me.colCodBarras.OptionsColumn.AllowEdit = False
        Me.colCodBarras.OptionsColumn.ReadOnly = True
        Me.colCodBarras.Visible = True
        Me.colCodBarras.VisibleIndex = 6
        '
        'colVersionCFD
        '
        Me.colVersionCFD.Caption = "Versión"
        Me.colVersionCFD.FieldName = "VersionCFD"
        Me.colVersionCFD.Name = "colVersionCFD"
        Me.colVersionCFD.OptionsColumn.AllowEdit = False
        Me.colVersionCFD.OptionsColumn.ReadOnly = True
        Me.colVersionCFD.Visible = True
        Me.colVersionCFD.VisibleIndex = 7
        '
        'colMostrador
        '
        Me.colMostrador.Caption = "Mostrador"
        Me.colMostrador.DisplayFormat.FormatString = "$ {0:n2}"
        Me.colMostrador.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colMostrador.FieldName = "Mostrador"
        Me.colMostrador.Name = "colMostrador"
        Me.colMostrador.OptionsColumn.AllowEdit = False
        Me.colMostrador.OptionsColumn.ReadOnly = True
        Me.colMostrador.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mostrador", "$ {0:n2}")})
        Me.colMostrador.Visible = True
        Me.colMostrador.VisibleIndex = 8
        '
        'colFolio
        '
        Me.colFolio.Caption = "Folio"
        Me.colFolio.DisplayFormat.FormatString = "$ {0:n2}"
        Me.colFolio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colFolio.FieldName = "Folio"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.OptionsColumn.AllowEdit = False
        Me.colFolio.OptionsColumn.ReadOnly = True
        Me.colFolio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Folio", "$ {0:n2}")})
        Me.colFolio.Visible = True
        Me.colFolio.VisibleIndex = 9
        '
        'colAprobacion
        '
        Me.colAprobacion.Caption = "Aprobacion"
        Me.colAprobacion.DisplayFormat.FormatString = "$ {0:n2}"
        Me.colAprobacion.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAprobacion.FieldName = "Aprobacion"
        Me.colAprobacion.Name = "colAprobacion"
        Me.colAprobacion.OptionsColumn.AllowEdit = False
        Me.colAprobacion.OptionsColumn.ReadOnly = True
        Me.colAprobacion.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Aprobacion", "$ {0:n2}")})
        Me.colAprobacion.Visible = True
        Me.colAprobacion.VisibleIndex = 10
        '
        'colLibroId
        '
        Me.colLibroId.Caption = "Libro"
        Me.colLibroId.FieldName = "Libro"
        Me.colLibroId.Name = "colLibroId"
        Me.colLibroId.OptionsColumn.AllowEdit = False
        Me.colLibroId.OptionsColumn.ReadOnly = True
        '
        'gscColImpuestosRetenidosFedTotal
        '
        Me.gscColImpuestosRetenidosFedTotal.Caption = "Ret. Federales"
        Me.gscColImpuestosRetenidosFedTotal.FieldName = "ImpuestosRetenidosFedTotal"
        Me.gscColImpuestosRetenidosFedTotal.Name = "gscColImpuestosRetenidosFedTotal"
        Me.gscColImpuestosRetenidosFedTotal.OptionsColumn.AllowEdit = False
        Me.gscColImpuestosRetenidosFedTotal.OptionsColumn.ReadOnly = True
        '
        'gscColImpuestosRetenidosLoc
        '
        Me.gscColImpuestosRetenidosLoc.Caption = "Ret. Locales"
        Me.gscColImpuestosRetenidosLoc.FieldName = "ImpuestosRetenidosLoc"
        Me.gscColImpuestosRetenidosLoc.Name = "gscColImpuestosRetenidosLoc"
        Me.gscColImpuestosRetenidosLoc.OptionsColumn.AllowEdit = False
        Me.gscColImpuestosRetenidosLoc.OptionsColumn.ReadOnly = True
        '
        'gscColFecha
        '
        Me.gscColFecha.Caption = "Fecha"
        Me.gscColFecha.FieldName = "Fecha"
        Me.gscColFecha.Name = "gscColFecha"
        Me.gscColFecha.OptionsColumn.AllowEdit = False
        Me.gscColFecha.OptionsColumn.ReadOnly = True
        '
        'gscColTotalMasIva
        '
        Me.gscColTotalMasIva.Caption = "Total + IVA"
        Me.gscColTotalMasIva.DisplayFormat.FormatString = "$ {0:n2}"
        Me.gscColTotalMasIva.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gscColTotalMasIva.FieldName = "TotalMasIva"
        Me.gscColTotalMasIva.Name = "gscColTotalMasIva"
        Me.gscColTotalMasIva.OptionsColumn.AllowEdit = False
        Me.gscColTotalMasIva.OptionsColumn.ReadOnly = True
        '
        'GeneralLargeImages
        '
        Me.GeneralLargeImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImages.ImageStream = CType(resources.GetObject("GeneralLargeImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImages.Images.SetKeyName(0, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(1, "SearchRecord.png")
        Me.GeneralLargeImages.Images.SetKeyName(2, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(3, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(4, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(5, "x2.png")
        Me.GeneralLargeImages.Images.SetKeyName(6, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(7, "find.png")
        Me.GeneralLargeImages.Images.SetKeyName(8, "cancel.png")
        Me.GeneralLargeImages.Images.SetKeyName(9, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(10, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(11, "xxx.png")
        Me.GeneralLargeImages.Images.SetKeyName(12, "xxx.png")
        '
        'LinqInstantFeedbackSource1
        '
        Me.LinqInstantFeedbackSource1.DataSource = GetType(LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_InformeInfo)
        '
        'ProgressControl1
        '
        Me.ProgressControl1.Location = New System.Drawing.Point(316, 127)
        Me.ProgressControl1.MaxValue = 100
        Me.ProgressControl1.MinValue = 0
        Me.ProgressControl1.Name = "ProgressControl1"
        Me.ProgressControl1.ShowPorcentage = False
        Me.ProgressControl1.Size = New System.Drawing.Size(150, 150)
        Me.ProgressControl1.Step = 0
        Me.ProgressControl1.TabIndex = 2
        Me.ProgressControl1.Value = 0
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'xFEC510010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 579)
        Me.Name = "xFEC510010"
        Me.Text = "Facturas Eltrónicas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinqInstantFeedbackSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ebbButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PageInvoice As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GroupInvoices As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ebbButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ebbButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ebbButton4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ebbButton5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbiPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GeneralLargeImages As DevExpress.Utils.ImageCollection
    Friend WithEvents colRegistrosId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerieFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodigoOperacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodBarras As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionCFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMostrador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAprobacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLibroId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gscColImpuestosRetenidosFedTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gscColImpuestosRetenidosLoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinqInstantFeedbackSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents gscColFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gscColTotalMasIva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rbiExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ebButtonSenEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupOperations As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbiCancelar As DevExpress.XtraBars.BarButtonItem
End Class
