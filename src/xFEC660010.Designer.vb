<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC660010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC660010))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.bsiEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.bbiCrear = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiRevocar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiRegenerar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiSalir = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiPrint = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiExcel = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiCerrar = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.bei_Option = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinYear = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.bei_FormaPago = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMonths = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bbiActualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollectionAyuda = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bsiStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.bbiHelp = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.bbiBuscar = New DevExpress.XtraBars.BarButtonItem()
        Me.barImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.DbGrid = New DevExpress.XtraGrid.GridControl()
        Me.DbGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDocumentId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolioSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolioNumero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorRfc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaFacturaF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorRazonSocial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoComprobante = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubtotalM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalImporteM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalIvaM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceptorClave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProgressBarControl = New LORVAVEX.MINETRA.WinForms.XtraProgressControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonths, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionAyuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Version = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Language.CON_CONST_SudAssembly_Version
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollectionAyuda
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bsiStatus, Me.bbiHelp, Me.bsiEmpresa, Me.bbiCerrar, Me.bbiCrear, Me.bbiExcel, Me.bei_Option, Me.bei_FormaPago, Me.bbiActualizar, Me.bbiRevocar, Me.bbiSalir, Me.bbiBuscar, Me.bbiPrint, Me.bbiRegenerar})
        Me.BarManager1.LargeImages = Me.barImageCollection
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 31
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinYear, Me.RepositoryItemMonths})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiEmpresa)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'bsiEmpresa
        '
        Me.bsiEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiEmpresa.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.bsiEmpresa.Caption = "EMPRESA SALE"
        Me.bsiEmpresa.Id = 2
        Me.bsiEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsiEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.bsiEmpresa.Name = "bsiEmpresa"
        Me.bsiEmpresa.TextAlignment = System.Drawing.StringAlignment.Center
        Me.bsiEmpresa.Width = 32
        '
        'Bar3
        '
        Me.Bar3.BarName = "Tools"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 1
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiCrear), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiRevocar), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiRegenerar), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSalir), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExcel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiCerrar)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Tools"
        '
        'bbiCrear
        '
        Me.bbiCrear.Caption = "Generar"
        Me.bbiCrear.Id = 19
        Me.bbiCrear.LargeImageIndex = 16
        Me.bbiCrear.Name = "bbiCrear"
        ToolTipTitleItem5.Text = "Generar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Generar comprobante"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "<b>F1</b><br><i>F1 para pedir ayuda</i>"
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        Me.bbiCrear.SuperTip = SuperToolTip1
        '
        'bbiRevocar
        '
        Me.bbiRevocar.Caption = "Re-sellar"
        Me.bbiRevocar.Id = 25
        Me.bbiRevocar.LargeImageIndex = 15
        Me.bbiRevocar.Name = "bbiRevocar"
        '
        'bbiRegenerar
        '
        Me.bbiRegenerar.Caption = "Re-Generar"
        Me.bbiRegenerar.Id = 30
        Me.bbiRegenerar.LargeImageIndex = 18
        Me.bbiRegenerar.Name = "bbiRegenerar"
        '
        'bbiSalir
        '
        Me.bbiSalir.Caption = "Salir"
        Me.bbiSalir.Id = 26
        Me.bbiSalir.LargeImageIndex = 17
        Me.bbiSalir.Name = "bbiSalir"
        '
        'bbiPrint
        '
        Me.bbiPrint.Caption = "Imprimir"
        Me.bbiPrint.Id = 29
        Me.bbiPrint.LargeImageIndex = 4
        Me.bbiPrint.Name = "bbiPrint"
        '
        'bbiExcel
        '
        Me.bbiExcel.Caption = "Excel"
        Me.bbiExcel.Id = 20
        Me.bbiExcel.LargeImageIndex = 6
        Me.bbiExcel.Name = "bbiExcel"
        ToolTipTitleItem1.Text = "Excel"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Exportar a Excel"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "<b>F1</b><br><i>F1 para pedir ayuda</i>"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        Me.bbiExcel.SuperTip = SuperToolTip2
        '
        'bbiCerrar
        '
        Me.bbiCerrar.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbiCerrar.Caption = "Cerrar"
        Me.bbiCerrar.Id = 16
        Me.bbiCerrar.LargeImageIndex = 3
        Me.bbiCerrar.Name = "bbiCerrar"
        ToolTipTitleItem2.Text = "Cerrar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Cerrar la ventana"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "<b>F1</b><br><i>F1 para pedir ayuda</i>"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem4)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.bbiCerrar.SuperTip = SuperToolTip3
        '
        'Bar4
        '
        Me.Bar4.BarName = "Filtro"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 2
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bei_Option), New DevExpress.XtraBars.LinkPersistInfo(Me.bei_FormaPago), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiActualizar)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Filtro"
        '
        'bei_Option
        '
        Me.bei_Option.Caption = "Año"
        Me.bei_Option.Edit = Me.RepositoryItemSpinYear
        Me.bei_Option.Id = 21
        Me.bei_Option.Name = "bei_Option"
        Me.bei_Option.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bei_Option.Width = 75
        '
        'RepositoryItemSpinYear
        '
        Me.RepositoryItemSpinYear.AutoHeight = False
        Me.RepositoryItemSpinYear.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinYear.Name = "RepositoryItemSpinYear"
        '
        'bei_FormaPago
        '
        Me.bei_FormaPago.Caption = "Mes"
        Me.bei_FormaPago.Edit = Me.RepositoryItemMonths
        Me.bei_FormaPago.Id = 22
        Me.bei_FormaPago.Name = "bei_FormaPago"
        Me.bei_FormaPago.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bei_FormaPago.Width = 100
        '
        'RepositoryItemMonths
        '
        Me.RepositoryItemMonths.AutoHeight = False
        Me.RepositoryItemMonths.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMonths.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.RepositoryItemMonths.Name = "RepositoryItemMonths"
        '
        'bbiActualizar
        '
        Me.bbiActualizar.Caption = "Actualizar"
        Me.bbiActualizar.Id = 23
        Me.bbiActualizar.ImageIndex = 0
        Me.bbiActualizar.Name = "bbiActualizar"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(774, 116)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 544)
        Me.BarDockControl2.Size = New System.Drawing.Size(774, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 116)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 428)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(774, 116)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 428)
        '
        'ImageCollectionAyuda
        '
        Me.ImageCollectionAyuda.ImageStream = CType(resources.GetObject("ImageCollectionAyuda.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionAyuda.Images.SetKeyName(0, "")
        '
        'bsiStatus
        '
        Me.bsiStatus.Caption = "Status"
        Me.bsiStatus.Id = 0
        Me.bsiStatus.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsiStatus.ItemAppearance.Normal.Options.UseFont = True
        Me.bsiStatus.LargeImageIndex = 0
        Me.bsiStatus.Name = "bsiStatus"
        Me.bsiStatus.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.bsiStatus.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'bbiHelp
        '
        Me.bbiHelp.Caption = "Ayuda"
        Me.bbiHelp.Id = 1
        Me.bbiHelp.LargeImageIndex = 0
        Me.bbiHelp.Name = "bbiHelp"
        '
        'bbiBuscar
        '
        Me.bbiBuscar.Caption = "Buscar"
        Me.bbiBuscar.Id = 27
        Me.bbiBuscar.LargeImageIndex = 1
        Me.bbiBuscar.Name = "bbiBuscar"
        '
        'barImageCollection
        '
        Me.barImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.barImageCollection.ImageStream = CType(resources.GetObject("barImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.barImageCollection.Images.SetKeyName(0, "textdocument.ico")
        Me.barImageCollection.Images.SetKeyName(1, "")
        Me.barImageCollection.Images.SetKeyName(2, "image.ico")
        Me.barImageCollection.Images.SetKeyName(3, "package.ico")
        Me.barImageCollection.Images.SetKeyName(4, "binder.ico")
        Me.barImageCollection.Images.SetKeyName(5, "folder.ico")
        Me.barImageCollection.Images.SetKeyName(6, "copyfiles.ico")
        Me.barImageCollection.Images.SetKeyName(7, "")
        Me.barImageCollection.Images.SetKeyName(8, "cart.ico")
        Me.barImageCollection.Images.SetKeyName(9, "chart.ico")
        Me.barImageCollection.Images.SetKeyName(10, "content.ico")
        Me.barImageCollection.Images.SetKeyName(11, "globe.ico")
        Me.barImageCollection.Images.SetKeyName(12, "help.ico")
        Me.barImageCollection.Images.SetKeyName(13, "home.ico")
        Me.barImageCollection.Images.SetKeyName(14, "")
        Me.barImageCollection.Images.SetKeyName(15, "key.ico")
        Me.barImageCollection.Images.SetKeyName(16, "document.ico")
        Me.barImageCollection.Images.SetKeyName(17, "impress.ico")
        Me.barImageCollection.Images.SetKeyName(18, "key.ico")
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'DbGrid
        '
        Me.DbGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGrid.Location = New System.Drawing.Point(0, 116)
        Me.DbGrid.MainView = Me.DbGridView
        Me.DbGrid.Name = "DbGrid"
        Me.DbGrid.Size = New System.Drawing.Size(774, 401)
        Me.DbGrid.TabIndex = 7
        Me.DbGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DbGridView})
        '
        'DbGridView
        '
        Me.DbGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDocumentId, Me.colFolioSerie, Me.colFolioNumero, Me.colReceptorRfc, Me.colFechaFacturaF, Me.colReceptorRazonSocial, Me.colTipoComprobante, Me.colSubtotalM, Me.colTotalImporteM, Me.colTotalIvaM, Me.colStatus, Me.colReceptorClave})
        Me.DbGridView.GridControl = Me.DbGrid
        Me.DbGridView.GroupPanelText = "Arrastrar un encabezado de columna hasta este espacio para agrupar por columna"
        Me.DbGridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalImporteM", Me.colTotalImporteM, "")})
        Me.DbGridView.Name = "DbGridView"
        Me.DbGridView.OptionsView.ShowFooter = True
        '
        'colDocumentId
        '
        Me.colDocumentId.Caption = "ID"
        Me.colDocumentId.FieldName = "Id"
        Me.colDocumentId.Name = "colDocumentId"
        Me.colDocumentId.OptionsColumn.AllowEdit = False
        Me.colDocumentId.OptionsColumn.AllowFocus = False
        Me.colDocumentId.OptionsColumn.ReadOnly = True
        '
        'colFolioSerie
        '
        Me.colFolioSerie.Caption = "Serie"
        Me.colFolioSerie.FieldName = "Serie"
        Me.colFolioSerie.Name = "colFolioSerie"
        Me.colFolioSerie.OptionsColumn.AllowEdit = False
        Me.colFolioSerie.OptionsColumn.AllowFocus = False
        Me.colFolioSerie.OptionsColumn.ReadOnly = True
        Me.colFolioSerie.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Serie", "Documentos: {0}")})
        Me.colFolioSerie.Visible = True
        Me.colFolioSerie.VisibleIndex = 0
        '
        'colFolioNumero
        '
        Me.colFolioNumero.Caption = "Folio"
        Me.colFolioNumero.FieldName = "Folio"
        Me.colFolioNumero.Name = "colFolioNumero"
        Me.colFolioNumero.OptionsColumn.AllowEdit = False
        Me.colFolioNumero.OptionsColumn.AllowFocus = False
        Me.colFolioNumero.OptionsColumn.ReadOnly = True
        Me.colFolioNumero.Visible = True
        Me.colFolioNumero.VisibleIndex = 1
        '
        'colReceptorRfc
        '
        Me.colReceptorRfc.Caption = "RFC"
        Me.colReceptorRfc.FieldName = "ReceptorRfc"
        Me.colReceptorRfc.Name = "colReceptorRfc"
        Me.colReceptorRfc.OptionsColumn.AllowEdit = False
        Me.colReceptorRfc.OptionsColumn.AllowFocus = False
        Me.colReceptorRfc.OptionsColumn.ReadOnly = True
        Me.colReceptorRfc.Visible = True
        Me.colReceptorRfc.VisibleIndex = 2
        '
        'colFechaFacturaF
        '
        Me.colFechaFacturaF.Caption = "Fecha"
        Me.colFechaFacturaF.DisplayFormat.FormatString = "dd/MMM/yyyy hh:mm:ss"
        Me.colFechaFacturaF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFechaFacturaF.FieldName = "FechaEmision"
        Me.colFechaFacturaF.Name = "colFechaFacturaF"
        Me.colFechaFacturaF.OptionsColumn.AllowEdit = False
        Me.colFechaFacturaF.OptionsColumn.AllowFocus = False
        Me.colFechaFacturaF.OptionsColumn.ReadOnly = True
        Me.colFechaFacturaF.Visible = True
        Me.colFechaFacturaF.VisibleIndex = 3
        '
        'colReceptorRazonSocial
        '
        Me.colReceptorRazonSocial.Caption = "Razón social del receptor"
        Me.colReceptorRazonSocial.FieldName = "ReceptorRazonSocial"
        Me.colReceptorRazonSocial.Name = "colReceptorRazonSocial"
        Me.colReceptorRazonSocial.OptionsColumn.AllowEdit = False
        Me.colReceptorRazonSocial.OptionsColumn.AllowFocus = False
        Me.colReceptorRazonSocial.OptionsColumn.ReadOnly = True
        Me.colReceptorRazonSocial.Visible = True
        Me.colReceptorRazonSocial.VisibleIndex = 4
        '
        'colTipoComprobante
        '
        Me.colTipoComprobante.Caption = "Tipo"
        Me.colTipoComprobante.FieldName = "TipoComprobante"
        Me.colTipoComprobante.Name = "colTipoComprobante"
        Me.colTipoComprobante.OptionsColumn.AllowEdit = False
        Me.colTipoComprobante.OptionsColumn.AllowFocus = False
        Me.colTipoComprobante.OptionsColumn.ReadOnly = True
        Me.colTipoComprobante.Visible = True
        Me.colTipoComprobante.VisibleIndex = 5
        '
        'colSubtotalM
        '
        Me.colSubtotalM.Caption = "Subtotal"
        Me.colSubtotalM.DisplayFormat.FormatString = "n"
        Me.colSubtotalM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSubtotalM.FieldName = "Monto"
        Me.colSubtotalM.Name = "colSubtotalM"
        Me.colSubtotalM.OptionsColumn.AllowEdit = False
        Me.colSubtotalM.OptionsColumn.AllowFocus = False
        Me.colSubtotalM.OptionsColumn.ReadOnly = True
        Me.colSubtotalM.Visible = True
        Me.colSubtotalM.VisibleIndex = 6
        '
        'colTotalImporteM
        '
        Me.colTotalImporteM.Caption = "TotalImporteM"
        Me.colTotalImporteM.DisplayFormat.FormatString = "n"
        Me.colTotalImporteM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTotalImporteM.FieldName = "TotalImporteM"
        Me.colTotalImporteM.Name = "colTotalImporteM"
        Me.colTotalImporteM.OptionsColumn.AllowEdit = False
        Me.colTotalImporteM.OptionsColumn.AllowFocus = False
        Me.colTotalImporteM.OptionsColumn.ReadOnly = True
        Me.colTotalImporteM.Visible = True
        Me.colTotalImporteM.VisibleIndex = 7
        '
        'colTotalIvaM
        '
        Me.colTotalIvaM.Caption = "TotalIva"
        Me.colTotalIvaM.DisplayFormat.FormatString = "n"
        Me.colTotalIvaM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTotalIvaM.FieldName = "TotalIva"
        Me.colTotalIvaM.Name = "colTotalIvaM"
        Me.colTotalIvaM.OptionsColumn.AllowEdit = False
        Me.colTotalIvaM.OptionsColumn.AllowFocus = False
        Me.colTotalIvaM.OptionsColumn.ReadOnly = True
        Me.colTotalIvaM.Visible = True
        Me.colTotalIvaM.VisibleIndex = 8
        '
        'colStatus
        '
        Me.colStatus.Caption = "Cancelado"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.OptionsColumn.AllowFocus = False
        Me.colStatus.OptionsColumn.ReadOnly = True
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 9
        '
        'colReceptorClave
        '
        Me.colReceptorClave.Caption = "Clave Receptor"
        Me.colReceptorClave.FieldName = "ReceptorClave"
        Me.colReceptorClave.Name = "colReceptorClave"
        Me.colReceptorClave.OptionsColumn.AllowEdit = False
        Me.colReceptorClave.OptionsColumn.AllowFocus = False
        Me.colReceptorClave.OptionsColumn.ReadOnly = True
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(319, 214)
        Me.ProgressBarControl.MaxValue = 100
        Me.ProgressBarControl.MinValue = 0
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.ShowPorcentage = False
        Me.ProgressBarControl.Size = New System.Drawing.Size(150, 150)
        Me.ProgressBarControl.Step = 0
        Me.ProgressBarControl.TabIndex = 8
        Me.ProgressBarControl.Value = 0
        Me.ProgressBarControl.Visible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Caramel"
        '
        'xFEC660010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 544)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.Controls.Add(Me.DbGrid)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "xFEC660010"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.DbGrid, 0)
        Me.Controls.SetChildIndex(Me.ProgressBarControl, 0)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMonths, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionAyuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bsiEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents bbiCrear As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiExcel As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiCerrar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents bei_Option As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinYear As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents bei_FormaPago As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMonths As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbiActualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollectionAyuda As DevExpress.Utils.ImageCollection
    Friend WithEvents bsiStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bbiHelp As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents DbGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DbGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDocumentId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolioSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolioNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorRfc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaFacturaF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorRazonSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoComprobante As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubtotalM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalImporteM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalIvaM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorClave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bbiRevocar As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ProgressBarControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents bbiSalir As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bbiPrint As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents bbiRegenerar As DevExpress.XtraBars.BarLargeButtonItem
End Class
