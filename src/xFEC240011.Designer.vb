<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC240011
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC240011))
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
        Me.gvTiposComprobanteDetalle = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDescripcion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbreviatura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongitud = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTiposComprobante = New DevExpress.XtraGrid.GridControl()
        Me.gvTiposComprobante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDescripcionMaster = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFoliosDisponibles = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaVencimiento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeroAprobacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPorcentajeConsumido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riPorcentajeConsumido = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.rpiPorcentaje = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.rpTiposComprobante = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgComprobantes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbiSeleccionarTipos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiConfigurarTipos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRecuperarFolios = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiConfiguracion = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportarExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEditarTipo = New DevExpress.XtraBars.BarButtonItem()
        Me.rpgHerramientas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bbiVistaPrevia = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportar = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiBuscar = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTiposComprobanteDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTiposComprobante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTiposComprobante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riPorcentajeConsumido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpiPorcentaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiSeleccionarTipos, Me.bbiConfigurarTipos, Me.bbiRecuperarFolios, Me.bbiConfiguracion, Me.bbiExportarExcel, Me.bbiEditarTipo, Me.bbiVistaPrevia, Me.bbiExportar, Me.bbiBuscar})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 16
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpTiposComprobante})
        Me.RibbonControl.Size = New System.Drawing.Size(703, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.gcTiposComprobante)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(703, 215)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Delete.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Excel.PNG")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Find.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "print.ico")
        '
        'gvTiposComprobanteDetalle
        '
        Me.gvTiposComprobanteDetalle.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescripcion, Me.colAbreviatura, Me.colLongitud, Me.colTipo})
        Me.gvTiposComprobanteDetalle.GridControl = Me.gcTiposComprobante
        Me.gvTiposComprobanteDetalle.Name = "gvTiposComprobanteDetalle"
        Me.gvTiposComprobanteDetalle.OptionsBehavior.Editable = False
        Me.gvTiposComprobanteDetalle.OptionsView.ShowGroupPanel = False
        '
        'colDescripcion
        '
        Me.colDescripcion.Caption = "Descripción"
        Me.colDescripcion.FieldName = "Nombre"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.OptionsColumn.AllowEdit = False
        Me.colDescripcion.OptionsColumn.ReadOnly = True
        Me.colDescripcion.Visible = True
        Me.colDescripcion.VisibleIndex = 1
        '
        'colAbreviatura
        '
        Me.colAbreviatura.Caption = "Abreviatura"
        Me.colAbreviatura.FieldName = "Abreviatura"
        Me.colAbreviatura.Name = "colAbreviatura"
        Me.colAbreviatura.OptionsColumn.AllowEdit = False
        Me.colAbreviatura.OptionsColumn.ReadOnly = True
        Me.colAbreviatura.Visible = True
        Me.colAbreviatura.VisibleIndex = 0
        '
        'colLongitud
        '
        Me.colLongitud.Caption = "Longitud"
        Me.colLongitud.FieldName = "Longitud"
        Me.colLongitud.Name = "colLongitud"
        Me.colLongitud.OptionsColumn.AllowEdit = False
        Me.colLongitud.OptionsColumn.ReadOnly = True
        Me.colLongitud.Visible = True
        Me.colLongitud.VisibleIndex = 2
        '
        'colTipo
        '
        Me.colTipo.Caption = "Tipo"
        Me.colTipo.FieldName = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.OptionsColumn.AllowEdit = False
        Me.colTipo.OptionsColumn.ReadOnly = True
        Me.colTipo.Visible = True
        Me.colTipo.VisibleIndex = 3
        '
        'gcTiposComprobante
        '
        Me.gcTiposComprobante.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.gvTiposComprobanteDetalle
        GridLevelNode1.RelationName = "PorcentajeConsumidos"
        Me.gcTiposComprobante.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcTiposComprobante.Location = New System.Drawing.Point(0, 0)
        Me.gcTiposComprobante.MainView = Me.gvTiposComprobante
        Me.gcTiposComprobante.MenuManager = Me.RibbonControl
        Me.gcTiposComprobante.Name = "gcTiposComprobante"
        Me.gcTiposComprobante.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rpiPorcentaje, Me.riPorcentajeConsumido})
        Me.gcTiposComprobante.Size = New System.Drawing.Size(703, 215)
        Me.gcTiposComprobante.TabIndex = 0
        Me.gcTiposComprobante.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTiposComprobante, Me.gvTiposComprobanteDetalle})
        '
        'gvTiposComprobante
        '
        Me.gvTiposComprobante.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescripcionMaster, Me.colFoliosDisponibles, Me.colSerie, Me.colFechaVencimiento, Me.colEstado, Me.colNumeroAprobacion, Me.colPorcentajeConsumido})
        Me.gvTiposComprobante.GridControl = Me.gcTiposComprobante
        Me.gvTiposComprobante.Name = "gvTiposComprobante"
        Me.gvTiposComprobante.OptionsBehavior.Editable = False
        Me.gvTiposComprobante.OptionsView.ShowGroupPanel = False
        '
        'colDescripcionMaster
        '
        Me.colDescripcionMaster.Caption = "Descripción"
        Me.colDescripcionMaster.Name = "colDescripciónMaster"
        Me.colDescripcionMaster.OptionsColumn.AllowEdit = False
        Me.colDescripcionMaster.OptionsColumn.ReadOnly = True
        Me.colDescripcionMaster.Visible = True
        Me.colDescripcionMaster.VisibleIndex = 0
        '
        'colFoliosDisponibles
        '
        Me.colFoliosDisponibles.Caption = "Folios disponibles"
        Me.colFoliosDisponibles.FieldName = "FoliosDisponibles"
        Me.colFoliosDisponibles.Name = "colFoliosDisponibles"
        Me.colFoliosDisponibles.OptionsColumn.AllowEdit = False
        Me.colFoliosDisponibles.OptionsColumn.ReadOnly = True
        Me.colFoliosDisponibles.Visible = True
        Me.colFoliosDisponibles.VisibleIndex = 1
        '
        'colSerie
        '
        Me.colSerie.Caption = "Serie"
        Me.colSerie.FieldName = "Tipo"
        Me.colSerie.Name = "colSerie"
        Me.colSerie.OptionsColumn.AllowEdit = False
        Me.colSerie.OptionsColumn.ReadOnly = True
        Me.colSerie.Visible = True
        Me.colSerie.VisibleIndex = 2
        '
        'colFechaVencimiento
        '
        Me.colFechaVencimiento.Caption = "Fecha vencimiento"
        Me.colFechaVencimiento.FieldName = "FechaVencimiento"
        Me.colFechaVencimiento.Name = "colFechaVencimiento"
        Me.colFechaVencimiento.OptionsColumn.AllowEdit = False
        Me.colFechaVencimiento.OptionsColumn.ReadOnly = True
        Me.colFechaVencimiento.Visible = True
        Me.colFechaVencimiento.VisibleIndex = 3
        '
        'colEstado
        '
        Me.colEstado.Caption = "Estado"
        Me.colEstado.FieldName = "Estado"
        Me.colEstado.Name = "colEstado"
        Me.colEstado.OptionsColumn.AllowEdit = False
        Me.colEstado.OptionsColumn.ReadOnly = True
        Me.colEstado.Visible = True
        Me.colEstado.VisibleIndex = 4
        '
        'colNumeroAprobacion
        '
        Me.colNumeroAprobacion.Caption = "No. aprobación"
        Me.colNumeroAprobacion.FieldName = "NoAprobacion"
        Me.colNumeroAprobacion.Name = "colNumeroAprobacion"
        Me.colNumeroAprobacion.OptionsColumn.AllowEdit = False
        Me.colNumeroAprobacion.OptionsColumn.ReadOnly = True
        Me.colNumeroAprobacion.Visible = True
        Me.colNumeroAprobacion.VisibleIndex = 5
        '
        'colPorcentajeConsumido
        '
        Me.colPorcentajeConsumido.Caption = "PorcentajeConsumidos"
        Me.colPorcentajeConsumido.ColumnEdit = Me.riPorcentajeConsumido
        Me.colPorcentajeConsumido.DisplayFormat.FormatString = "P2"
        Me.colPorcentajeConsumido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPorcentajeConsumido.FieldName = "PorcentajeConsumidos"
        Me.colPorcentajeConsumido.Name = "colPorcentajeConsumido"
        Me.colPorcentajeConsumido.OptionsColumn.AllowEdit = False
        Me.colPorcentajeConsumido.OptionsColumn.AllowFocus = False
        Me.colPorcentajeConsumido.OptionsColumn.ReadOnly = True
        Me.colPorcentajeConsumido.Visible = True
        Me.colPorcentajeConsumido.VisibleIndex = 6
        '
        'riPorcentajeConsumido
        '
        Me.riPorcentajeConsumido.AutoHeight = False
        Me.riPorcentajeConsumido.Name = "riPorcentajeConsumido"
        '
        'rpiPorcentaje
        '
        Me.rpiPorcentaje.Name = "rpiPorcentaje"
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Exportar.png")
        Me.LargeImageCollection.Images.SetKeyName(1, "TiposComprobante.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "Configurar.png")
        Me.LargeImageCollection.Images.SetKeyName(3, "Agregar.png")
        Me.LargeImageCollection.Images.SetKeyName(4, "Editar.png")
        Me.LargeImageCollection.Images.SetKeyName(5, "Eliminar.png")
        Me.LargeImageCollection.Images.SetKeyName(6, "Descargar.png")
        Me.LargeImageCollection.Images.SetKeyName(7, "Configuracion.png")
        Me.LargeImageCollection.Images.SetKeyName(8, "print.ico")
        Me.LargeImageCollection.Images.SetKeyName(9, "ExcelExport.png")
        Me.LargeImageCollection.Images.SetKeyName(10, "ExportarExcel.png")
        Me.LargeImageCollection.Images.SetKeyName(11, "VistaPrevia.png")
        Me.LargeImageCollection.Images.SetKeyName(12, "Buscar.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'rpTiposComprobante
        '
        Me.rpTiposComprobante.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgComprobantes, Me.rpgHerramientas})
        Me.rpTiposComprobante.Name = "rpTiposComprobante"
        Me.rpTiposComprobante.Text = "Inicio"
        '
        'rpgComprobantes
        '
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiSeleccionarTipos)
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiConfigurarTipos)
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiRecuperarFolios)
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiConfiguracion)
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiExportarExcel)
        Me.rpgComprobantes.ItemLinks.Add(Me.bbiEditarTipo)
        Me.rpgComprobantes.Name = "rpgComprobantes"
        Me.rpgComprobantes.Text = "Comprobantes"
        '
        'bbiSeleccionarTipos
        '
        Me.bbiSeleccionarTipos.Caption = "Tipos"
        Me.bbiSeleccionarTipos.Id = 7
        Me.bbiSeleccionarTipos.LargeImageIndex = 1
        Me.bbiSeleccionarTipos.Name = "bbiSeleccionarTipos"
        ToolTipTitleItem1.Text = "Tipos de comprobante"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Seleccione los tipos de comprobante que se utilizarán en la facturación."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Facturación electrónica"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbiSeleccionarTipos.SuperTip = SuperToolTip1
        '
        'bbiConfigurarTipos
        '
        Me.bbiConfigurarTipos.Caption = "Configurar"
        Me.bbiConfigurarTipos.Id = 8
        Me.bbiConfigurarTipos.LargeImageIndex = 2
        Me.bbiConfigurarTipos.Name = "bbiConfigurarTipos"
        ToolTipTitleItem3.Text = "Configurar tipos de comprobante"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Configure los tipos de comprobante."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Facturación electrónica"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bbiConfigurarTipos.SuperTip = SuperToolTip2
        '
        'bbiRecuperarFolios
        '
        Me.bbiRecuperarFolios.Caption = "Recuperar folios"
        Me.bbiRecuperarFolios.Id = 9
        Me.bbiRecuperarFolios.LargeImageIndex = 6
        Me.bbiRecuperarFolios.Name = "bbiRecuperarFolios"
        ToolTipTitleItem5.Text = "Recuperar folios"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Obtiene los folios que se han generado desde la Terminal Virtual."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Facturación electrónica"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.bbiRecuperarFolios.SuperTip = SuperToolTip3
        '
        'bbiConfiguracion
        '
        Me.bbiConfiguracion.Caption = "Configuración"
        Me.bbiConfiguracion.Id = 10
        Me.bbiConfiguracion.LargeImageIndex = 7
        Me.bbiConfiguracion.Name = "bbiConfiguracion"
        ToolTipTitleItem7.Text = "Configuración de folios"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Configure los parámetros de los folios."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Facturación electrónica"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.bbiConfiguracion.SuperTip = SuperToolTip4
        '
        'bbiExportarExcel
        '
        Me.bbiExportarExcel.Caption = "Exportar"
        Me.bbiExportarExcel.Id = 11
        Me.bbiExportarExcel.LargeImageIndex = 0
        Me.bbiExportarExcel.Name = "bbiExportarExcel"
        ToolTipTitleItem9.Text = "Exportar información"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Exporta la información de la tabla a un archivo de Excel."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Facturación electrónica"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.bbiExportarExcel.SuperTip = SuperToolTip5
        '
        'bbiEditarTipo
        '
        Me.bbiEditarTipo.Caption = "Exportar a Excel"
        Me.bbiEditarTipo.Id = 12
        Me.bbiEditarTipo.LargeImageIndex = 9
        Me.bbiEditarTipo.Name = "bbiEditarTipo"
        Me.bbiEditarTipo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'rpgHerramientas
        '
        Me.rpgHerramientas.ItemLinks.Add(Me.bbiVistaPrevia)
        Me.rpgHerramientas.ItemLinks.Add(Me.bbiExportar)
        Me.rpgHerramientas.ItemLinks.Add(Me.bbiBuscar)
        Me.rpgHerramientas.Name = "rpgHerramientas"
        Me.rpgHerramientas.Text = "Herramientas"
        '
        'bbiVistaPrevia
        '
        Me.bbiVistaPrevia.Caption = "Vista previa"
        Me.bbiVistaPrevia.Id = 13
        Me.bbiVistaPrevia.LargeImageIndex = 11
        Me.bbiVistaPrevia.Name = "bbiVistaPrevia"
        '
        'bbiExportar
        '
        Me.bbiExportar.Caption = "Excel"
        Me.bbiExportar.Id = 14
        Me.bbiExportar.LargeImageIndex = 10
        Me.bbiExportar.Name = "bbiExportar"
        '
        'bbiBuscar
        '
        Me.bbiBuscar.Caption = "Buscar"
        Me.bbiBuscar.Id = 15
        Me.bbiBuscar.LargeImageIndex = 12
        Me.bbiBuscar.Name = "bbiBuscar"
        '
        'xFEC240011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(703, 377)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC240011"
        Me.Text = "Tipos de comprobantes"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTiposComprobanteDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTiposComprobante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTiposComprobante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riPorcentajeConsumido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpiPorcentaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rpTiposComprobante As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgComprobantes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiSeleccionarTipos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiConfigurarTipos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRecuperarFolios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiConfiguracion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gcTiposComprobante As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTiposComprobante As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvTiposComprobanteDetalle As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAbreviatura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongitud As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescripcionMaster As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFoliosDisponibles As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaVencimiento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumeroAprobacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bbiEditarTipo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiVistaPrevia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgHerramientas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colPorcentajeConsumido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rpiPorcentaje As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents riPorcentajeConsumido As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
