<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFER150010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFER150010))
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridGrupos = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnBotones = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCXCPolizaCanc = New DevExpress.XtraEditors.TextEdit()
        Me.txtCXCPoliza = New DevExpress.XtraEditors.TextEdit()
        Me.txtSerieFolio = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddenda = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtUUID = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRetenciones = New DevExpress.XtraEditors.TextEdit()
        Me.txtTraslados = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNombComprador = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.pnControlPrincipal = New DevExpress.XtraEditors.PanelControl()
        Me.pnDetalle = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbttCaptureJar = New DevExpress.XtraBars.BarButtonItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBotones.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCXCPolizaCanc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCXCPoliza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerieFolio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRetenciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTraslados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNombComprador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlPrincipal.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbttCaptureJar})
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pnDetalle})
        Me.RibbonControl.Size = New System.Drawing.Size(1026, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.AutoSize = True
        Me.ClientPanel.Controls.Add(Me.pnControlPrincipal)
        Me.ClientPanel.Controls.Add(Me.pnBotones)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1026, 358)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "ok_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "New_16x16.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Next_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Previous_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Close_16x16.png")
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridGrupos
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Serie"
        Me.GridColumn1.FieldName = "Serie"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Folio"
        Me.GridColumn2.FieldName = "Folio"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "UUID"
        Me.GridColumn3.FieldName = "UUID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridGrupos
        '
        Me.GridGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView1
        GridLevelNode1.RelationName = "ComprobantesDocumentosRelacionados"
        Me.GridGrupos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridGrupos.Location = New System.Drawing.Point(2, 2)
        Me.GridGrupos.MainView = Me.GridView2
        Me.GridGrupos.MenuManager = Me.RibbonControl
        Me.GridGrupos.Name = "GridGrupos"
        Me.GridGrupos.Size = New System.Drawing.Size(1022, 237)
        Me.GridGrupos.TabIndex = 1
        Me.GridGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView1})
        '
        'GridView2
        '
        Me.GridView2.Appearance.FooterPanel.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn10, Me.GridColumn4, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView2.GridControl = Me.GridGrupos
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "MetodoPago", Nothing, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "FormaPago", Nothing, "")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Parcialidad"
        Me.GridColumn12.FieldName = "PartialityNumber"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Folio Pago"
        Me.GridColumn10.FieldName = "Folio Pago"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "MetodoPago"
        Me.GridColumn4.FieldName = "MetodoPago"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "MetodoPago", "{0}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Forma Pago"
        Me.GridColumn13.FieldName = "FormaPago"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 3
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Serie"
        Me.GridColumn14.FieldName = "Serie"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Pago Total"
        Me.GridColumn15.DisplayFormat.FormatString = "c"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "PaidAmount"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PaidAmount", "{0:c}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 5
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Saldo Anterior"
        Me.GridColumn16.DisplayFormat.FormatString = "c"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "PreviousBalance"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PreviousBalance", "{0:c}")})
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 6
        '
        'pnBotones
        '
        Me.pnBotones.Controls.Add(Me.LayoutControl1)
        Me.pnBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnBotones.Location = New System.Drawing.Point(0, 0)
        Me.pnBotones.Name = "pnBotones"
        Me.pnBotones.Size = New System.Drawing.Size(1026, 117)
        Me.pnBotones.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtCXCPolizaCanc)
        Me.LayoutControl1.Controls.Add(Me.txtCXCPoliza)
        Me.LayoutControl1.Controls.Add(Me.txtSerieFolio)
        Me.LayoutControl1.Controls.Add(Me.txtAddenda)
        Me.LayoutControl1.Controls.Add(Me.TextEdit5)
        Me.LayoutControl1.Controls.Add(Me.txtUUID)
        Me.LayoutControl1.Controls.Add(Me.TextEdit3)
        Me.LayoutControl1.Controls.Add(Me.txtRetenciones)
        Me.LayoutControl1.Controls.Add(Me.txtTraslados)
        Me.LayoutControl1.Controls.Add(Me.TextEdit2)
        Me.LayoutControl1.Controls.Add(Me.TxtNombComprador)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(56, 174, 650, 400)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1022, 121)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCXCPolizaCanc
        '
        Me.txtCXCPolizaCanc.Location = New System.Drawing.Point(771, 60)
        Me.txtCXCPolizaCanc.MenuManager = Me.RibbonControl
        Me.txtCXCPolizaCanc.Name = "txtCXCPolizaCanc"
        Me.txtCXCPolizaCanc.Properties.ReadOnly = True
        Me.txtCXCPolizaCanc.Size = New System.Drawing.Size(239, 20)
        Me.txtCXCPolizaCanc.StyleController = Me.LayoutControl1
        Me.txtCXCPolizaCanc.TabIndex = 17
        '
        'txtCXCPoliza
        '
        Me.txtCXCPoliza.Location = New System.Drawing.Point(602, 36)
        Me.txtCXCPoliza.MenuManager = Me.RibbonControl
        Me.txtCXCPoliza.Name = "txtCXCPoliza"
        Me.txtCXCPoliza.Properties.ReadOnly = True
        Me.txtCXCPoliza.Size = New System.Drawing.Size(408, 20)
        Me.txtCXCPoliza.StyleController = Me.LayoutControl1
        Me.txtCXCPoliza.TabIndex = 16
        '
        'txtSerieFolio
        '
        Me.txtSerieFolio.Location = New System.Drawing.Point(102, 12)
        Me.txtSerieFolio.MenuManager = Me.RibbonControl
        Me.txtSerieFolio.Name = "txtSerieFolio"
        Me.txtSerieFolio.Properties.ReadOnly = True
        Me.txtSerieFolio.Size = New System.Drawing.Size(406, 20)
        Me.txtSerieFolio.StyleController = Me.LayoutControl1
        Me.txtSerieFolio.TabIndex = 14
        '
        'txtAddenda
        '
        Me.txtAddenda.EditValue = ""
        Me.txtAddenda.Location = New System.Drawing.Point(102, 60)
        Me.txtAddenda.MenuManager = Me.RibbonControl
        Me.txtAddenda.Name = "txtAddenda"
        Me.txtAddenda.Properties.ReadOnly = True
        Me.txtAddenda.Size = New System.Drawing.Size(155, 20)
        Me.txtAddenda.StyleController = Me.LayoutControl1
        Me.txtAddenda.TabIndex = 13
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(602, 84)
        Me.TextEdit5.MenuManager = Me.RibbonControl
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.DisplayFormat.FormatString = "c"
        Me.TextEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit5.Properties.ReadOnly = True
        Me.TextEdit5.Size = New System.Drawing.Size(408, 20)
        Me.TextEdit5.StyleController = Me.LayoutControl1
        Me.TextEdit5.TabIndex = 12
        '
        'txtUUID
        '
        Me.txtUUID.Location = New System.Drawing.Point(602, 60)
        Me.txtUUID.MenuManager = Me.RibbonControl
        Me.txtUUID.Name = "txtUUID"
        Me.txtUUID.Properties.ReadOnly = True
        Me.txtUUID.Size = New System.Drawing.Size(75, 20)
        Me.txtUUID.StyleController = Me.LayoutControl1
        Me.txtUUID.TabIndex = 11
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(586, 12)
        Me.TextEdit3.MenuManager = Me.RibbonControl
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.ReadOnly = True
        Me.TextEdit3.Size = New System.Drawing.Size(172, 20)
        Me.TextEdit3.StyleController = Me.LayoutControl1
        Me.TextEdit3.TabIndex = 10
        '
        'txtRetenciones
        '
        Me.txtRetenciones.Location = New System.Drawing.Point(843, 12)
        Me.txtRetenciones.MenuManager = Me.RibbonControl
        Me.txtRetenciones.Name = "txtRetenciones"
        Me.txtRetenciones.Properties.ReadOnly = True
        Me.txtRetenciones.Size = New System.Drawing.Size(167, 20)
        Me.txtRetenciones.StyleController = Me.LayoutControl1
        Me.txtRetenciones.TabIndex = 9
        '
        'txtTraslados
        '
        Me.txtTraslados.Location = New System.Drawing.Point(42, 84)
        Me.txtTraslados.MenuManager = Me.RibbonControl
        Me.txtTraslados.Name = "txtTraslados"
        Me.txtTraslados.Properties.ReadOnly = True
        Me.txtTraslados.Size = New System.Drawing.Size(466, 20)
        Me.txtTraslados.StyleController = Me.LayoutControl1
        Me.txtTraslados.TabIndex = 8
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(290, 60)
        Me.TextEdit2.MenuManager = Me.RibbonControl
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(218, 20)
        Me.TextEdit2.StyleController = Me.LayoutControl1
        Me.TextEdit2.TabIndex = 7
        '
        'TxtNombComprador
        '
        Me.TxtNombComprador.Location = New System.Drawing.Point(77, 36)
        Me.TxtNombComprador.MenuManager = Me.RibbonControl
        Me.TxtNombComprador.Name = "TxtNombComprador"
        Me.TxtNombComprador.Properties.ReadOnly = True
        Me.TxtNombComprador.Size = New System.Drawing.Size(431, 20)
        Me.TxtNombComprador.StyleController = Me.LayoutControl1
        Me.TxtNombComprador.TabIndex = 5
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem2, Me.LayoutControlItem23, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1022, 121)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(249, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem1.Text = "UUID"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(24, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtUUID
        Me.LayoutControlItem22.Location = New System.Drawing.Point(500, 48)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem22.Text = "Cancelado"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtAddenda
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem24.Text = "MetodoPago"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtSerieFolio
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem2.Text = "Comprobante"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.TextEdit5
        Me.LayoutControlItem23.Location = New System.Drawing.Point(500, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(502, 29)
        Me.LayoutControlItem23.Text = "ImporteCobrado"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TxtNombComprador
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem10.Text = "Concepto"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtTraslados
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(500, 29)
        Me.LayoutControlItem11.Text = "UUID"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(25, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.TextEdit3
        Me.LayoutControlItem12.Location = New System.Drawing.Point(500, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem12.Text = "NumeroCuenta"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtRetenciones
        Me.LayoutControlItem25.Location = New System.Drawing.Point(750, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem25.Text = "Banco"
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtCXCPoliza
        Me.LayoutControlItem27.Location = New System.Drawing.Point(500, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(502, 24)
        Me.LayoutControlItem27.Text = "Poliza"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtCXCPolizaCanc
        Me.LayoutControlItem3.Location = New System.Drawing.Point(669, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem3.Text = "UUID"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'pnControlPrincipal
        '
        Me.pnControlPrincipal.Controls.Add(Me.GridGrupos)
        Me.pnControlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlPrincipal.Location = New System.Drawing.Point(0, 117)
        Me.pnControlPrincipal.Name = "pnControlPrincipal"
        Me.pnControlPrincipal.Size = New System.Drawing.Size(1026, 241)
        Me.pnControlPrincipal.TabIndex = 1
        '
        'pnDetalle
        '
        Me.pnDetalle.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.pnDetalle.Name = "pnDetalle"
        Me.pnDetalle.Text = "pnDetalle"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.rbttCaptureJar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'rbttCaptureJar
        '
        Me.rbttCaptureJar.Caption = "Regresar"
        Me.rbttCaptureJar.Id = 9
        Me.rbttCaptureJar.ImageOptions.LargeImage = CType(resources.GetObject("rbttCaptureJar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.rbttCaptureJar.Name = "rbttCaptureJar"
        Me.rbttCaptureJar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'xFER150010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 519)
        Me.Name = "xFER150010"
        Me.Text = "Factura"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBotones.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCXCPolizaCanc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCXCPoliza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerieFolio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRetenciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTraslados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNombComprador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlPrincipal.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnControlPrincipal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnBotones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtRetenciones As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTraslados As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtUUID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAddenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents rbttCaptureJar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnDetalle As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtSerieFolio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCXCPoliza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCXCPolizaCanc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNombComprador As DevExpress.XtraEditors.TextEdit
End Class
