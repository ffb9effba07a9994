<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1000110
    Inherits WinForms.eBookGeneralRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1000110))
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colComegBookId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomerRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSatStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.InflatableToolbarLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SubmitSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.InflatableToolbarLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FromDateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToDateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.BarAndDockingControllerMechanicsLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarAndDockingControllerLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.AddPagoButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.WaitFormSplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.WaitForm1), True, True)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.InflatableToolbarLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InflatableToolbarLayoutControl.SuspendLayout()
        CType(Me.ToolDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InflatableToolbarLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingControllerMechanicsLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingControllerLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AddPagoButtonItem})
        Me.RibbonControl.LargeImages = Me.LargeImageCollection
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(813, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl3)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(813, 438)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Filter.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Cancel.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Complete.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Control.bmp")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Duplicate.bmp")
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.GridControl1)
        Me.LayoutControl3.Controls.Add(Me.PanelControl3)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup1
        Me.LayoutControl3.Size = New System.Drawing.Size(813, 438)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(2, 37)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(809, 399)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTitle, Me.colComegBookId, Me.colFolio, Me.colSerie, Me.colCustomerName, Me.colCustomerRFC, Me.colDate, Me.colCurrency, Me.colTotal, Me.colUUID, Me.colSatStatus})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colID
        '
        Me.colID.Caption = "Id"
        Me.colID.FieldName = "id"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.ReadOnly = True
        '
        'colTitle
        '
        Me.colTitle.Caption = "Folio Fiscal"
        Me.colTitle.FieldName = "Folio Fiscal"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.OptionsColumn.AllowEdit = False
        Me.colTitle.OptionsColumn.ReadOnly = True
        Me.colTitle.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Folio Fiscal", "Todo= {0}")})
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 0
        Me.colTitle.Width = 150
        '
        'colComegBookId
        '
        Me.colComegBookId.Caption = "Serie"
        Me.colComegBookId.FieldName = "filfolioserie"
        Me.colComegBookId.Name = "colComegBookId"
        Me.colComegBookId.OptionsColumn.AllowEdit = False
        Me.colComegBookId.OptionsColumn.ReadOnly = True
        Me.colComegBookId.Visible = True
        Me.colComegBookId.VisibleIndex = 1
        Me.colComegBookId.Width = 93
        '
        'colFolio
        '
        Me.colFolio.Caption = "Folio"
        Me.colFolio.FieldName = "folioserie"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.OptionsColumn.AllowEdit = False
        Me.colFolio.OptionsColumn.ReadOnly = True
        Me.colFolio.Visible = True
        Me.colFolio.VisibleIndex = 2
        Me.colFolio.Width = 97
        '
        'colSerie
        '
        Me.colSerie.Caption = "FolioFiscal"
        Me.colSerie.FieldName = "FolioFiscal"
        Me.colSerie.Name = "colSerie"
        Me.colSerie.OptionsColumn.AllowEdit = False
        Me.colSerie.OptionsColumn.ReadOnly = True
        Me.colSerie.Visible = True
        Me.colSerie.VisibleIndex = 3
        Me.colSerie.Width = 132
        '
        'colCustomerName
        '
        Me.colCustomerName.Caption = "Fecha Comprobante"
        Me.colCustomerName.FieldName = "Fecha Comprobante"
        Me.colCustomerName.Name = "colCustomerName"
        Me.colCustomerName.OptionsColumn.AllowEdit = False
        Me.colCustomerName.OptionsColumn.ReadOnly = True
        Me.colCustomerName.Visible = True
        Me.colCustomerName.VisibleIndex = 4
        Me.colCustomerName.Width = 111
        '
        'colCustomerRFC
        '
        Me.colCustomerRFC.Caption = "Fecha de Timbrado"
        Me.colCustomerRFC.FieldName = "Fecha Factura"
        Me.colCustomerRFC.Name = "colCustomerRFC"
        Me.colCustomerRFC.OptionsColumn.AllowEdit = False
        Me.colCustomerRFC.OptionsColumn.ReadOnly = True
        Me.colCustomerRFC.Visible = True
        Me.colCustomerRFC.VisibleIndex = 5
        Me.colCustomerRFC.Width = 124
        '
        'colDate
        '
        Me.colDate.Caption = "folio"
        Me.colDate.FieldName = "Serie"
        Me.colDate.Name = "colDate"
        Me.colDate.OptionsColumn.AllowEdit = False
        Me.colDate.OptionsColumn.ReadOnly = True
        '
        'colCurrency
        '
        Me.colCurrency.Caption = "Id"
        Me.colCurrency.FieldName = "Id"
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.OptionsColumn.AllowEdit = False
        Me.colCurrency.OptionsColumn.ReadOnly = True
        '
        'colTotal
        '
        Me.colTotal.Caption = "Total"
        Me.colTotal.FieldName = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.OptionsColumn.AllowEdit = False
        Me.colTotal.OptionsColumn.ReadOnly = True
        Me.colTotal.Visible = True
        Me.colTotal.VisibleIndex = 6
        Me.colTotal.Width = 150
        '
        'colUUID
        '
        Me.colUUID.Caption = "Foliofiscal"
        Me.colUUID.FieldName = "Foliofiscal"
        Me.colUUID.Name = "colUUID"
        Me.colUUID.OptionsColumn.AllowEdit = False
        Me.colUUID.OptionsColumn.ReadOnly = True
        Me.colUUID.Visible = True
        Me.colUUID.VisibleIndex = 7
        Me.colUUID.Width = 200
        '
        'colSatStatus
        '
        Me.colSatStatus.Caption = "Estatus SAT"
        Me.colSatStatus.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSatStatus.FieldName = "Orden SAT"
        Me.colSatStatus.Name = "colSatStatus"
        Me.colSatStatus.OptionsColumn.AllowEdit = False
        Me.colSatStatus.OptionsColumn.ReadOnly = True
        Me.colSatStatus.Visible = True
        Me.colSatStatus.VisibleIndex = 8
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = CType(resources.GetObject("RepositoryItemCheckEdit1.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageGrayed = CType(resources.GetObject("RepositoryItemCheckEdit1.ImageOptions.ImageGrayed"), System.Drawing.Image)
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageUnchecked = CType(resources.GetObject("RepositoryItemCheckEdit1.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.InflatableToolbarLayoutControl)
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(809, 31)
        Me.PanelControl3.TabIndex = 4
        '
        'InflatableToolbarLayoutControl
        '
        Me.InflatableToolbarLayoutControl.Controls.Add(Me.SubmitSimpleButton)
        Me.InflatableToolbarLayoutControl.Controls.Add(Me.ToolDateEdit)
        Me.InflatableToolbarLayoutControl.Controls.Add(Me.FromDateEdit)
        Me.InflatableToolbarLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InflatableToolbarLayoutControl.Location = New System.Drawing.Point(2, 2)
        Me.InflatableToolbarLayoutControl.Name = "InflatableToolbarLayoutControl"
        Me.InflatableToolbarLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(512, 645, 650, 400)
        Me.InflatableToolbarLayoutControl.OptionsView.UseDefaultDragAndDropRendering = False
        Me.InflatableToolbarLayoutControl.Root = Me.InflatableToolbarLayoutControlGroup
        Me.InflatableToolbarLayoutControl.Size = New System.Drawing.Size(805, 27)
        Me.InflatableToolbarLayoutControl.TabIndex = 0
        Me.InflatableToolbarLayoutControl.Text = "InflatableToolbarLayoutControl"
        '
        'SubmitSimpleButton
        '
        Me.SubmitSimpleButton.Location = New System.Drawing.Point(557, 2)
        Me.SubmitSimpleButton.Name = "SubmitSimpleButton"
        Me.SubmitSimpleButton.Size = New System.Drawing.Size(76, 22)
        Me.SubmitSimpleButton.StyleController = Me.InflatableToolbarLayoutControl
        Me.SubmitSimpleButton.TabIndex = 6
        Me.SubmitSimpleButton.Text = "Actualizar"
        '
        'ToolDateEdit
        '
        Me.ToolDateEdit.EditValue = Nothing
        Me.ToolDateEdit.Location = New System.Drawing.Point(360, 2)
        Me.ToolDateEdit.MenuManager = Me.RibbonControl
        Me.ToolDateEdit.Name = "ToolDateEdit"
        Me.ToolDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToolDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToolDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ToolDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToolDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ToolDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToolDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.ToolDateEdit.Size = New System.Drawing.Size(193, 20)
        Me.ToolDateEdit.StyleController = Me.InflatableToolbarLayoutControl
        Me.ToolDateEdit.TabIndex = 5
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(88, 2)
        Me.FromDateEdit.MenuManager = Me.RibbonControl
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FromDateEdit.Size = New System.Drawing.Size(192, 20)
        Me.FromDateEdit.StyleController = Me.InflatableToolbarLayoutControl
        Me.FromDateEdit.TabIndex = 4
        '
        'InflatableToolbarLayoutControlGroup
        '
        Me.InflatableToolbarLayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.InflatableToolbarLayoutControlGroup.GroupBordersVisible = False
        Me.InflatableToolbarLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FromDateLayoutControlItem, Me.ToDateLayoutControlItem, Me.ActionLayoutControlItem, Me.EmptySpaceItem5, Me.EmptySpaceItem2})
        Me.InflatableToolbarLayoutControlGroup.Name = "InflatableToolbarLayoutControlGroup"
        Me.InflatableToolbarLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.InflatableToolbarLayoutControlGroup.Size = New System.Drawing.Size(805, 27)
        Me.InflatableToolbarLayoutControlGroup.TextVisible = False
        '
        'FromDateLayoutControlItem
        '
        Me.FromDateLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromDateLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.FromDateLayoutControlItem.Control = Me.FromDateEdit
        Me.FromDateLayoutControlItem.Location = New System.Drawing.Point(10, 0)
        Me.FromDateLayoutControlItem.Name = "FromDateLayoutControlItem"
        Me.FromDateLayoutControlItem.Size = New System.Drawing.Size(272, 27)
        Me.FromDateLayoutControlItem.Text = "Al corte del:"
        Me.FromDateLayoutControlItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'ToDateLayoutControlItem
        '
        Me.ToDateLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDateLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.ToDateLayoutControlItem.Control = Me.ToolDateEdit
        Me.ToDateLayoutControlItem.Location = New System.Drawing.Point(282, 0)
        Me.ToDateLayoutControlItem.Name = "ToDateLayoutControlItem"
        Me.ToDateLayoutControlItem.Size = New System.Drawing.Size(273, 27)
        Me.ToDateLayoutControlItem.Text = "Del corte anterior:"
        Me.ToDateLayoutControlItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'ActionLayoutControlItem
        '
        Me.ActionLayoutControlItem.Control = Me.SubmitSimpleButton
        Me.ActionLayoutControlItem.Location = New System.Drawing.Point(555, 0)
        Me.ActionLayoutControlItem.Name = "ActionLayoutControlItem"
        Me.ActionLayoutControlItem.Size = New System.Drawing.Size(80, 27)
        Me.ActionLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(635, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(170, 27)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BarAndDockingControllerMechanicsLayoutControlItem1, Me.BarAndDockingControllerLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(813, 438)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BarAndDockingControllerMechanicsLayoutControlItem1
        '
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.Control = Me.PanelControl3
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.Name = "BarAndDockingControllerMechanicsLayoutControlItem1"
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.Size = New System.Drawing.Size(813, 35)
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BarAndDockingControllerMechanicsLayoutControlItem1.TextVisible = False
        '
        'BarAndDockingControllerLayoutControlItem2
        '
        Me.BarAndDockingControllerLayoutControlItem2.Control = Me.GridControl1
        Me.BarAndDockingControllerLayoutControlItem2.Location = New System.Drawing.Point(0, 35)
        Me.BarAndDockingControllerLayoutControlItem2.Name = "BarAndDockingControllerLayoutControlItem2"
        Me.BarAndDockingControllerLayoutControlItem2.Size = New System.Drawing.Size(813, 403)
        Me.BarAndDockingControllerLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BarAndDockingControllerLayoutControlItem2.TextVisible = False
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.AddPagoButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPage1"
        '
        'AddPagoButtonItem
        '
        Me.AddPagoButtonItem.Caption = "Timbrar Pagos"
        Me.AddPagoButtonItem.Id = 10
        Me.AddPagoButtonItem.ImageOptions.LargeImageIndex = 2
        Me.AddPagoButtonItem.Name = "AddPagoButtonItem"
        Me.AddPagoButtonItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'LargeImageCollection
        '
        Me.LargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImageCollection.ImageStream = CType(resources.GetObject("LargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImageCollection.Images.SetKeyName(0, "Cliente.png")
        Me.LargeImageCollection.Images.SetKeyName(1, "2015-11-27_18-21-18.png")
        Me.LargeImageCollection.Images.SetKeyName(2, "coins.png")
        Me.LargeImageCollection.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Replace32x32, "Replace32x32", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 3)
        Me.LargeImageCollection.Images.SetKeyName(3, "Replace32x32")
        Me.LargeImageCollection.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Refresh32x32, "Refresh32x32", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 4)
        Me.LargeImageCollection.Images.SetKeyName(4, "Refresh32x32")
        Me.LargeImageCollection.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Copy32x32, "Copy32x32", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 5)
        Me.LargeImageCollection.Images.SetKeyName(5, "Copy32x32")
        Me.LargeImageCollection.InsertImage(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Add32x32, "Add32x32", GetType(Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources), 6)
        Me.LargeImageCollection.Images.SetKeyName(6, "Add32x32")
        '
        'WaitFormSplashScreenManager1
        '
        Me.WaitFormSplashScreenManager1.ClosingDelay = 500
        '
        'xFEC1000110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 599)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XFEC1000110"
        Me.Text = "Listado de Comprobantes con Complemento de Pago Pendientes de TImbrar"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.InflatableToolbarLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InflatableToolbarLayoutControl.ResumeLayout(False)
        CType(Me.ToolDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InflatableToolbarLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingControllerMechanicsLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingControllerLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AddPagoButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarAndDockingControllerMechanicsLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarAndDockingControllerLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InflatableToolbarLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SubmitSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents InflatableToolbarLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FromDateLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToDateLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComegBookId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomerRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WaitFormSplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colSatStatus As DevExpress.XtraGrid.Columns.GridColumn
End Class
