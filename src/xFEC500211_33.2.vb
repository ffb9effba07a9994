' Builds the whole Windows Forms interface of the "Relación de CFDis:" screen: a one-row toolbar
' driven by a DevExpress BarManager, and a tab control with a single page whose header is hidden.
' That page holds a docked header of filter editors, a docked footer with a grid and three image
' buttons, and two fixed panels of editors and amounts. All the work happens in gdm, which handles
' the form's Activated event. gdm follows one strict sequence: create each component, put it into
' init or suspended-layout state, set properties and parent links, fix the z-order with
' SetChildIndex, then end init and resume layout in matching order. State is shared through the
' form's fields. The two ImageCollections feed the bar items and footer buttons by index. The
' BarManager is also the MenuManager of the form's text, lookup and date editors. Two
' LayoutControls overwrite the positions and sizes of the editors they host.
Partial Public Class xFEC500211_33
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    ''' <summary>
    ''' The debugger steps over this method, so Step Into does not enter the control setup.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub gdm() Handles Me.Activated
        ' ImageCollections, the BarManager and DefaultLookAndFeel are created with this container.
        ' They are disposed together with it, not through the Controls collection.
        Me.components = New System.ComponentModel.Container()
        ' Resources are looked up by this type's name. Image streams below depend on entries
        ' stored under that type.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC500211_33))
        ' These tooltip parts are combined into three SuperToolTips below. Their order in Items is
        ' the order they are shown.
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        ' ToolTipTitleItem7, ToolTipItem7, ToolTipSeparatorItem2 and ToolTipTitleItem9 are local
        ' variables, not form fields. Once they are added to SuperToolTip4, the only way to reach
        ' them is through MENUitemLimpiarPantalla.SuperTip.Items, so any later change to this
        ' tooltip's text has to go through that collection.
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ' SuperToolTip1 is built from three parts and has no separator. The Imprimir tooltip
        ' therefore shows its Alt + R line directly under the F8 line, while the Limpiar and
        ' menuE... tooltips put a separator between their two shortcut lines.
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ' SuperToolTip2 has the same four-part shape as SuperToolTip4 but its own title,
        ' description and separator objects, and it is attached to menuEFAC100211Caption. Editing
        ' one tooltip's items leaves the other unchanged.
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ' FECXX_ImageCollectionGrande becomes both the BarManager's Images and the ImageList of
        ' the three footer buttons, so one index addresses the same glyph in both places. No
        ' ImageSize is set for it in this method, unlike FECXX_ImageCollectionPeq, which is set to
        ' 32 × 32.
        Me.FECXX_ImageCollectionGrande = New DevExpress.Utils.ImageCollection(Me.components)
        Me.FECXX_ImageCollectionPeq = New DevExpress.Utils.ImageCollection(Me.components)
        ' The BarManager is the hub of the toolbar. It owns the single Bar, the fourteen bar
        ' items, the four dock controls and three repository editors. It is also passed as
        ' MenuManager to the text, lookup and date editors created below.
        Me.NavBarMenus_BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        ' MENUheaderItem is the only Bar created here, so every toolbar link drawn on screen
        ' belongs to it.
        Me.MENUheaderItem = New DevExpress.XtraBars.Bar()
        Me.MENUitemConexion = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.menuEFAC100211Caption = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUitemLimpiarPantalla = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUlblEmpresaActual = New DevExpress.XtraBars.BarStaticItem()
        Me.MENUtestEdtRepositorio = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUheaderBARdockcontrolTop = New DevExpress.XtraBars.BarDockControl()
        Me.MENUheaderBARdockcontrolBottom = New DevExpress.XtraBars.BarDockControl()
        Me.MENUheaderBARdockcontrolLeft = New DevExpress.XtraBars.BarDockControl()
        Me.MENUheaderBARdockcontrolRight = New DevExpress.XtraBars.BarDockControl()
        Me.MENUlblNomEmpresaActual = New DevExpress.XtraBars.BarStaticItem()
        Me.MENUlblFechaHoraHoy = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUitemExportarLista = New DevExpress.XtraBars.BarStaticItem()
        ' MENUitemRefrescar is a BarEditItem, so it shows an editor inside the bar rather than
        ' acting as a plain button. The editor it hosts is buttonEditCenter, created on the next
        ' line as a RepositoryItemSpinEdit.
        Me.MENUitemRefrescar = New DevExpress.XtraBars.BarEditItem()
        Me.buttonEditCenter = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        ' MENUitemDesconectar is also a BarEditItem. Its editor, repTxtEdtFEC450011_Cve, is
        ' created as a RepositoryItemComboBox, so the bar shows a drop-down list here rather than
        ' a text box.
        Me.MENUitemDesconectar = New DevExpress.XtraBars.BarEditItem()
        Me.repTxtEdtFEC450011_Cve = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.MENUitemActualizarPantalla = New DevExpress.XtraBars.BarButtonItem()
        Me.MENUitemImprimirLista = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUitemVisualizarLista = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.MENUitemSeparador = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.repTextEditFEC449911_Desc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        ' fecXXX_Panel2 is an XtraTabControl, not a panel. Its single page FEC500213_InfoCFDi
        ' carries the header, the footer and the two editor panels below the toolbar.
        Me.fecXXX_Panel2 = New DevExpress.XtraTab.XtraTabControl()
        Me.FEC500213_InfoCFDi = New DevExpress.XtraTab.XtraTabPage()
        ' CfdiFrame_Selector, GroupCFDiInfo, CfdiFrame_Pie and CfdiGroup_Encabezado are ordinary
        ' Windows Forms panels. Only the last two dock; the first two keep the absolute Locations
        ' given below.
        Me.CfdiFrame_Selector = New System.Windows.Forms.Panel()
        Me.txtFEC500211_UEN = New DevExpress.XtraEditors.LookUpEdit()
        ' repcbeFEC500211_Actividad is created as a plain TextEdit with no list of values.
        ' repcbeFEC500211_Beneficiario, repcbeFEC500211_NumEgreso and repcbeFEC500211_Estado are
        ' created the same way further down.
        Me.repcbeFEC500211_Actividad = New DevExpress.XtraEditors.TextEdit()
        Me.CfdiLabel_Actividad = New DevExpress.XtraEditors.LabelControl()
        Me.CfdiLabel_Beneficiario = New DevExpress.XtraEditors.LabelControl()
        ' txtFEC500211_UEN, txtFEC500212_TipoCFDi and txtFEC500212_Receptor are the three
        ' LookUpEdits on CfdiFrame_Selector. They get identical columns, DisplayMember and
        ' ValueMember below, so a single data source shape can feed all three.
        Me.txtFEC500212_TipoCFDi = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblFEC500212_TipoCFDi = New DevExpress.XtraEditors.LabelControl()
        Me.lblFEC500212_Receptor = New DevExpress.XtraEditors.LabelControl()
        Me.txtFEC500212_Concepto = New DevExpress.XtraEditors.TextEdit()
        Me.lblFEC500212_Concepto = New DevExpress.XtraEditors.LabelControl()
        Me.txtFEC500211_cveCtrolCFDis = New DevExpress.XtraEditors.TextEdit()
        Me.lblFEC500211_cveCtrolCFDis = New DevExpress.XtraEditors.LabelControl()
        Me.txtFEC500212_Receptor = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupCFDiInfo = New System.Windows.Forms.Panel()
        ' LayoutControl1 arranges the seven amount editors inside GroupCFDiInfo.
        ' LayoutControlGroup1 is its root, and LayoutControlItem1 to LayoutControlItem7 each bind
        ' one editor to one cell of that group.
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtFEC500212_Total = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Retencion = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Descuentos = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_IVA = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Cantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Subtotal = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Descuento = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CfdiFrame_Pie = New System.Windows.Forms.Panel()
        Me.gc_CFDis = New DevExpress.XtraEditors.SimpleButton()
        Me.CFDiListBtnImportar = New DevExpress.XtraEditors.SimpleButton()
        Me.CFDiListBtnCancelar = New DevExpress.XtraEditors.SimpleButton()
        ' CFDigrid is the grid control and CFDigridView its only view. The twelve GridColumn
        ' fields created after it all belong to that view, and the repository items created among
        ' them are the cell editors the grid can offer.
        Me.CFDigrid = New DevExpress.XtraGrid.GridControl()
        Me.CFDigridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CFDigridColumnIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnUUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnFOLIO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnSERIE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnREFERENCIA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridcolumnFechaCFDi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdCFDisColumnFEC420311_UEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CFDigridColumnNumEgreso = New DevExpress.XtraGrid.Columns.GridColumn()
        ' repbtnEdtFEC_500213_NumEgreso is a RepositoryItemLookUpEdit, an editor definition used
        ' by grid cells rather than a control on the form. It becomes the ColumnEdit of
        ' CFDigridColumnNumEgreso.
        Me.repbtnEdtFEC_500213_NumEgreso = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.grdCFDisColumnFEC420311_Act = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdCFDisColumnFEC420311_Beneficiario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdcfdiColumnFEC420311_Estado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repcbFEC500213_Acciones = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.repchkEdtFECXX_Seleccionar = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repchkEdtFECXX_Seleccionar2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CfdiGroup_Encabezado = New System.Windows.Forms.Panel()
        ' gcFEC500212_Parametros is a second LayoutControl, placed in the header panel.
        ' LayoutControlGroup2 and LayoutControlItem8 to LayoutControlItem29, created below,
        ' position its twenty-two hosted controls.
        Me.gcFEC500212_Parametros = New DevExpress.XtraLayout.LayoutControl()
        Me.lookUpFEC500212_Encabezado = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtFEC500212_Dato1 = New DevExpress.XtraEditors.TextEdit()
        ' CFDiImportCFDGrid is hosted in gcFEC500212_Parametros through LayoutControlItem27. Only
        ' ShowValidationColums, Location, Size, TabIndex, Name and Visible are set on it in this
        ' method.
        Me.CFDiImportCFDGrid = New XtraImportCFDGrid()
        Me.txtFEC500212_Dato2 = New DevExpress.XtraEditors.TextEdit()
        ' A_FechaFinal_Edt and De_FechaInicial_Edt are configured as a pair below. They get the
        ' same size, buttons and style controller and sit side by side on one layout row.
        Me.A_FechaFinal_Edt = New DevExpress.XtraEditors.DateEdit()
        Me.De_FechaInicial_Edt = New DevExpress.XtraEditors.DateEdit()
        Me.CFDiListBtnImportar_CFDis = New DevExpress.XtraEditors.SimpleButton()
        Me.repcbeFEC500211_Beneficiario = New DevExpress.XtraEditors.TextEdit()
        Me.repcbeFEC500211_NumEgreso = New DevExpress.XtraEditors.TextEdit()
        Me.repcbeFEC500211_Estado = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500211_Serie = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500211_Referencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Folio = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFEC500212_TipoComprobante = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500211_UUID = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato6 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500211_Nombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato7 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFEC500212_Dato8 = New DevExpress.XtraEditors.TextEdit()
        ' LayoutControlGroup2 is assigned as the Root of gcFEC500212_Parametros further down. Each
        ' header editor needs one of the layout items that follow it to get a position.
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        ' DefaultLookAndFeel is created with the container, but none of its properties are set in
        ' this method, so it keeps its default settings.
        Me.defaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.cachedRpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_CFDsListado2 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_CFDsListado3 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_CFDsListado4 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_CFDsListado5 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_CFDsListado6 = New CachedRpt_Fctrk_CFDsListado()
        Me.repbenFEC500211_beneficiario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cachedRpt_Fctrk_CFDsListado7 = New CachedRpt_Fctrk_CFDsListado()
        Me.cachedRpt_Fctrk_Retencion1 = New CachedRpt_Fctrk_Retencion()
        Me.cachedRpt_Fctrk_Retencion2 = New CachedRpt_Fctrk_Retencion()
        Me.cachedRpt_Fctrk_Retencion3 = New CachedRpt_Fctrk_Retencion()
        Me.cachedRpt_Fctrk_Retencion4 = New CachedRpt_Fctrk_Retencion()
        Me.cachedRpt_Fctrk_Retencion5 = New CachedRpt_Fctrk_Retencion()
        ' BeginInit defers the checks and notifications a component runs when properties change,
        ' until EndInit. This lets values that depend on each other, such as DisplayMember,
        ' ValueMember and Columns, be set in any order.
        CType(Me.FECXX_ImageCollectionGrande, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Each BeginInit below is balanced by an EndInit near the end of the method, in the same
        ' relative order. Here the image collections, the BarManager and the bar repository items
        ' enter init state before the tab control and its children.
        CType(Me.FECXX_ImageCollectionPeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarMenus_BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.buttonEditCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repTxtEdtFEC450011_Cve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repTextEditFEC449911_Desc, System.ComponentModel.ISupportInitialize).BeginInit()
        ' XtraTabControl implements ISupportInitialize, so it gets both BeginInit here and
        ' SuspendLayout just after. The first defers its own property handling; the second defers
        ' the Windows Forms layout of its children.
        CType(Me.fecXXX_Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended so docking and the LayoutControls calculate once, after all sizes
        ' and children are set, instead of after each assignment.
        Me.fecXXX_Panel2.SuspendLayout()
        Me.FEC500213_InfoCFDi.SuspendLayout()
        Me.CfdiFrame_Selector.SuspendLayout()
        ' For DevExpress editors the initializable part is the Properties object, not the editor
        ' control, so the cast targets .Properties. That object holds the columns, buttons,
        ' display member and value member set later.
        CType(Me.txtFEC500211_UEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repcbeFEC500211_Actividad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_TipoCFDi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Concepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500211_cveCtrolCFDis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Receptor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCFDiInfo.SuspendLayout()
        ' LayoutControl1 needs both calls. BeginInit keeps the layout control from recalculating
        ' its items while they are added; SuspendLayout keeps Windows Forms from laying out its
        ' child editors.
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtFEC500212_Total.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Retencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Descuentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_IVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Cantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Subtotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Descuento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The group and each layout item are components of their own. They enter init state one by
        ' one, before any Control, Location or Size is assigned to them.
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CfdiFrame_Pie.SuspendLayout()
        ' The grid control and its view enter init state separately. Both stay in that state while
        ' the columns, summaries and sort info are added to the view below.
        CType(Me.CFDigrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CFDigridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbtnEdtFEC_500213_NumEgreso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repcbFEC500213_Acciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repchkEdtFECXX_Seleccionar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repchkEdtFECXX_Seleccionar2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' CfdiGroup_Encabezado and gcFEC500212_Parametros are handled the same way as
        ' CfdiFrame_Pie and its grid: the outer panel is suspended first, then the control it
        ' contains.
        Me.CfdiGroup_Encabezado.SuspendLayout()
        CType(Me.gcFEC500212_Parametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFEC500212_Parametros.SuspendLayout()
        CType(Me.lookUpFEC500212_Encabezado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The nested VistaTimeProperties is a separate initializable object. It needs its own
        ' BeginInit, before the outer Properties, and its EndInit mirrors that order.
        CType(Me.A_FechaFinal_Edt.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A_FechaFinal_Edt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.De_FechaInicial_Edt.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.De_FechaInicial_Edt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The header editors enter init state here in the same order their EndInit calls follow
        ' later, so the two lists can be compared line by line when an editor is added or removed.
        CType(Me.repcbeFEC500211_Beneficiario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repcbeFEC500211_NumEgreso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repcbeFEC500211_Estado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500211_Serie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500211_Referencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Folio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFEC500212_TipoComprobante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500211_UUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500211_Nombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFEC500212_Dato8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' LayoutControlGroup2 and its items enter init state in the same sequence as their EndInit
        ' calls. LayoutControlItem26 sits between items 10 and 11 in both lists.
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbenFEC500211_beneficiario, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The form itself is suspended last, after all its descendants, and resumed last with
        ' Me.ResumeLayout(False). This keeps the form's direct children from being docked while
        ' they are only partly configured.
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 593)
        Me.StatusMinetraXtraStatusBar.Version = "Minetra Ediciones v5.0"
        '
        'FECXX_ImageCollectionGrande
        '
        Me.FECXX_ImageCollectionGrande.ImageStream = CType(resources.GetObject("FECXX_ImageCollectionGrande.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        ' Indexes are positions in the stored image stream, and SetKeyName only labels them.
        ' Reordering the stream shifts every ImageIndex that points here. Those are gc_CFDis at 7
        ' ("clear.png"), CFDiListBtnImportar at 4 ("Aud.png") and CFDiListBtnCancelar at 6
        ' ("preview.png").
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(0, "Guardar.png")
        ' Index 1, "Activar.png", is the glyph of MENUitemLimpiarPantalla, both when enabled and
        ' when disabled. Index 0 above is the glyph of MENUitemActualizarPantalla.
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(1, "Activar.png")
        ' Index 2 is the glyph of MENUitemImprimirLista on the toolbar.
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(2, "Inactivar.png")
        ' Index 3 is the glyph of menuEFAC100211Caption, the only part of that item drawn on the
        ' toolbar because of its CaptionInMenu paint style.
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(3, "Avisos.png")
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(4, "Aud.png")
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(5, "refresh.png")
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(6, "preview.png")
        Me.FECXX_ImageCollectionGrande.Images.SetKeyName(7, "clear.png")
        '
        'FECXX_ImageCollectionPeq
        '
        Me.FECXX_ImageCollectionPeq.ImageSize = New System.Drawing.Size(32, 32)
        ' The same resource-key rule applies as for the other collection: the string must match
        ' the stored entry name exactly.
        Me.FECXX_ImageCollectionPeq.ImageStream = CType(resources.GetObject("FECXX_ImageCollectionPeq.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        ' MENUlblEmpresaActual and MENUitemConexion take LargeImageIndex 0 from this list,
        ' "FEC400114_AuxModForm.png".
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(0, "FEC400114_AuxModForm.png")
        ' Several keys repeat names used in FECXX_ImageCollectionGrande at different positions.
        ' "preview.png" is 6 there and 15 here, and "clear.png" is 7 there and 16 here, while
        ' "Activar.png" and "Avisos.png" keep 1 and 3 in both. An index only has meaning for the
        ' collection it is read from.
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(1, "Activar.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(2, "FEC400114_TerminarForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(3, "Avisos.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(4, "FEC400114_ImprimirForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(5, "FEC400114_CorreoForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(6, "FEC400114_AudForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(7, "FEC400114_AyudaForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(8, "FEC400114_CrearSinForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(9, "FEC400114_CrearRelForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(10, "FEC400114_DuplicarForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(11, "FEC400114_ModificarForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(12, "FEC400114_CancelarForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(13, "FEC400114_CerrarForm.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(14, "Imprimir.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(15, "preview.png")
        Me.FECXX_ImageCollectionPeq.Images.SetKeyName(16, "clear.png")
        '
        'NavBarMenus_BarManager1
        '
        Me.NavBarMenus_BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MENUheaderItem})
        ' The dock controls are registered before any Bar is docked. They mark where bars can sit,
        ' and the bar below docks into the top one.
        Me.NavBarMenus_BarManager1.DockControls.Add(Me.MENUheaderBARdockcontrolTop)
        Me.NavBarMenus_BarManager1.DockControls.Add(Me.MENUheaderBARdockcontrolBottom)
        Me.NavBarMenus_BarManager1.DockControls.Add(Me.MENUheaderBARdockcontrolLeft)
        Me.NavBarMenus_BarManager1.DockControls.Add(Me.MENUheaderBARdockcontrolRight)
        ' The bars are hosted on this form. The dock controls below are where they can be placed.
        Me.NavBarMenus_BarManager1.Form = Me
        ' ImageIndex on bar items and buttons indexes this collection. LargeImageIndex indexes the
        ' 32 × 32 collection set as LargeImages just below.
        Me.NavBarMenus_BarManager1.Images = Me.FECXX_ImageCollectionGrande
        ' Fourteen items are registered, with Ids 0, 1, 2, 16, 21, 22, 23, 26 to 29 and 31 to 33.
        ' Gaps in the sequence are allowed; what matters is that each Id is unique and below
        ' MaxItemId.
        Me.NavBarMenus_BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.MENUlblEmpresaActual, Me.MENUitemConexion, Me.MENUlblNomEmpresaActual, Me.menuEFAC100211Caption, Me.MENUitemRefrescar, Me.MENUitemDesconectar, Me.MENUitemActualizarPantalla, Me.MENUitemLimpiarPantalla, Me.MENUtestEdtRepositorio, Me.MENUlblFechaHoraHoy, Me.MENUitemImprimirLista, Me.MENUitemVisualizarLista, Me.MENUitemSeparador, Me.MENUitemExportarLista})
        Me.NavBarMenus_BarManager1.LargeImages = Me.FECXX_ImageCollectionPeq
        ' New bar items get Ids above this value. It must stay greater than every Id in use (the
        ' highest shown is 33), or a new item can collide with an existing link.
        Me.NavBarMenus_BarManager1.MaxItemId = 34
        ' A BarEditItem can only host a repository item registered here. Removing one of these
        ' breaks the Edit assignment of MENUitemRefrescar or MENUitemDesconectar.
        Me.NavBarMenus_BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repTextEditFEC449911_Desc, Me.buttonEditCenter, Me.repTxtEdtFEC450011_Cve})
        '
        'MENUheaderItem
        '
        Me.MENUheaderItem.BarName = "Menú Principal"
        ' DockCol 0 and DockRow 0 place this bar first in the first row of the top dock area.
        Me.MENUheaderItem.DockCol = 0
        Me.MENUheaderItem.DockRow = 0
        ' DockStyle Top is the reason MENUheaderBARdockcontrolTop is 31 px tall while the bottom,
        ' left and right dock controls are sized 0.
        Me.MENUheaderItem.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        ' This order is the left-to-right order of the toolbar. Only these five items appear on
        ' the bar. The other items registered with the manager exist but have no link here.
        Me.MENUheaderItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MENUitemLimpiarPantalla), New DevExpress.XtraBars.LinkPersistInfo(Me.MENUitemImprimirLista), New DevExpress.XtraBars.LinkPersistInfo(Me.MENUitemVisualizarLista), New DevExpress.XtraBars.LinkPersistInfo(Me.MENUitemExportarLista), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.menuEFAC100211Caption, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        ' Users cannot open the quick-customize menu to add or hide links on this bar.
        Me.MENUheaderItem.OptionsBar.AllowQuickCustomization = False
        ' With no drag border drawn, the bar shows no grip that could be used to drag it out of
        ' the top row.
        Me.MENUheaderItem.OptionsBar.DrawDragBorder = False
        ' The bar always spans the whole top row, so Right-aligned links are pushed to its far
        ' end.
        Me.MENUheaderItem.OptionsBar.UseWholeRow = True
        Me.MENUheaderItem.Text = "Menú Principal"
        '
        'MENUitemLimpiarPantalla
        '
        Me.MENUitemLimpiarPantalla.Caption = "Limpiar"
        ' Toolbar links refer to items by Id, so each Id must stay unique within
        ' NavBarMenus_BarManager1.
        Me.MENUitemLimpiarPantalla.Id = 26
        ' ImageIndex 1 resolves in FECXX_ImageCollectionGrande, the manager's Images, not in the
        ' 32 × 32 LargeImages list.
        Me.MENUitemLimpiarPantalla.ImageIndex = 1
        ' Setting ImageIndexDisabled to the same index means a disabled Limpiar item shows the
        ' same glyph as an enabled one.
        Me.MENUitemLimpiarPantalla.ImageIndexDisabled = 1
        Me.MENUitemLimpiarPantalla.Name = "MENUitemLimpiarPantalla"
        ' The tooltip title repeats the item caption "Limpiar". A caption change has to be copied
        ' here by hand.
        ToolTipTitleItem7.Text = "Limpiar"
        ToolTipItem7.LeftIndent = 6
        ' The <b> tags mark the key name in bold when the tooltip renders HTML text.
        ToolTipItem7.Text = "<b>F7</b>  Borra los resultados"
        ' The second shortcut line is a ToolTipTitleItem, not a ToolTipItem, so it is drawn with
        ' the title's appearance. Its Text uses the same <b> markup as the F7 line.
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "<b>Ctrl + A</b>  Selecc. todas las Opc. disponibles."
        ' Title, description, separator, then the second line. Inserting items changes this
        ' sequence.
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem7)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        Me.MENUitemLimpiarPantalla.SuperTip = SuperToolTip4
        '
        'MENUitemImprimirLista
        '
        Me.MENUitemImprimirLista.Caption = "Imprimir"
        ' Id 29 sits between MENUlblFechaHoraHoy (28) and MENUitemVisualizarLista (31). Ids need
        ' not be consecutive, only unique.
        Me.MENUitemImprimirLista.Id = 29
        ' ImageIndex 2 resolves to "Inactivar.png" in FECXX_ImageCollectionGrande.
        Me.MENUitemImprimirLista.ImageIndex = 2
        Me.MENUitemImprimirLista.Name = "MENUitemImprimirLista"
        ' The Imprimir tooltip shows three lines: the title, the indented F8 line and the indented
        ' Alt + R line, in the order they are added below.
        ToolTipTitleItem1.Text = "Imprimir"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "<b>F8</b>  Envía a imprimir los resultados."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>Alt + R</b>  Recalcular datos."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.MENUitemImprimirLista.SuperTip = SuperToolTip1
        '
        'MENUitemVisualizarLista
        '
        Me.MENUitemVisualizarLista.Caption = "Vista previa"
        ' Id 31 is unique among the fourteen registered items. Vista previa keeps it even while
        ' its link is not drawn.
        Me.MENUitemVisualizarLista.Id = 31
        Me.MENUitemVisualizarLista.ImageIndex = 8
        Me.MENUitemVisualizarLista.Name = "MENUitemVisualizarLista"
        ' The link stays in LinksPersistInfo but is never drawn. Setting Visibility to Always
        ' shows it in its place between Imprimir and Exportar without touching the link list.
        Me.MENUitemVisualizarLista.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'MENUitemExportarLista
        '
        Me.MENUitemExportarLista.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        ' Exportar is a BarStaticItem, unlike the large buttons Imprimir and Vista previa. It is
        ' one of the two links aligned Right, the other being menuEFAC100211Caption.
        Me.MENUitemExportarLista.Caption = "Exportar"
        Me.MENUitemExportarLista.Id = 33
        Me.MENUitemExportarLista.Name = "MENUitemExportarLista"
        ' TextAlignment Near places the caption at the start of the item's area, where
        ' MENUlblEmpresaActual and MENUlblNomEmpresaActual center theirs.
        Me.MENUitemExportarLista.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'menuEFAC100211Caption
        '
        Me.menuEFAC100211Caption.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        ' The toolbar link to this item is added with a user-defined PaintStyle of CaptionInMenu.
        ' On the toolbar it therefore draws only its glyph (index 3); the caption appears only
        ' when the link is shown inside a menu.
        Me.menuEFAC100211Caption.Caption = "menuE..."
        Me.menuEFAC100211Caption.Id = 16
        Me.menuEFAC100211Caption.ImageIndex = 3
        Me.menuEFAC100211Caption.Name = "menuEFAC100211Caption"
        ' The tooltip title repeats the caption "menuE...". A caption change has to be copied here
        ' by hand.
        ToolTipTitleItem10.Text = "menuE..."
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "<b>F12</b>  Muestra el dep./área del usuario."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "<b>Ctrl + A</b>  Selecc. todas las Opc. disponibles."
        ' The F12 tooltip uses the same order as the Limpiar tooltip: title, indented description,
        ' separator, then the indented Ctrl + A line.
        SuperToolTip2.Items.Add(ToolTipTitleItem10)
        SuperToolTip2.Items.Add(ToolTipItem8)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip2.Items.Add(ToolTipTitleItem11)
        Me.menuEFAC100211Caption.SuperTip = SuperToolTip2
        '
        'MENUheaderBARdockcontrolTop
        '
        Me.MENUheaderBARdockcontrolTop.CausesValidation = False
        ' Dock Top attaches this area to the form's top edge, and its 774 px width follows the
        ' client width.
        Me.MENUheaderBARdockcontrolTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.MENUheaderBARdockcontrolTop.Location = New System.Drawing.Point(0, 0)
        ' The top bar area is 31 px tall. That is why the side dock controls and fecXXX_Panel2
        ' start at y 31 and are 620 − 31 = 589 px tall.
        Me.MENUheaderBARdockcontrolTop.Size = New System.Drawing.Size(774, 31)
        '
        'MENUheaderBARdockcontrolBottom
        '
        Me.MENUheaderBARdockcontrolBottom.CausesValidation = False
        Me.MENUheaderBARdockcontrolBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        ' y 620 is the bottom edge of the 620 px client area, where a zero-height control sits.
        Me.MENUheaderBARdockcontrolBottom.Location = New System.Drawing.Point(0, 620)
        ' Height 0: no bar is docked at the bottom, so this area takes no space.
        Me.MENUheaderBARdockcontrolBottom.Size = New System.Drawing.Size(774, 0)
        '
        'MENUheaderBARdockcontrolLeft
        '
        Me.MENUheaderBARdockcontrolLeft.CausesValidation = False
        Me.MENUheaderBARdockcontrolLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.MENUheaderBARdockcontrolLeft.Location = New System.Drawing.Point(0, 31)
        ' Width 0 on the left and right means no bar is docked on either side, so these areas take
        ' no horizontal space and the tab control keeps the full 774 px width.
        Me.MENUheaderBARdockcontrolLeft.Size = New System.Drawing.Size(0, 589)
        '
        'MENUheaderBARdockcontrolRight
        '
        Me.MENUheaderBARdockcontrolRight.CausesValidation = False
        Me.MENUheaderBARdockcontrolRight.Dock = System.Windows.Forms.DockStyle.Right
        ' x 774 is the right edge of the 774 px client area.
        Me.MENUheaderBARdockcontrolRight.Location = New System.Drawing.Point(774, 31)
        Me.MENUheaderBARdockcontrolRight.Size = New System.Drawing.Size(0, 589)
        '
        'MENUlblEmpresaActual
        '
        Me.MENUlblEmpresaActual.Caption = "Empresa Actual"
        Me.MENUlblEmpresaActual.Id = 0
        ' This is a 14.25 pt bold Tahoma font. The CType(0, Byte) argument is the GDI character
        ' set, where 0 is the ANSI set.
        Me.MENUlblEmpresaActual.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MENUlblEmpresaActual.ItemAppearance.Normal.Options.UseFont = True
        ' LargeImageIndex 0 is set, but the Caption paint style below draws only the caption, so
        ' the image is not painted while that style holds.
        Me.MENUlblEmpresaActual.LargeImageIndex = 0
        Me.MENUlblEmpresaActual.Name = "MENUlblEmpresaActual"
        Me.MENUlblEmpresaActual.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        ' Center alignment applies within the item's own width, not across the bar.
        Me.MENUlblEmpresaActual.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MENUitemConexion
        '
        Me.MENUitemConexion.Caption = "Conectar"
        Me.MENUitemConexion.Id = 1
        Me.MENUitemConexion.LargeImageIndex = 0
        Me.MENUitemConexion.Name = "MENUitemConexion"
        '
        'MENUlblNomEmpresaActual
        '
        Me.MENUlblNomEmpresaActual.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        ' Spring lets the label stretch across any free space on its bar.
        Me.MENUlblNomEmpresaActual.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.MENUlblNomEmpresaActual.Caption = "Nombre de la Empresa Actual"
        Me.MENUlblNomEmpresaActual.Id = 2
        Me.MENUlblNomEmpresaActual.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MENUlblNomEmpresaActual.ItemAppearance.Normal.Options.UseFont = True
        Me.MENUlblNomEmpresaActual.Name = "MENUlblNomEmpresaActual"
        Me.MENUlblNomEmpresaActual.TextAlignment = System.Drawing.StringAlignment.Center
        Me.MENUlblNomEmpresaActual.Width = 32
        '
        'MENUitemRefrescar
        '
        Me.MENUitemRefrescar.Caption = "Actualizar"
        ' The bar item shows the repository spin editor, sized by Width below.
        Me.MENUitemRefrescar.Edit = Me.buttonEditCenter
        Me.MENUitemRefrescar.Id = 21
        Me.MENUitemRefrescar.Name = "MENUitemRefrescar"
        ' CaptionGlyph draws a caption and a glyph beside the hosted editor. No ImageIndex is set
        ' for this item, so only the caption "Actualizar" appears next to the spin editor.
        Me.MENUitemRefrescar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.MENUitemRefrescar.Width = 75
        '
        'buttonEditCenter
        '
        Me.buttonEditCenter.AutoHeight = False
        Me.buttonEditCenter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.buttonEditCenter.Name = "buttonEditCenter"
        '
        'MENUitemDesconectar
        '
        Me.MENUitemDesconectar.Caption = "Desconectar"
        Me.MENUitemDesconectar.Edit = Me.repTxtEdtFEC450011_Cve
        Me.MENUitemDesconectar.Id = 22
        Me.MENUitemDesconectar.Name = "MENUitemDesconectar"
        Me.MENUitemDesconectar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' The combo editor is 100 px wide, compared with 75 px for the spin editor of
        ' MENUitemRefrescar.
        Me.MENUitemDesconectar.Width = 100
        '
        'repTxtEdtFEC450011_Cve
        '
        Me.repTxtEdtFEC450011_Cve.AutoHeight = False
        ' The Combo-kind button opens the drop-down that lists the Items below.
        Me.repTxtEdtFEC450011_Cve.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The twelve items are fixed strings stored with the form; some repeat and two are empty,
        ' and the combo box keeps each as its own row. No TextEditStyle is set here, so the box
        ' also keeps its default of accepting typed text that is not in the list.
        Me.repTxtEdtFEC450011_Cve.Items.AddRange(New Object() {"Todas las Compañías", "012345", "ABCDE", "MINETRA - DESARROLLO", "Mario Gómez Ruiz", "Luis Torres Vega", "usuario@correo.example", "Mario Gómez Ruiz", "Mario Gómez Ruiz", "Mario Gómez Ruiz", "", ""})
        Me.repTxtEdtFEC450011_Cve.Name = "repTxtEdtFEC450011_Cve"
        '
        'MENUitemActualizarPantalla
        '
        Me.MENUitemActualizarPantalla.Caption = "Restablecer"
        ' This is a BarButtonItem rather than a BarLargeButtonItem, so its ImageIndex 0
        ' ("Guardar.png") is taken from the manager's Images, not from LargeImages.
        Me.MENUitemActualizarPantalla.Id = 23
        Me.MENUitemActualizarPantalla.ImageIndex = 0
        Me.MENUitemActualizarPantalla.Name = "MENUitemActualizarPantalla"
        '
        'MENUtestEdtRepositorio
        '
        Me.MENUtestEdtRepositorio.Caption = "MENUtestEdtRepositorio"
        Me.MENUtestEdtRepositorio.Id = 27
        Me.MENUtestEdtRepositorio.Name = "MENUtestEdtRepositorio"
        '
        'MENUlblFechaHoraHoy
        '
        Me.MENUlblFechaHoraHoy.Caption = "Imprimir"
        Me.MENUlblFechaHoraHoy.Id = 28
        Me.MENUlblFechaHoraHoy.Name = "MENUlblFechaHoraHoy"
        '
        'MENUitemSeparador
        '
        Me.MENUitemSeparador.Caption = ""
        Me.MENUitemSeparador.Id = 32
        Me.MENUitemSeparador.Name = ""
        '
        'repTextEditFEC449911_Desc
        '
        Me.repTextEditFEC449911_Desc.AutoHeight = False
        ' Typed text is capped at 50 characters.
        Me.repTextEditFEC449911_Desc.MaxLength = 50
        Me.repTextEditFEC449911_Desc.Name = "repTextEditFEC449911_Desc"
        '
        'fecXXX_Panel2
        '
        Me.fecXXX_Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fecXXX_Panel2.Location = New System.Drawing.Point(0, 31)
        ' The runtime Name is "FECXX_Panel2", not the field name. Code that finds controls by Name
        ' must use this string.
        Me.fecXXX_Panel2.Name = "FECXX_Panel2"
        Me.fecXXX_Panel2.SelectedTabPage = Me.FEC500213_InfoCFDi
        ' With only one page, the tab header is hidden and FEC500213_InfoCFDi fills the control.
        ' Its Text and Tooltip are not displayed while the header is hidden.
        Me.fecXXX_Panel2.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.fecXXX_Panel2.Size = New System.Drawing.Size(774, 589)
        Me.fecXXX_Panel2.TabIndex = 6
        Me.fecXXX_Panel2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FEC500213_InfoCFDi})
        '
        'FEC500213_InfoCFDi
        '
        Me.FEC500213_InfoCFDi.Controls.Add(Me.CfdiFrame_Selector)
        Me.FEC500213_InfoCFDi.Controls.Add(Me.GroupCFDiInfo)
        Me.FEC500213_InfoCFDi.Controls.Add(Me.CfdiFrame_Pie)
        ' CfdiGroup_Encabezado is added last, so it sits at the back of the z-order and docks
        ' first, taking the top 194 px. CfdiFrame_Pie docks next, directly beneath it at y 194.
        ' Swapping these two Add calls swaps their vertical order.
        Me.FEC500213_InfoCFDi.Controls.Add(Me.CfdiGroup_Encabezado)
        Me.FEC500213_InfoCFDi.Name = "FEC500213_InfoCFDi"
        ' The page is 6 px narrower and shorter than the 774 × 589 tab control, the space the
        ' control keeps for its own border.
        Me.FEC500213_InfoCFDi.Size = New System.Drawing.Size(768, 583)
        Me.FEC500213_InfoCFDi.Text = "Información de los CFDis"
        Me.FEC500213_InfoCFDi.Tooltip = "Alt + I"
        '
        'CfdiFrame_Selector
        '
        Me.CfdiFrame_Selector.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ' None of these children dock, so the Add order only decides which one is drawn on top if
        ' two overlap. Tab order comes from TabIndex, not from this order.
        Me.CfdiFrame_Selector.Controls.Add(Me.txtFEC500211_UEN)
        Me.CfdiFrame_Selector.Controls.Add(Me.repcbeFEC500211_Actividad)
        Me.CfdiFrame_Selector.Controls.Add(Me.CfdiLabel_Actividad)
        Me.CfdiFrame_Selector.Controls.Add(Me.CfdiLabel_Beneficiario)
        Me.CfdiFrame_Selector.Controls.Add(Me.txtFEC500212_TipoCFDi)
        Me.CfdiFrame_Selector.Controls.Add(Me.lblFEC500212_TipoCFDi)
        Me.CfdiFrame_Selector.Controls.Add(Me.lblFEC500212_Receptor)
        Me.CfdiFrame_Selector.Controls.Add(Me.txtFEC500212_Concepto)
        Me.CfdiFrame_Selector.Controls.Add(Me.lblFEC500212_Concepto)
        Me.CfdiFrame_Selector.Controls.Add(Me.txtFEC500211_cveCtrolCFDis)
        Me.CfdiFrame_Selector.Controls.Add(Me.lblFEC500211_cveCtrolCFDis)
        Me.CfdiFrame_Selector.Controls.Add(Me.txtFEC500212_Receptor)
        ' y 383 places the panel below the docked footer, which ends at 194 + 185 = 379.
        Me.CfdiFrame_Selector.Location = New System.Drawing.Point(10, 383)
        ' 383 + 166 = 549, which is inside the page's 583 px height, so the panel is not clipped
        ' at the designed size.
        Me.CfdiFrame_Selector.Name = "CfdiFrame_Selector"
        Me.CfdiFrame_Selector.Size = New System.Drawing.Size(434, 166)
        Me.CfdiFrame_Selector.TabIndex = 6
        '
        'txtFEC500211_UEN
        '
        Me.txtFEC500211_UEN.Location = New System.Drawing.Point(99, 49)
        ' Sharing the bar manager gives the editor's context menu the same look and shortcuts
        ' handling as the toolbar.
        Me.txtFEC500211_UEN.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_UEN.Name = "txtFEC500211_UEN"
        ' The Combo button opens a popup of rows from the editor's data source. No data source is
        ' set in this method, so the popup has no rows until one is bound.
        Me.txtFEC500211_UEN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The popup lists the "UENn" text and the "_idRel_Emp_UEN" key. The data source bound at
        ' run time must expose both names, or the columns stay empty.
        Me.txtFEC500211_UEN.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UENn", 10, "UENn"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("_idRel_Emp_UEN", "")})
        Me.txtFEC500211_UEN.Properties.DisplayMember = "UENn"
        ' The popup keeps a fixed size; users cannot drag it larger.
        Me.txtFEC500211_UEN.Properties.PopupSizeable = False
        ' EditValue holds the "_idRel_Emp_UEN" key, while the box shows the matching "UENn" text.
        Me.txtFEC500211_UEN.Properties.ValueMember = "_idRel_Emp_UEN"
        Me.txtFEC500211_UEN.Size = New System.Drawing.Size(320, 20)
        ' TabIndex 12 is the highest in this panel. While Visible is False, the Tab key skips the
        ' editor.
        Me.txtFEC500211_UEN.TabIndex = 12
        ' Hidden together with CfdiLabel_Beneficiario, which sits on the same row at y 52.
        Me.txtFEC500211_UEN.Visible = False
        '
        'repcbeFEC500211_Actividad
        '
        Me.repcbeFEC500211_Actividad.Location = New System.Drawing.Point(99, 72)
        Me.repcbeFEC500211_Actividad.MenuManager = Me.NavBarMenus_BarManager1
        Me.repcbeFEC500211_Actividad.Name = "repcbeFEC500211_Actividad"
        Me.repcbeFEC500211_Actividad.Size = New System.Drawing.Size(320, 20)
        Me.repcbeFEC500211_Actividad.TabIndex = 11
        '
        'CfdiLabel_Actividad
        '
        Me.CfdiLabel_Actividad.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.CfdiLabel_Actividad.Location = New System.Drawing.Point(3, 75)
        Me.CfdiLabel_Actividad.Name = "CfdiLabel_Actividad"
        Me.CfdiLabel_Actividad.Size = New System.Drawing.Size(82, 13)
        Me.CfdiLabel_Actividad.TabIndex = 9
        ' The & makes Alt+A a mnemonic. Focus goes to the control with the next TabIndex after the
        ' label's 9, which is 11, repcbeFEC500211_Actividad.
        Me.CfdiLabel_Actividad.Text = "Actividad (&A):"
        '
        'CfdiLabel_Beneficiario
        '
        Me.CfdiLabel_Beneficiario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.CfdiLabel_Beneficiario.Location = New System.Drawing.Point(4, 52)
        Me.CfdiLabel_Beneficiario.Name = "CfdiLabel_Beneficiario"
        Me.CfdiLabel_Beneficiario.Size = New System.Drawing.Size(80, 13)
        Me.CfdiLabel_Beneficiario.TabIndex = 8
        Me.CfdiLabel_Beneficiario.Text = "Beneficiario:"
        Me.CfdiLabel_Beneficiario.Visible = False
        '
        'txtFEC500212_TipoCFDi
        '
        Me.txtFEC500212_TipoCFDi.Location = New System.Drawing.Point(99, 97)
        Me.txtFEC500212_TipoCFDi.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_TipoCFDi.Name = "txtFEC500212_TipoCFDi"
        Me.txtFEC500212_TipoCFDi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Same column set, display member and value member as txtFEC500211_UEN. Both must be bound
        ' to sources with those field names.
        Me.txtFEC500212_TipoCFDi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UENn", 10, "UENn"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("_idRel_Emp_UEN", "")})
        Me.txtFEC500212_TipoCFDi.Properties.DisplayMember = "UENn"
        Me.txtFEC500212_TipoCFDi.Properties.PopupSizeable = False
        Me.txtFEC500212_TipoCFDi.Properties.ValueMember = "_idRel_Emp_UEN"
        Me.txtFEC500212_TipoCFDi.Size = New System.Drawing.Size(320, 20)
        ' TabIndex 7 comes after the Receptor label and editor (4 and 5) and the "Tipo de CFDi:"
        ' label (6).
        Me.txtFEC500212_TipoCFDi.TabIndex = 7
        '
        'lblFEC500212_TipoCFDi
        '
        Me.lblFEC500212_TipoCFDi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblFEC500212_TipoCFDi.Location = New System.Drawing.Point(4, 128)
        Me.lblFEC500212_TipoCFDi.Name = "lblFEC500212_TipoCFDi"
        Me.lblFEC500212_TipoCFDi.Size = New System.Drawing.Size(78, 13)
        Me.lblFEC500212_TipoCFDi.TabIndex = 6
        ' This label text has no &, so it defines no Alt mnemonic.
        Me.lblFEC500212_TipoCFDi.Text = "Tipo de CFDi:"
        '
        'lblFEC500212_Receptor
        '
        Me.lblFEC500212_Receptor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblFEC500212_Receptor.Location = New System.Drawing.Point(4, 97)
        Me.lblFEC500212_Receptor.Name = "lblFEC500212_Receptor"
        Me.lblFEC500212_Receptor.Size = New System.Drawing.Size(72, 13)
        Me.lblFEC500212_Receptor.TabIndex = 4
        ' Alt+R follows TabIndex, not screen position. The label's 4 is followed by 5,
        ' txtFEC500212_Receptor.
        Me.lblFEC500212_Receptor.Text = "Receptor (&R):"
        '
        'txtFEC500212_Concepto
        '
        Me.txtFEC500212_Concepto.Location = New System.Drawing.Point(99, 26)
        Me.txtFEC500212_Concepto.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Concepto.Name = "txtFEC500212_Concepto"
        Me.txtFEC500212_Concepto.Size = New System.Drawing.Size(320, 20)
        ' TabIndex 3 is the target of the Alt+C mnemonic on lblFEC500212_Concepto, whose TabIndex
        ' is 2.
        Me.txtFEC500212_Concepto.TabIndex = 3
        '
        'lblFEC500212_Concepto
        '
        Me.lblFEC500212_Concepto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblFEC500212_Concepto.Location = New System.Drawing.Point(4, 29)
        Me.lblFEC500212_Concepto.Name = "lblFEC500212_Concepto"
        Me.lblFEC500212_Concepto.Size = New System.Drawing.Size(84, 13)
        Me.lblFEC500212_Concepto.TabIndex = 2
        ' Alt+C goes to TabIndex 3, txtFEC500212_Concepto, the next after the label's 2.
        Me.lblFEC500212_Concepto.Text = "Descripcion(&C):"
        '
        'txtFEC500211_cveCtrolCFDis
        '
        Me.txtFEC500211_cveCtrolCFDis.Location = New System.Drawing.Point(99, 1)
        Me.txtFEC500211_cveCtrolCFDis.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_cveCtrolCFDis.Name = "txtFEC500211_cveCtrolCFDis"
        Me.txtFEC500211_cveCtrolCFDis.Size = New System.Drawing.Size(320, 20)
        ' TabIndex 1 makes this the first focusable editor in the panel, after its label at 0.
        Me.txtFEC500211_cveCtrolCFDis.TabIndex = 1
        '
        'lblFEC500211_cveCtrolCFDis
        '
        Me.lblFEC500211_cveCtrolCFDis.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblFEC500211_cveCtrolCFDis.Location = New System.Drawing.Point(4, 4)
        Me.lblFEC500211_cveCtrolCFDis.Name = "lblFEC500211_cveCtrolCFDis"
        Me.lblFEC500211_cveCtrolCFDis.Size = New System.Drawing.Size(71, 13)
        Me.lblFEC500211_cveCtrolCFDis.TabIndex = 0
        ' The label shows the literal text "CfdiLabel_NumCuenta..." and has no &, so no Alt
        ' shortcut leads to txtFEC500211_cveCtrolCFDis.
        Me.lblFEC500211_cveCtrolCFDis.Text = "CfdiLabel_NumCuenta..."
        '
        'txtFEC500212_Receptor
        '
        Me.txtFEC500212_Receptor.Location = New System.Drawing.Point(99, 125)
        Me.txtFEC500212_Receptor.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Receptor.Name = "txtFEC500212_Receptor"
        Me.txtFEC500212_Receptor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFEC500212_Receptor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UENn", 10, "UENn"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("_idRel_Emp_UEN", "")})
        Me.txtFEC500212_Receptor.Properties.DisplayMember = "UENn"
        Me.txtFEC500212_Receptor.Properties.PopupSizeable = False
        Me.txtFEC500212_Receptor.Properties.ValueMember = "_idRel_Emp_UEN"
        ' 125 + 20 = 145 is the lowest editor edge in the panel, inside its 162 px inner height.
        Me.txtFEC500212_Receptor.Size = New System.Drawing.Size(320, 20)
        Me.txtFEC500212_Receptor.TabIndex = 5
        '
        'GroupCFDiInfo
        '
        Me.GroupCFDiInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupCFDiInfo.Controls.Add(Me.LayoutControl1)
        ' x 454 = 10 + 434 + 10, a 10 px gap after CfdiFrame_Selector. y 385 is two pixels lower
        ' than that panel.
        Me.GroupCFDiInfo.Location = New System.Drawing.Point(454, 385)
        Me.GroupCFDiInfo.Name = "GroupCFDiInfo"
        ' 454 + 310 = 764 leaves 4 px between this panel and the page's right edge at 768.
        Me.GroupCFDiInfo.Size = New System.Drawing.Size(310, 166)
        Me.GroupCFDiInfo.TabIndex = 5
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Total)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Retencion)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Descuentos)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_IVA)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Cantidad)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Subtotal)
        Me.LayoutControl1.Controls.Add(Me.txtFEC500212_Descuento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        ' This only stores where the customization form opened while editing the layout. It has no
        ' effect when the program runs.
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(813, 173, 250, 350))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(306, 162)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtFEC500212_Total
        '
        Me.txtFEC500212_Total.Location = New System.Drawing.Point(78, 108)
        Me.txtFEC500212_Total.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Total.Name = "txtFEC500212_Total"
        Me.txtFEC500212_Total.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Total.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' "c" is the currency mask of the current culture, and the Numeric mask type only accepts
        ' numeric input. Symbol, separators and decimal count follow the culture the program runs
        ' under.
        Me.txtFEC500212_Total.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Total.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' With this flag True, the "c" mask also decides how the value looks when the editor is
        ' not focused. The FormatString above only applies if the flag is turned off. For example,
        ' 1234567.8 would then show as 1,234,568 with no decimals.
        Me.txtFEC500212_Total.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_Total.Size = New System.Drawing.Size(199, 20)
        ' StyleController LayoutControl1 gives this editor the layout control's appearance.
        ' Retencion, IVA, Cantidad, Subtotal and Descuento override only the font, through their
        ' own Appearance.
        Me.txtFEC500212_Total.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Total.TabIndex = 10
        '
        'txtFEC500212_Retencion
        '
        Me.txtFEC500212_Retencion.Location = New System.Drawing.Point(78, 132)
        Me.txtFEC500212_Retencion.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Retencion.Name = "txtFEC500212_Retencion"
        Me.txtFEC500212_Retencion.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The bold font set above only takes effect because UseFont is True. Clearing this flag
        ' silently reverts the editor to the LayoutControl's font.
        Me.txtFEC500212_Retencion.Properties.Appearance.Options.UseFont = True
        Me.txtFEC500212_Retencion.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Retencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_Retencion.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Retencion.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_Retencion.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_Retencion.Size = New System.Drawing.Size(199, 20)
        Me.txtFEC500212_Retencion.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Retencion.TabIndex = 9
        '
        'txtFEC500212_Descuentos
        '
        Me.txtFEC500212_Descuentos.Location = New System.Drawing.Point(78, 84)
        Me.txtFEC500212_Descuentos.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Descuentos.Name = "txtFEC500212_Descuentos"
        Me.txtFEC500212_Descuentos.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Descuentos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_Descuentos.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Descuentos.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_Descuentos.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_Descuentos.Size = New System.Drawing.Size(199, 20)
        Me.txtFEC500212_Descuentos.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Descuentos.TabIndex = 8
        '
        'txtFEC500212_IVA
        '
        Me.txtFEC500212_IVA.Location = New System.Drawing.Point(212, 36)
        Me.txtFEC500212_IVA.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_IVA.Name = "txtFEC500212_IVA"
        Me.txtFEC500212_IVA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFEC500212_IVA.Properties.Appearance.Options.UseFont = True
        Me.txtFEC500212_IVA.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_IVA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_IVA.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_IVA.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_IVA.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_IVA.Size = New System.Drawing.Size(65, 20)
        Me.txtFEC500212_IVA.StyleController = Me.LayoutControl1
        Me.txtFEC500212_IVA.TabIndex = 7
        '
        'txtFEC500212_Cantidad
        '
        Me.txtFEC500212_Cantidad.Location = New System.Drawing.Point(78, 60)
        Me.txtFEC500212_Cantidad.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Cantidad.Name = "txtFEC500212_Cantidad"
        Me.txtFEC500212_Cantidad.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFEC500212_Cantidad.Properties.Appearance.Options.UseFont = True
        Me.txtFEC500212_Cantidad.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Cantidad.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_Cantidad.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Cantidad.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_Cantidad.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The editor shows its value but refuses typing. Descuento, Cantidad and Subtotal are the
        ' read-only amounts in this panel. Total, Retencion, Descuentos and IVA accept input.
        Me.txtFEC500212_Cantidad.Properties.ReadOnly = True
        Me.txtFEC500212_Cantidad.Size = New System.Drawing.Size(199, 20)
        Me.txtFEC500212_Cantidad.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Cantidad.TabIndex = 6
        '
        'txtFEC500212_Subtotal
        '
        Me.txtFEC500212_Subtotal.Location = New System.Drawing.Point(78, 36)
        Me.txtFEC500212_Subtotal.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Subtotal.Name = "txtFEC500212_Subtotal"
        Me.txtFEC500212_Subtotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFEC500212_Subtotal.Properties.Appearance.Options.UseFont = True
        Me.txtFEC500212_Subtotal.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Subtotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_Subtotal.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Subtotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_Subtotal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_Subtotal.Properties.ReadOnly = True
        Me.txtFEC500212_Subtotal.Size = New System.Drawing.Size(64, 20)
        Me.txtFEC500212_Subtotal.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Subtotal.TabIndex = 5
        '
        'txtFEC500212_Descuento
        '
        Me.txtFEC500212_Descuento.Location = New System.Drawing.Point(78, 12)
        Me.txtFEC500212_Descuento.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Descuento.Name = "txtFEC500212_Descuento"
        Me.txtFEC500212_Descuento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFEC500212_Descuento.Properties.Appearance.Options.UseFont = True
        Me.txtFEC500212_Descuento.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.txtFEC500212_Descuento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFEC500212_Descuento.Properties.Mask.EditMask = "c"
        Me.txtFEC500212_Descuento.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFEC500212_Descuento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFEC500212_Descuento.Properties.ReadOnly = True
        Me.txtFEC500212_Descuento.Size = New System.Drawing.Size(199, 20)
        Me.txtFEC500212_Descuento.StyleController = Me.LayoutControl1
        Me.txtFEC500212_Descuento.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        ' Group padding is kept even though the borders are hidden. This produces the 12 px offset
        ' in the editor positions.
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        ' Only items listed here are shown. A LayoutControlItem that is created and configured but
        ' not added to a group's Items does not appear.
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        ' TextToControlDistance 2 is the gap term in each editor's x position: item x + 12 + 64 +
        ' 2.
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        ' Six rows of 24 px (y 0 to 120) fill 144 px of this 164 px group. The rest is padding.
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(289, 164)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtFEC500212_Descuento
        ' The caption shown beside txtFEC500212_Descuento is "UEN:". Code or users looking for
        ' this field by its caption see that text.
        Me.LayoutControlItem1.CustomizationFormText = "UEN:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem1.Text = "UEN:"
        ' TextSize 64 is the caption width shared by all seven items. Every caption therefore ends
        ' at the same x, and the editors line up at x 78.
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtFEC500212_Cantidad
        Me.LayoutControlItem2.CustomizationFormText = "Cantidad:"
        ' Display order comes from Location, not from the order in Items. This item is the third
        ' row (y 48), after the Subtotal/IVA row at y 24.
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(269, 24)
        ' The caption shown is "Monto Facturado:", although the editor is txtFEC500212_Cantidad.
        Me.LayoutControlItem2.Text = "Monto Facturado:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtFEC500212_Subtotal
        ' CustomizationFormText is the label the item gets in the layout customization list. Here
        ' it matches the caption Text.
        Me.LayoutControlItem3.CustomizationFormText = "Monto Pagado:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        ' Items 3 and 6 split one 24 px row: 134 + 135 = 269, the full width of the other rows.
        ' Changing one width without the other leaves a gap or an overlap.
        Me.LayoutControlItem3.Size = New System.Drawing.Size(134, 24)
        Me.LayoutControlItem3.Text = "Monto Pagado:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtFEC500212_Descuentos
        ' LayoutControlItem4 places txtFEC500212_Descuentos on the row at y 72, under "Monto
        ' Facturado:".
        Me.LayoutControlItem4.CustomizationFormText = "Descuento:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem4.Text = "Descuento:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtFEC500212_Retencion
        Me.LayoutControlItem5.CustomizationFormText = "Descuentos:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(269, 24)
        ' The caption reads "Descuentos:" while the editor is txtFEC500212_Retencion.
        Me.LayoutControlItem5.Text = "Descuentos:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtFEC500212_IVA
        Me.LayoutControlItem6.CustomizationFormText = "IVA:"
        ' x 134 is where LayoutControlItem3 ends, so the two items share the y 24 row without a
        ' gap.
        Me.LayoutControlItem6.Location = New System.Drawing.Point(134, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem6.Text = "IVA:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtFEC500212_Total
        Me.LayoutControlItem7.CustomizationFormText = "Total:"
        ' The Total row at y 96 lies between the Descuento row (72) and the last row (120).
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem7.Text = "Total:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        '
        'CfdiFrame_Pie
        '
        Me.CfdiFrame_Pie.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ' The three buttons are added before the grid, so they sit in front of it in the z-order.
        ' The grid, added last, docks Left at 717 px, and the buttons start at x 720, 3 px to its
        ' right.
        Me.CfdiFrame_Pie.Controls.Add(Me.gc_CFDis)
        Me.CfdiFrame_Pie.Controls.Add(Me.CFDiListBtnImportar)
        Me.CfdiFrame_Pie.Controls.Add(Me.CFDiListBtnCancelar)
        Me.CfdiFrame_Pie.Controls.Add(Me.CFDigrid)
        ' This depends on CfdiGroup_Encabezado docking first (see the Add order on
        ' FEC500213_InfoCFDi). The Location (0, 194) is that panel's height; docking recalculates
        ' it anyway.
        Me.CfdiFrame_Pie.Dock = System.Windows.Forms.DockStyle.Top
        Me.CfdiFrame_Pie.Location = New System.Drawing.Point(0, 194)
        Me.CfdiFrame_Pie.Name = "CfdiFrame_Pie"
        ' The footer is 185 px tall. The grid inside is 181 px, the rest taken by the Fixed3D
        ' border.
        Me.CfdiFrame_Pie.Size = New System.Drawing.Size(768, 185)
        Me.CfdiFrame_Pie.TabIndex = 3
        '
        'gc_CFDis
        '
        Me.gc_CFDis.ImageIndex = 7
        ' The button takes its image by index from FECXX_ImageCollectionGrande, so reordering that
        ' stream changes the button's glyph.
        Me.gc_CFDis.ImageList = Me.FECXX_ImageCollectionGrande
        ' MiddleCenter centers the glyph in the 42 × 42 button.
        Me.gc_CFDis.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        ' The buttons stack down the right edge: Importar from y 6 to 47, Cancelar from 53 to 94,
        ' and gc_CFDis from 100 to 142, with 6 px between each.
        Me.gc_CFDis.Location = New System.Drawing.Point(720, 100)
        Me.gc_CFDis.Name = "gc_CFDis"
        Me.gc_CFDis.Size = New System.Drawing.Size(42, 42)
        Me.gc_CFDis.TabIndex = 6
        '
        'CFDiListBtnImportar
        '
        Me.CFDiListBtnImportar.ImageIndex = 4
        Me.CFDiListBtnImportar.ImageList = Me.FECXX_ImageCollectionGrande
        Me.CFDiListBtnImportar.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CFDiListBtnImportar.Location = New System.Drawing.Point(720, 6)
        Me.CFDiListBtnImportar.Name = "CFDiListBtnImportar"
        Me.CFDiListBtnImportar.Size = New System.Drawing.Size(42, 41)
        Me.CFDiListBtnImportar.TabIndex = 5
        ' ToolTip and ToolTipTitle give this button a plain title-and-text tooltip, not a
        ' SuperToolTip like the toolbar items.
        Me.CFDiListBtnImportar.ToolTip = "Importar los CFDis."
        Me.CFDiListBtnImportar.ToolTipTitle = "(Imp.)"
        '
        'CFDiListBtnCancelar
        '
        Me.CFDiListBtnCancelar.ImageIndex = 6
        Me.CFDiListBtnCancelar.ImageList = Me.FECXX_ImageCollectionGrande
        Me.CFDiListBtnCancelar.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CFDiListBtnCancelar.Location = New System.Drawing.Point(720, 53)
        Me.CFDiListBtnCancelar.Name = "CFDiListBtnCancelar"
        Me.CFDiListBtnCancelar.Size = New System.Drawing.Size(42, 41)
        Me.CFDiListBtnCancelar.TabIndex = 4
        Me.CFDiListBtnCancelar.ToolTip = "Cancela la importación de información."
        Me.CFDiListBtnCancelar.ToolTipTitle = "(Canc.)"
        '
        'CFDigrid
        '
        Me.CFDigrid.Dock = System.Windows.Forms.DockStyle.Left
        Me.CFDigrid.Location = New System.Drawing.Point(0, 0)
        ' MainView and ViewCollection must both reference CFDigridView. A view not in
        ' ViewCollection is not managed by the grid.
        Me.CFDigrid.MainView = Me.CFDigridView
        ' Name is empty here, and also on many header controls, layout items and grid columns
        ' below. Controls.Find rejects an empty key, so reach these objects through their fields.
        Me.CFDigrid.Name = ""
        ' Column editors must be registered here, or in an external repository, before a
        ' ColumnEdit can use them. repbtnEdtFEC_500213_NumEgreso is the one assigned to a column.
        Me.CFDigrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repcbFEC500213_Acciones, Me.repchkEdtFECXX_Seleccionar, Me.repbtnEdtFEC_500213_NumEgreso, Me.repchkEdtFECXX_Seleccionar2})
        Me.CFDigrid.Size = New System.Drawing.Size(717, 181)
        Me.CFDigrid.TabIndex = 2
        Me.CFDigrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CFDigridView})
        '
        'CFDigridView
        '
        Me.CFDigridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CFDigridColumnIndex, Me.CFDigridColumnId, Me.CFDigridColumnUUID, Me.CFDigridColumnFOLIO, Me.CFDigridColumnSERIE, Me.CFDigridColumnREFERENCIA, Me.CFDigridcolumnFechaCFDi, Me.grdCFDisColumnFEC420311_UEN, Me.CFDigridColumnNumEgreso, Me.grdCFDisColumnFEC420311_Act, Me.grdCFDisColumnFEC420311_Beneficiario, Me.grdcfdiColumnFEC420311_Estado})
        ' CustomizationFormBounds only stores where the column customization form opens.
        Me.CFDigridView.CustomizationFormBounds = New System.Drawing.Rectangle(424, 261, 216, 178)
        ' GridControl links the view back to CFDigrid, the counterpart of MainView on the grid
        ' side.
        Me.CFDigridView.GridControl = Me.CFDigrid
        Me.CFDigridView.GroupCount = 1
        ' Group footers stay visible even for collapsed groups, so the group summaries are always
        ' on screen.
        Me.CFDigridView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.CFDigridView.GroupPanelText = ""
        Me.CFDigridView.GroupRowHeight = 0
        ' Group summaries are recalculated for each group of rows. Their results show in the group
        ' footers under the column each item names.
        Me.CFDigridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.grdCFDisColumnFEC420311_UEN, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.CFDigridColumnSERIE, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Average, "", Me.CFDigridcolumnFechaCFDi, "")})
        Me.CFDigridView.Name = ""
        Me.CFDigridView.OptionsView.ShowChildrenInGroupPanel = True
        ' The view footer shows the column summaries defined on each column below.
        Me.CFDigridView.OptionsView.ShowFooter = True
        ' A column used for grouping stays visible in the data rows as well.
        Me.CFDigridView.OptionsView.ShowGroupedColumns = True
        ' Users cannot drag column headers into a group panel, so grouping is only what the code
        ' sets.
        Me.CFDigridView.OptionsView.ShowGroupPanel = False
        ' Rows start sorted ascending by CFDigridColumnREFERENCIA, which reads the
        ' "_idRel_Emp_UEN" field.
        Me.CFDigridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CFDigridColumnREFERENCIA, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CFDigridColumnIndex
        '
        Me.CFDigridColumnIndex.Caption = ""
        Me.CFDigridColumnIndex.FieldName = ""
        Me.CFDigridColumnIndex.Name = ""
        ' AllowEdit False keeps the cell editor from opening. ReadOnly also blocks changes if an
        ' editor is opened some other way.
        Me.CFDigridColumnIndex.OptionsColumn.AllowEdit = False
        Me.CFDigridColumnIndex.OptionsColumn.ReadOnly = True
        ' Footer cells exist only for visible columns. A summary on a column without Visible True
        ' has nowhere to appear until the column is shown.
        Me.CFDigridColumnIndex.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.CFDigridColumnIndex.Width = 32
        '
        'CFDigridColumnId
        '
        Me.CFDigridColumnId.Caption = ""
        Me.CFDigridColumnId.FieldName = ""
        Me.CFDigridColumnId.Name = ""
        Me.CFDigridColumnId.OptionsColumn.AllowEdit = False
        Me.CFDigridColumnId.OptionsColumn.ReadOnly = True
        ' A Count item with an empty format counts the rows in the view, so 25 rows show as 25.
        Me.CFDigridColumnId.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "", "")})
        Me.CFDigridColumnId.Width = 25
        '
        'CFDigridColumnUUID
        '
        Me.CFDigridColumnUUID.Caption = ""
        Me.CFDigridColumnUUID.FieldName = ""
        Me.CFDigridColumnUUID.Name = ""
        Me.CFDigridColumnUUID.OptionsColumn.AllowEdit = False
        Me.CFDigridColumnUUID.OptionsColumn.ReadOnly = True
        Me.CFDigridColumnUUID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.CFDigridColumnUUID.Width = 80
        '
        'CFDigridColumnFOLIO
        '
        Me.CFDigridColumnFOLIO.Caption = ""
        Me.CFDigridColumnFOLIO.FieldName = ""
        Me.CFDigridColumnFOLIO.Name = ""
        ' Visible columns run FOLIO 0, REFERENCIA 1, SERIE 2, Fecha 3, Estado 4, UEN 5, Act 6.
        ' Columns without Visible True stay hidden but keep their settings.
        Me.CFDigridColumnFOLIO.Visible = True
        ' VisibleIndex 0 puts FOLIO in the leftmost position.
        Me.CFDigridColumnFOLIO.VisibleIndex = 0
        Me.CFDigridColumnFOLIO.Width = 80
        '
        'CFDigridColumnSERIE
        '
        Me.CFDigridColumnSERIE.Caption = ""
        Me.CFDigridColumnSERIE.FieldName = ""
        Me.CFDigridColumnSERIE.Name = ""
        ' Without ReadOnly, only AllowEdit keeps this cell from being edited in place.
        Me.CFDigridColumnSERIE.OptionsColumn.AllowEdit = False
        ' SERIE is visible at index 2, so the footer under it shows the row count. For example, 12
        ' rows in the view show as 12.
        Me.CFDigridColumnSERIE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.CFDigridColumnSERIE.Visible = True
        Me.CFDigridColumnSERIE.VisibleIndex = 2
        Me.CFDigridColumnSERIE.Width = 80
        '
        'CFDigridColumnREFERENCIA
        '
        Me.CFDigridColumnREFERENCIA.Caption = ""
        ' The only column bound to a named field. It is the same key field the lookups use as
        ' ValueMember.
        Me.CFDigridColumnREFERENCIA.FieldName = "_idRel_Emp_UEN"
        Me.CFDigridColumnREFERENCIA.Name = ""
        Me.CFDigridColumnREFERENCIA.ShowUnboundExpressionMenu = True
        Me.CFDigridColumnREFERENCIA.Visible = True
        Me.CFDigridColumnREFERENCIA.VisibleIndex = 1
        Me.CFDigridColumnREFERENCIA.Width = 250
        '
        'CFDigridcolumnFechaCFDi
        '
        Me.CFDigridcolumnFechaCFDi.Caption = ""
        Me.CFDigridcolumnFechaCFDi.DisplayFormat.FormatString = ""
        ' With FormatType Numeric and an empty FormatString, values in this column use the default
        ' numeric formatting.
        Me.CFDigridcolumnFechaCFDi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CFDigridcolumnFechaCFDi.FieldName = ""
        Me.CFDigridcolumnFechaCFDi.Name = ""
        Me.CFDigridcolumnFechaCFDi.OptionsColumn.AllowEdit = False
        ' The footer shows a Sum under this column, while each group footer shows an Average under
        ' the same column.
        Me.CFDigridcolumnFechaCFDi.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.CFDigridcolumnFechaCFDi.Visible = True
        Me.CFDigridcolumnFechaCFDi.VisibleIndex = 3
        Me.CFDigridcolumnFechaCFDi.Width = 100
        '
        'grdCFDisColumnFEC420311_UEN
        '
        Me.grdCFDisColumnFEC420311_UEN.Caption = ""
        Me.grdCFDisColumnFEC420311_UEN.DisplayFormat.FormatString = ""
        Me.grdCFDisColumnFEC420311_UEN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.grdCFDisColumnFEC420311_UEN.FieldName = ""
        ' GroupFormat Numeric formats the value shown in a group row when the view is grouped by
        ' this column.
        Me.grdCFDisColumnFEC420311_UEN.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.grdCFDisColumnFEC420311_UEN.Name = ""
        Me.grdCFDisColumnFEC420311_UEN.OptionsColumn.AllowEdit = False
        ' The footer shows the grand total and each group footer shows its group's total. For
        ' example, groups summing to 10 and 15 show those values in their group footers, and 25 in
        ' the view footer.
        Me.grdCFDisColumnFEC420311_UEN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", "")})
        Me.grdCFDisColumnFEC420311_UEN.Visible = True
        Me.grdCFDisColumnFEC420311_UEN.VisibleIndex = 5
        Me.grdCFDisColumnFEC420311_UEN.Width = 106
        '
        'CFDigridColumnNumEgreso
        '
        Me.CFDigridColumnNumEgreso.Caption = ""
        ' ColumnEdit makes cells of this column open the lookup editor. No FieldName and no
        ' Visible flag are set on the column here.
        Me.CFDigridColumnNumEgreso.ColumnEdit = Me.repbtnEdtFEC_500213_NumEgreso
        Me.CFDigridColumnNumEgreso.Name = ""
        ' Tab skips this column when moving across the row.
        Me.CFDigridColumnNumEgreso.OptionsColumn.TabStop = False
        '
        'repbtnEdtFEC_500213_NumEgreso
        '
        Me.repbtnEdtFEC_500213_NumEgreso.AutoHeight = False
        ' The Combo button opens the lookup list in the cell.
        Me.repbtnEdtFEC_500213_NumEgreso.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The list shows a single column, _idRel_Emp_UEN. DisplayMember and ValueMember are not
        ' set for this editor in this method.
        Me.repbtnEdtFEC_500213_NumEgreso.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("_idRel_Emp_UEN", "")})
        Me.repbtnEdtFEC_500213_NumEgreso.Name = ""
        ' A null value shows as an empty cell.
        Me.repbtnEdtFEC_500213_NumEgreso.NullText = ""
        ' Pressing Enter validates the lookup value at once, not only when focus leaves the cell.
        Me.repbtnEdtFEC_500213_NumEgreso.ValidateOnEnterKey = True
        '
        'grdCFDisColumnFEC420311_Act
        '
        Me.grdCFDisColumnFEC420311_Act.Caption = ""
        Me.grdCFDisColumnFEC420311_Act.FieldName = ""
        Me.grdCFDisColumnFEC420311_Act.Name = ""
        Me.grdCFDisColumnFEC420311_Act.Visible = True
        ' VisibleIndex 6 is the last of the seven visible positions.
        Me.grdCFDisColumnFEC420311_Act.VisibleIndex = 6
        '
        'grdCFDisColumnFEC420311_Beneficiario
        '
        Me.grdCFDisColumnFEC420311_Beneficiario.Caption = ""
        ' With no FieldName and no Visible flag, this column is part of Columns but stays hidden.
        Me.grdCFDisColumnFEC420311_Beneficiario.Name = ""
        '
        'grdcfdiColumnFEC420311_Estado
        '
        Me.grdcfdiColumnFEC420311_Estado.Caption = ""
        Me.grdcfdiColumnFEC420311_Estado.FieldName = ""
        Me.grdcfdiColumnFEC420311_Estado.Name = ""
        Me.grdcfdiColumnFEC420311_Estado.Visible = True
        ' VisibleIndex 4 places Estado between Fecha (3) and UEN (5).
        Me.grdcfdiColumnFEC420311_Estado.VisibleIndex = 4
        '
        'repcbFEC500213_Acciones
        '
        Me.repcbFEC500213_Acciones.AutoHeight = False
        Me.repcbFEC500213_Acciones.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repcbFEC500213_Acciones.Items.AddRange(New Object() {"", ""})
        Me.repcbFEC500213_Acciones.Name = ""
        '
        'repchkEdtFECXX_Seleccionar
        '
        Me.repchkEdtFECXX_Seleccionar.AutoHeight = False
        Me.repchkEdtFECXX_Seleccionar.Name = ""
        '
        'repchkEdtFECXX_Seleccionar2
        '
        Me.repchkEdtFECXX_Seleccionar2.AutoHeight = False
        Me.repchkEdtFECXX_Seleccionar2.Name = ""
        ' A null value is drawn as the grayed indeterminate state rather than as unchecked.
        Me.repchkEdtFECXX_Seleccionar2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        ' The Decimal(Integer()) constructor takes the 96-bit integer in the first three elements
        ' and the scale in bits 16–23 of the fourth. 65536 = 1 << 16 gives scale 1, so {10, 0, 0,
        ' 65536} is 10 / 10¹ = 1.0.
        Me.repchkEdtFECXX_Seleccionar2.ValueChecked = New Decimal(New Integer() {10, 0, 0, 65536})
        ' Scale 1 with a zero integer part gives 0.0. The bound field must hold these Decimal
        ' values for the box to show checked or unchecked.
        Me.repchkEdtFECXX_Seleccionar2.ValueUnchecked = New Decimal(New Integer() {0, 0, 0, 65536})
        '
        'CfdiGroup_Encabezado
        '
        Me.CfdiGroup_Encabezado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CfdiGroup_Encabezado.Controls.Add(Me.gcFEC500212_Parametros)
        ' Docks first, so it is the top strip of the page.
        Me.CfdiGroup_Encabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.CfdiGroup_Encabezado.Location = New System.Drawing.Point(0, 0)
        Me.CfdiGroup_Encabezado.Name = ""
        ' The 194 px height includes the border, and it is the y value used in CfdiFrame_Pie's
        ' Location.
        Me.CfdiGroup_Encabezado.Size = New System.Drawing.Size(768, 194)
        Me.CfdiGroup_Encabezado.TabIndex = 4
        '
        'gcFEC500212_Parametros
        '
        Me.gcFEC500212_Parametros.Controls.Add(Me.lookUpFEC500212_Encabezado)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato1)
        Me.gcFEC500212_Parametros.Controls.Add(Me.CFDiImportCFDGrid)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato2)
        Me.gcFEC500212_Parametros.Controls.Add(Me.A_FechaFinal_Edt)
        Me.gcFEC500212_Parametros.Controls.Add(Me.De_FechaInicial_Edt)
        Me.gcFEC500212_Parametros.Controls.Add(Me.CFDiListBtnImportar_CFDis)
        Me.gcFEC500212_Parametros.Controls.Add(Me.repcbeFEC500211_Beneficiario)
        Me.gcFEC500212_Parametros.Controls.Add(Me.repcbeFEC500211_NumEgreso)
        Me.gcFEC500212_Parametros.Controls.Add(Me.repcbeFEC500211_Estado)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500211_Serie)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500211_Referencia)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Folio)
        Me.gcFEC500212_Parametros.Controls.Add(Me.cmbFEC500212_TipoComprobante)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500211_UUID)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato3)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato4)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato5)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato6)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500211_Nombre)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato7)
        Me.gcFEC500212_Parametros.Controls.Add(Me.txtFEC500212_Dato8)
        ' Not docked: positioned 1 px in from the panel's border at a fixed 748 px width.
        Me.gcFEC500212_Parametros.Location = New System.Drawing.Point(1, 1)
        Me.gcFEC500212_Parametros.Name = ""
        Me.gcFEC500212_Parametros.OptionsView.UseDefaultDragAndDropRendering = False
        ' Everything in the header area is arranged by LayoutControlGroup2. Editors placed in
        ' Controls without a layout item are not laid out by it.
        Me.gcFEC500212_Parametros.Root = Me.LayoutControlGroup2
        Me.gcFEC500212_Parametros.Size = New System.Drawing.Size(748, 193)
        Me.gcFEC500212_Parametros.TabIndex = 1
        Me.gcFEC500212_Parametros.Text = ""
        '
        'lookUpFEC500212_Encabezado
        '
        Me.lookUpFEC500212_Encabezado.Location = New System.Drawing.Point(669, 62)
        Me.lookUpFEC500212_Encabezado.MenuManager = Me.NavBarMenus_BarManager1
        Me.lookUpFEC500212_Encabezado.Name = ""
        Me.lookUpFEC500212_Encabezado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Unlike the lookups on CfdiFrame_Selector, both popup columns get explicit widths (60 and
        ' 200) and captions here.
        Me.lookUpFEC500212_Encabezado.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UENn", 60, "UENn"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("_idRel_Emp_UEN", 200, "_idRel_Emp_UEN")})
        Me.lookUpFEC500212_Encabezado.Properties.DisplayMember = "UENn"
        Me.lookUpFEC500212_Encabezado.Properties.ValueMember = "_idRel_Emp_UEN"
        ' 50 = 158 − 102 − 2 − 4, the same width as every other editor in a 158 px item with a 102
        ' px caption.
        Me.lookUpFEC500212_Encabezado.Size = New System.Drawing.Size(50, 20)
        ' Editors take their appearance from gcFEC500212_Parametros rather than from their own
        ' default style.
        Me.lookUpFEC500212_Encabezado.StyleController = Me.gcFEC500212_Parametros
        Me.lookUpFEC500212_Encabezado.TabIndex = 31
        '
        'txtFEC500212_Dato1
        '
        Me.txtFEC500212_Dato1.Location = New System.Drawing.Point(669, 86)
        Me.txtFEC500212_Dato1.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato1.Name = ""
        ' Width follows item width − TextSize width − TextToControlDistance − 4, here 158 − 102 −
        ' 2 − 4 = 50. To widen an editor, widen its LayoutControlItem.
        Me.txtFEC500212_Dato1.Size = New System.Drawing.Size(50, 20)
        Me.txtFEC500212_Dato1.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato1.TabIndex = 29
        '
        'CFDiImportCFDGrid
        '
        Me.CFDiImportCFDGrid.Location = New System.Drawing.Point(116, 182)
        Me.CFDiImportCFDGrid.Name = ""
        ' The import grid is configured to show its validation columns whenever it is made
        ' visible.
        Me.CFDiImportCFDGrid.ShowValidationColums = True
        Me.CFDiImportCFDGrid.Size = New System.Drawing.Size(603, 20)
        Me.CFDiImportCFDGrid.TabIndex = 28
        ' Hidden twice: the control is not Visible, and its layout item (LayoutControlItem27) has
        ' Visibility Never. Showing the import grid needs both changed.
        Me.CFDiImportCFDGrid.Visible = False
        '
        'txtFEC500212_Dato2
        '
        Me.txtFEC500212_Dato2.Location = New System.Drawing.Point(669, 38)
        Me.txtFEC500212_Dato2.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato2.Name = ""
        Me.txtFEC500212_Dato2.Size = New System.Drawing.Size(50, 20)
        Me.txtFEC500212_Dato2.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato2.TabIndex = 27
        '
        'A_FechaFinal_Edt
        '
        Me.A_FechaFinal_Edt.EditValue = Nothing
        Me.A_FechaFinal_Edt.Location = New System.Drawing.Point(669, 158)
        Me.A_FechaFinal_Edt.MenuManager = Me.NavBarMenus_BarManager1
        Me.A_FechaFinal_Edt.Name = ""
        ' The Combo button opens the calendar drop-down. The button added to VistaTimeProperties
        ' on the next line belongs to the time part of that drop-down.
        Me.A_FechaFinal_Edt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.A_FechaFinal_Edt.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.A_FechaFinal_Edt.Size = New System.Drawing.Size(50, 20)
        Me.A_FechaFinal_Edt.StyleController = Me.gcFEC500212_Parametros
        Me.A_FechaFinal_Edt.TabIndex = 26
        '
        'De_FechaInicial_Edt
        '
        Me.De_FechaInicial_Edt.EditValue = Nothing
        ' De_FechaInicial_Edt (item x 395) and A_FechaFinal_Edt (item x 553) share the row at y
        ' 146 as the start and end of the date range.
        Me.De_FechaInicial_Edt.Location = New System.Drawing.Point(511, 158)
        Me.De_FechaInicial_Edt.MenuManager = Me.NavBarMenus_BarManager1
        Me.De_FechaInicial_Edt.Name = ""
        Me.De_FechaInicial_Edt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.De_FechaInicial_Edt.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        ' Both date editors are 50 px wide: 158 − 102 − 2 − 4.
        Me.De_FechaInicial_Edt.Size = New System.Drawing.Size(50, 20)
        Me.De_FechaInicial_Edt.StyleController = Me.gcFEC500212_Parametros
        Me.De_FechaInicial_Edt.TabIndex = 25
        '
        'CFDiListBtnImportar_CFDis
        '
        Me.CFDiListBtnImportar_CFDis.Location = New System.Drawing.Point(281, 12)
        Me.CFDiListBtnImportar_CFDis.Name = ""
        Me.CFDiListBtnImportar_CFDis.Size = New System.Drawing.Size(101, 22)
        Me.CFDiListBtnImportar_CFDis.StyleController = Me.gcFEC500212_Parametros
        Me.CFDiListBtnImportar_CFDis.TabIndex = 24
        Me.CFDiListBtnImportar_CFDis.Text = ""
        '
        'repcbeFEC500211_Beneficiario
        '
        Me.repcbeFEC500211_Beneficiario.Location = New System.Drawing.Point(116, 158)
        Me.repcbeFEC500211_Beneficiario.MenuManager = Me.NavBarMenus_BarManager1
        Me.repcbeFEC500211_Beneficiario.Name = ""
        Me.repcbeFEC500211_Beneficiario.Size = New System.Drawing.Size(91, 20)
        Me.repcbeFEC500211_Beneficiario.StyleController = Me.gcFEC500212_Parametros
        Me.repcbeFEC500211_Beneficiario.TabIndex = 21
        '
        'repcbeFEC500211_NumEgreso
        '
        Me.repcbeFEC500211_NumEgreso.Location = New System.Drawing.Point(315, 158)
        Me.repcbeFEC500211_NumEgreso.MenuManager = Me.NavBarMenus_BarManager1
        Me.repcbeFEC500211_NumEgreso.Name = ""
        Me.repcbeFEC500211_NumEgreso.Size = New System.Drawing.Size(88, 20)
        Me.repcbeFEC500211_NumEgreso.StyleController = Me.gcFEC500212_Parametros
        Me.repcbeFEC500211_NumEgreso.TabIndex = 20
        '
        'repcbeFEC500211_Estado
        '
        Me.repcbeFEC500211_Estado.Location = New System.Drawing.Point(330, 134)
        Me.repcbeFEC500211_Estado.MenuManager = Me.NavBarMenus_BarManager1
        Me.repcbeFEC500211_Estado.Name = ""
        Me.repcbeFEC500211_Estado.Size = New System.Drawing.Size(170, 20)
        Me.repcbeFEC500211_Estado.StyleController = Me.gcFEC500212_Parametros
        Me.repcbeFEC500211_Estado.TabIndex = 19
        '
        'txtFEC500211_Serie
        '
        Me.txtFEC500211_Serie.Location = New System.Drawing.Point(608, 134)
        Me.txtFEC500211_Serie.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_Serie.Name = ""
        Me.txtFEC500211_Serie.Size = New System.Drawing.Size(111, 20)
        Me.txtFEC500211_Serie.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500211_Serie.TabIndex = 18
        '
        'txtFEC500211_Referencia
        '
        Me.txtFEC500211_Referencia.Location = New System.Drawing.Point(116, 134)
        Me.txtFEC500211_Referencia.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_Referencia.Name = ""
        Me.txtFEC500211_Referencia.Size = New System.Drawing.Size(106, 20)
        Me.txtFEC500211_Referencia.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500211_Referencia.TabIndex = 17
        '
        'txtFEC500212_Folio
        '
        Me.txtFEC500212_Folio.Location = New System.Drawing.Point(502, 110)
        Me.txtFEC500212_Folio.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Folio.Name = ""
        Me.txtFEC500212_Folio.Size = New System.Drawing.Size(217, 20)
        Me.txtFEC500212_Folio.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Folio.TabIndex = 16
        '
        'cmbFEC500212_TipoComprobante
        '
        Me.cmbFEC500212_TipoComprobante.Location = New System.Drawing.Point(116, 110)
        Me.cmbFEC500212_TipoComprobante.MenuManager = Me.NavBarMenus_BarManager1
        Me.cmbFEC500212_TipoComprobante.Name = ""
        Me.cmbFEC500212_TipoComprobante.Size = New System.Drawing.Size(278, 20)
        Me.cmbFEC500212_TipoComprobante.StyleController = Me.gcFEC500212_Parametros
        Me.cmbFEC500212_TipoComprobante.TabIndex = 15
        '
        'txtFEC500211_UUID
        '
        Me.txtFEC500211_UUID.Location = New System.Drawing.Point(554, 86)
        Me.txtFEC500211_UUID.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_UUID.Name = ""
        Me.txtFEC500211_UUID.Size = New System.Drawing.Size(50, 20)
        Me.txtFEC500211_UUID.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500211_UUID.TabIndex = 14
        '
        'txtFEC500212_Dato3
        '
        Me.txtFEC500212_Dato3.Location = New System.Drawing.Point(116, 86)
        Me.txtFEC500212_Dato3.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato3.Name = ""
        Me.txtFEC500212_Dato3.Size = New System.Drawing.Size(188, 20)
        Me.txtFEC500212_Dato3.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato3.TabIndex = 13
        '
        'txtFEC500212_Dato4
        '
        Me.txtFEC500212_Dato4.Location = New System.Drawing.Point(348, 86)
        Me.txtFEC500212_Dato4.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato4.Name = ""
        Me.txtFEC500212_Dato4.Size = New System.Drawing.Size(139, 20)
        Me.txtFEC500212_Dato4.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato4.TabIndex = 12
        '
        'txtFEC500212_Dato5
        '
        Me.txtFEC500212_Dato5.Location = New System.Drawing.Point(116, 62)
        Me.txtFEC500212_Dato5.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato5.Name = ""
        Me.txtFEC500212_Dato5.Size = New System.Drawing.Size(445, 20)
        Me.txtFEC500212_Dato5.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato5.TabIndex = 8
        '
        'txtFEC500212_Dato6
        '
        Me.txtFEC500212_Dato6.Location = New System.Drawing.Point(116, 38)
        Me.txtFEC500212_Dato6.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato6.Name = ""
        Me.txtFEC500212_Dato6.Size = New System.Drawing.Size(445, 20)
        Me.txtFEC500212_Dato6.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato6.TabIndex = 7
        '
        'txtFEC500211_Nombre
        '
        Me.txtFEC500211_Nombre.Location = New System.Drawing.Point(116, 12)
        Me.txtFEC500211_Nombre.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500211_Nombre.Name = ""
        ' Nombre, Dato7 and Dato8 on the first row are read-only and display values only.
        Me.txtFEC500211_Nombre.Properties.ReadOnly = True
        Me.txtFEC500211_Nombre.Size = New System.Drawing.Size(161, 20)
        Me.txtFEC500211_Nombre.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500211_Nombre.TabIndex = 6
        '
        'txtFEC500212_Dato7
        '
        Me.txtFEC500212_Dato7.Location = New System.Drawing.Point(669, 12)
        Me.txtFEC500212_Dato7.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato7.Name = ""
        Me.txtFEC500212_Dato7.Properties.ReadOnly = True
        Me.txtFEC500212_Dato7.Size = New System.Drawing.Size(50, 20)
        Me.txtFEC500212_Dato7.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato7.TabIndex = 5
        '
        'txtFEC500212_Dato8
        '
        Me.txtFEC500212_Dato8.Location = New System.Drawing.Point(490, 12)
        Me.txtFEC500212_Dato8.MenuManager = Me.NavBarMenus_BarManager1
        Me.txtFEC500212_Dato8.Name = ""
        Me.txtFEC500212_Dato8.Properties.ReadOnly = True
        Me.txtFEC500212_Dato8.Size = New System.Drawing.Size(71, 20)
        Me.txtFEC500212_Dato8.StyleController = Me.gcFEC500212_Parametros
        Me.txtFEC500212_Dato8.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = ""
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        ' Hidden borders with indents enabled give the same 12 px offset used in LayoutControl1.
        Me.LayoutControlGroup2.GroupBordersVisible = False
        ' Rows are 26 px for the first (y 0) and 24 px after that, ending with the hidden row at y
        ' 170.
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem26, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = ""
        ' TextToControlDistance 2 is the gap used in the header's x formula. The three AutoSize
        ' items, 12, 14 and 28, set their own value of 5.
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 2
        ' Each row of items spans 711 px. For example, the first row is 269 + 105 + 179 + 158 =
        ' 711.
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(731, 214)
        Me.LayoutControlGroup2.Text = ""
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtFEC500212_Dato7
        Me.LayoutControlItem8.CustomizationFormText = ""
        ' The LayoutControl overwrites the Location and Size of each hosted editor from its layout
        ' item. Positions here follow x = item x + 12 + TextSize width + TextToControlDistance,
        ' for example 553 + 12 + 102 + 2 = 669. Editing the editor's Location by hand has no
        ' lasting effect; move the layout item instead.
        Me.LayoutControlItem8.Location = New System.Drawing.Point(553, 0)
        Me.LayoutControlItem8.Name = ""
        ' The first row is 26 px tall; the rows below it are 24.
        Me.LayoutControlItem8.Size = New System.Drawing.Size(158, 26)
        Me.LayoutControlItem8.Text = ""
        ' An empty Text still reserves the fixed 102 px TextSize. That keeps every editor in this
        ' column aligned at x 116 whether or not it has a caption.
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtFEC500212_Dato5
        Me.LayoutControlItem9.CustomizationFormText = ""
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem9.Name = ""
        Me.LayoutControlItem9.Size = New System.Drawing.Size(553, 24)
        Me.LayoutControlItem9.Text = ""
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtFEC500212_Dato8
        Me.LayoutControlItem10.CustomizationFormText = ""
        ' x 374 = 269 + 105, immediately after the button item.
        Me.LayoutControlItem10.Location = New System.Drawing.Point(374, 0)
        Me.LayoutControlItem10.Name = ""
        Me.LayoutControlItem10.Size = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem10.Text = ""
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtFEC500211_Nombre
        Me.LayoutControlItem26.CustomizationFormText = "Nombre"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        ' Name is "LayoutControlItem6", the same string as the Name of LayoutControlItem6 in
        ' LayoutControl1. The two belong to different layout controls, so reach this item through
        ' the field LayoutControlItem26.
        Me.LayoutControlItem26.Name = "LayoutControlItem6"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(269, 26)
        ' "Nombre" is the only non-empty caption in the header group.
        Me.LayoutControlItem26.Text = "Nombre"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtFEC500212_Dato6
        Me.LayoutControlItem11.CustomizationFormText = ""
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem11.Name = ""
        Me.LayoutControlItem11.Size = New System.Drawing.Size(553, 24)
        Me.LayoutControlItem11.Text = ""
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtFEC500212_Dato4
        Me.LayoutControlItem12.CustomizationFormText = ""
        Me.LayoutControlItem12.Location = New System.Drawing.Point(296, 74)
        Me.LayoutControlItem12.Name = ""
        Me.LayoutControlItem12.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem12.Text = ""
        ' AutoSize fits the caption area to the caption instead of the shared 102 px. That is why
        ' this item uses its own TextSize (35) and TextToControlDistance (5): 296 + 12 + 35 + 5 =
        ' 348.
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtFEC500212_Dato3
        Me.LayoutControlItem13.CustomizationFormText = ""
        ' The row at y 74 holds four items: 296 + 183 + 117 + 115 = 711.
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem13.Name = ""
        Me.LayoutControlItem13.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem13.Text = ""
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtFEC500211_UUID
        Me.LayoutControlItem14.CustomizationFormText = ""
        ' Same AutoSize rule: 479 + 12 + 58 + 5 = 554 for the UUID editor. Its width is 117 − 58 −
        ' 5 − 4 = 50.
        Me.LayoutControlItem14.Location = New System.Drawing.Point(479, 74)
        Me.LayoutControlItem14.Name = ""
        Me.LayoutControlItem14.Size = New System.Drawing.Size(117, 24)
        Me.LayoutControlItem14.Text = ""
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmbFEC500212_TipoComprobante
        Me.LayoutControlItem15.CustomizationFormText = ""
        ' The row at y 98 holds two items: 386 + 325 = 711.
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem15.Name = ""
        Me.LayoutControlItem15.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItem15.Text = ""
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtFEC500212_Folio
        Me.LayoutControlItem16.CustomizationFormText = ""
        Me.LayoutControlItem16.Location = New System.Drawing.Point(386, 98)
        Me.LayoutControlItem16.Name = ""
        Me.LayoutControlItem16.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem16.Text = ""
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtFEC500211_Referencia
        Me.LayoutControlItem17.CustomizationFormText = ""
        ' The row at y 122 holds three items: 214 + 278 + 219 = 711.
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem17.Name = ""
        Me.LayoutControlItem17.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem17.Text = ""
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtFEC500211_Serie
        Me.LayoutControlItem18.CustomizationFormText = ""
        Me.LayoutControlItem18.Location = New System.Drawing.Point(492, 122)
        Me.LayoutControlItem18.Name = ""
        Me.LayoutControlItem18.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem18.Text = ""
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.repcbeFEC500211_Estado
        Me.LayoutControlItem19.CustomizationFormText = ""
        Me.LayoutControlItem19.Location = New System.Drawing.Point(214, 122)
        Me.LayoutControlItem19.Name = ""
        Me.LayoutControlItem19.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem19.Text = ""
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CFDiListBtnImportar_CFDis
        Me.LayoutControlItem20.CustomizationFormText = ""
        ' With TextVisible False and a TextSize of 0, no caption space is reserved. The button
        ' therefore starts at 269 + 12 = 281 rather than after a 102 px caption.
        Me.LayoutControlItem20.Location = New System.Drawing.Point(269, 0)
        Me.LayoutControlItem20.Name = ""
        Me.LayoutControlItem20.Size = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem20.Text = ""
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.De_FechaInicial_Edt
        Me.LayoutControlItem21.CustomizationFormText = ""
        Me.LayoutControlItem21.Location = New System.Drawing.Point(395, 146)
        Me.LayoutControlItem21.Name = ""
        Me.LayoutControlItem21.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem21.Text = ""
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.A_FechaFinal_Edt
        Me.LayoutControlItem22.CustomizationFormText = ""
        Me.LayoutControlItem22.Location = New System.Drawing.Point(553, 146)
        Me.LayoutControlItem22.Name = ""
        Me.LayoutControlItem22.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem22.Text = ""
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.repcbeFEC500211_NumEgreso
        Me.LayoutControlItem23.CustomizationFormText = ""
        Me.LayoutControlItem23.Location = New System.Drawing.Point(199, 146)
        Me.LayoutControlItem23.Name = ""
        Me.LayoutControlItem23.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem23.Text = ""
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.repcbeFEC500211_Beneficiario
        Me.LayoutControlItem24.CustomizationFormText = ""
        ' The row at y 146 holds four items: 199 + 196 + 158 + 158 = 711.
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem24.Name = ""
        Me.LayoutControlItem24.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem24.Text = ""
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtFEC500212_Dato2
        Me.LayoutControlItem25.CustomizationFormText = ""
        ' The right-hand column stacks items 8, 25 and 29 at x 553, on rows y 0, 26 and 50.
        Me.LayoutControlItem25.Location = New System.Drawing.Point(553, 26)
        Me.LayoutControlItem25.Name = ""
        Me.LayoutControlItem25.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem25.Text = ""
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.CFDiImportCFDGrid
        Me.LayoutControlItem27.CustomizationFormText = ""
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem27.Name = ""
        Me.LayoutControlItem27.Size = New System.Drawing.Size(711, 24)
        Me.LayoutControlItem27.Text = ""
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(102, 13)
        ' With Visibility Never, the 24 px row at y 170 takes no space in the layout.
        Me.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtFEC500212_Dato1
        Me.LayoutControlItem28.CustomizationFormText = ""
        Me.LayoutControlItem28.Location = New System.Drawing.Point(596, 74)
        Me.LayoutControlItem28.Name = ""
        ' Width 115 − 56 − 5 − 4 = 50 gives txtFEC500212_Dato1 the same width as the editors in
        ' 158 px items.
        Me.LayoutControlItem28.Size = New System.Drawing.Size(115, 24)
        Me.LayoutControlItem28.Text = ""
        ' AutoSize caption: 596 + 12 + 56 + 5 = 669. This lines the editor up with the other
        ' column at x 669.
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lookUpFEC500212_Encabezado
        Me.LayoutControlItem29.CustomizationFormText = ""
        Me.LayoutControlItem29.Location = New System.Drawing.Point(553, 50)
        Me.LayoutControlItem29.Name = ""
        Me.LayoutControlItem29.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem29.Text = ""
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(102, 13)
        '
        'repbenFEC500211_beneficiario
        '
        Me.repbenFEC500211_beneficiario.Control = Me.txtFEC500212_Descuentos
        Me.repbenFEC500211_beneficiario.CustomizationFormText = "Descuento:"
        Me.repbenFEC500211_beneficiario.Location = New System.Drawing.Point(0, 72)
        Me.repbenFEC500211_beneficiario.Name = "LayoutControlItem4"
        Me.repbenFEC500211_beneficiario.Size = New System.Drawing.Size(286, 24)
        Me.repbenFEC500211_beneficiario.Text = "Descuento:"
        Me.repbenFEC500211_beneficiario.TextSize = New System.Drawing.Size(50, 13)
        Me.repbenFEC500211_beneficiario.TextToControlDistance = 5
        '
        'xFEC500211_33
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' The client area excludes the borders: 31 px of bar plus 589 px of panel gives 620.
        Me.ClientSize = New System.Drawing.Size(774, 620)
        ' Adding controls in this order only fills the collection. The docking order comes from
        ' the SetChildIndex calls at the end of this method, not from this list.
        Me.Controls.Add(Me.fecXXX_Panel2)
        Me.Controls.Add(Me.MENUheaderBARdockcontrolLeft)
        Me.Controls.Add(Me.MENUheaderBARdockcontrolRight)
        Me.Controls.Add(Me.MENUheaderBARdockcontrolBottom)
        Me.Controls.Add(Me.MENUheaderBARdockcontrolTop)
        ' Maximize and Minimize are off, and MinimumSize/MaximumSize keep the outer size between
        ' 782 × 639 and 790 × 700. The layout above assumes roughly the 774 × 620 client size.
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(790, 700)
        ' Together with MaximizeBox False, only the close button is left on the title bar.
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(782, 639)
        Me.Name = "xFEC500211_33"
        ' This is the window title shown for the screen.
        Me.Text = "Relación de CFDis:"
        ' Each call moves a control to the front of the z-order, so the last call ends up at index
        ' 0. The final order is status bar, fecXXX_Panel2, then the left, right, bottom and top
        ' dock controls. Docking runs from the back of the z-order to the front. So the top,
        ' bottom, right and left bar areas take their space first, and the Fill panel gets only
        ' what is left (774 × 589 below the 31 px bar). Reordering these calls changes which
        ' control gets the space.
        Me.Controls.SetChildIndex(Me.MENUheaderBARdockcontrolTop, 0)
        Me.Controls.SetChildIndex(Me.MENUheaderBARdockcontrolBottom, 0)
        Me.Controls.SetChildIndex(Me.MENUheaderBARdockcontrolRight, 0)
        Me.Controls.SetChildIndex(Me.MENUheaderBARdockcontrolLeft, 0)
        Me.Controls.SetChildIndex(Me.fecXXX_Panel2, 0)
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        ' Every BeginInit above needs its EndInit here. A component left in the init state does
        ' not apply its pending settings.
        CType(Me.FECXX_ImageCollectionGrande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FECXX_ImageCollectionPeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarMenus_BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.buttonEditCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repTxtEdtFEC450011_Cve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repTextEditFEC449911_Desc, System.ComponentModel.ISupportInitialize).EndInit()
        ' The tab control ends init just before its layout resumes, the reverse of the
        ' BeginInit-then-SuspendLayout order used for it above.
        CType(Me.fecXXX_Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) does not lay out immediately. The whole form lays out once when
        ' shown, and Me.ResumeLayout at the end also passes False.
        Me.fecXXX_Panel2.ResumeLayout(False)
        Me.FEC500213_InfoCFDi.ResumeLayout(False)
        Me.CfdiFrame_Selector.ResumeLayout(False)
        ' Only CfdiFrame_Selector gets an explicit layout pass here. Its children use absolute
        ' positions, not docking.
        Me.CfdiFrame_Selector.PerformLayout()
        ' The selector editors leave init state after their panel has resumed and been laid out.
        ' Their own settings do not depend on that layout pass.
        CType(Me.txtFEC500211_UEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repcbeFEC500211_Actividad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_TipoCFDi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Concepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500211_cveCtrolCFDis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Receptor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCFDiInfo.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        ' LayoutControl1 ends init and then resumes layout, mirroring the
        ' BeginInit-then-SuspendLayout pair it started with.
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtFEC500212_Total.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Retencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Descuentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_IVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Cantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Subtotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Descuento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CfdiFrame_Pie.ResumeLayout(False)
        CType(Me.CFDigrid, System.ComponentModel.ISupportInitialize).EndInit()
        ' The view ends init right after the grid control, in the same order the two began.
        CType(Me.CFDigridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbtnEdtFEC_500213_NumEgreso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repcbFEC500213_Acciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repchkEdtFECXX_Seleccionar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repchkEdtFECXX_Seleccionar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CfdiGroup_Encabezado.ResumeLayout(False)
        CType(Me.gcFEC500212_Parametros, System.ComponentModel.ISupportInitialize).EndInit()
        ' gcFEC500212_Parametros ends init and then resumes layout, the same pairing used for
        ' LayoutControl1.
        Me.gcFEC500212_Parametros.ResumeLayout(False)
        CType(Me.lookUpFEC500212_Encabezado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A_FechaFinal_Edt.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A_FechaFinal_Edt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.De_FechaInicial_Edt.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.De_FechaInicial_Edt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repcbeFEC500211_Beneficiario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repcbeFEC500211_NumEgreso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repcbeFEC500211_Estado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500211_Serie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500211_Referencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Folio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFEC500212_TipoComprobante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500211_UUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500211_Nombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFEC500212_Dato8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        ' This is the last EndInit, for repbenFEC500211_beneficiario, which was also the last
        ' component to begin init above.
        CType(Me.repbenFEC500211_beneficiario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
