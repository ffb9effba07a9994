<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC760010
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC760010))
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarEditItemStartDate = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEditStartDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarEditItemEndDate = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEditEndDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.LiniciosButton = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.TerminarButton = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.ReportItem = New DevExpress.XtraBars.BarStaticItem()
        Me.VersionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.UserIdentifierItem = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.CheckButtonAgruparPorResultados = New DevExpress.XtraEditors.CheckButton()
        Me.ShowFindPanelButton = New DevExpress.XtraEditors.CheckButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clDescripcion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEstatus2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEstatus1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnRedondeoImportes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCertificado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnResultado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFechaFacGenerada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFacGenerada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEsRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDescripcion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColumnClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditStartDate.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEditEndDate.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "important-animated-icon.gif")
        Me.ImageCollection.Images.SetKeyName(1, "achtung.gif")
        Me.ImageCollection.Images.SetKeyName(2, "warning-animated-icon.gif")
        Me.ImageCollection.Images.SetKeyName(3, "printer_info.png")
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection1
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LiniciosButton, Me.TerminarButton, Me.BarEditItemStartDate, Me.BarEditItemEndDate, Me.ReportItem, Me.VersionItem, Me.UserIdentifierItem})
        Me.BarManager.LargeImages = Me.ImageCollection
        Me.BarManager.MaxItemId = 8
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEditStartDate, Me.RepositoryItemPopupContainerEditEndDate})
        Me.BarManager.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemStartDate), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemEndDate), New DevExpress.XtraBars.LinkPersistInfo(Me.LiniciosButton), New DevExpress.XtraBars.LinkPersistInfo(Me.TerminarButton)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarEditItemStartDate
        '
        Me.BarEditItemStartDate.Caption = "Inicio:"
        Me.BarEditItemStartDate.Edit = Me.RepositoryItemPopupContainerEditStartDate
        Me.BarEditItemStartDate.Id = 3
        Me.BarEditItemStartDate.Name = "BarEditItemStartDate"
        Me.BarEditItemStartDate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarEditItemStartDate.Width = 81
        '
        'RepositoryItemPopupContainerEditStartDate
        '
        Me.RepositoryItemPopupContainerEditStartDate.AutoHeight = False
        Me.RepositoryItemPopupContainerEditStartDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEditStartDate.Name = "RepositoryItemPopupContainerEditStartDate"
        Me.RepositoryItemPopupContainerEditStartDate.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'BarEditItemEndDate
        '
        Me.BarEditItemEndDate.Caption = "Fin:"
        Me.BarEditItemEndDate.Edit = Me.RepositoryItemPopupContainerEditEndDate
        Me.BarEditItemEndDate.Id = 4
        Me.BarEditItemEndDate.Name = "BarEditItemEndDate"
        Me.BarEditItemEndDate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarEditItemEndDate.Width = 85
        '
        'RepositoryItemPopupContainerEditEndDate
        '
        Me.RepositoryItemPopupContainerEditEndDate.AutoHeight = False
        Me.RepositoryItemPopupContainerEditEndDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEditEndDate.Name = "RepositoryItemPopupContainerEditEndDate"
        Me.RepositoryItemPopupContainerEditEndDate.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'LiniciosButton
        '
        Me.LiniciosButton.Caption = "&Buscar"
        Me.LiniciosButton.Id = 0
        Me.LiniciosButton.LargeImageIndex = 3
        Me.LiniciosButton.Name = "LiniciosButton"
        '
        'TerminarButton
        '
        Me.TerminarButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TerminarButton.Caption = "&Terminar"
        Me.TerminarButton.Id = 1
        Me.TerminarButton.LargeImageIndex = 2
        Me.TerminarButton.Name = "TerminarButton"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status Bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.VersionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UserIdentifierItem)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status Bar"
        '
        'ReportItem
        '
        Me.ReportItem.Caption = "ReportItem"
        Me.ReportItem.Id = 5
        Me.ReportItem.ImageIndex = 2
        Me.ReportItem.Name = "ReportItem"
        Me.ReportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ReportItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'VersionItem
        '
        Me.VersionItem.Caption = "VersionItem"
        Me.VersionItem.Id = 6
        Me.VersionItem.Name = "VersionItem"
        Me.VersionItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'UserIdentifierItem
        '
        Me.UserIdentifierItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.UserIdentifierItem.Caption = "UserIdentifierItem"
        Me.UserIdentifierItem.Id = 7
        Me.UserIdentifierItem.ImageIndex = 3
        Me.UserIdentifierItem.Name = "UserIdentifierItem"
        Me.UserIdentifierItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.UserIdentifierItem.TextAlignment = System.Drawing.StringAlignment.Near
        Me.UserIdentifierItem.Width = 32
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(752, 63)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 428)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(752, 31)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 63)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 365)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(752, 63)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 365)
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Add_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "search.png")
        Me.ImageCollection1.Images.SetKeyName(2, "search_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(3, "delete.png")
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.CheckButtonAgruparPorResultados)
        Me.PanelControl.Controls.Add(Me.ShowFindPanelButton)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl.Location = New System.Drawing.Point(0, 63)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(752, 37)
        Me.PanelControl.TabIndex = 4
        '
        'CheckButtonAgruparPorResultados
        '
        Me.CheckButtonAgruparPorResultados.ImageIndex = 1
        Me.CheckButtonAgruparPorResultados.ImageList = Me.ImageCollection1
        Me.CheckButtonAgruparPorResultados.Location = New System.Drawing.Point(118, 5)
        Me.CheckButtonAgruparPorResultados.Name = "CheckButtonAgruparPorResultados"
        Me.CheckButtonAgruparPorResultados.Size = New System.Drawing.Size(71, 25)
        Me.CheckButtonAgruparPorResultados.TabIndex = 1
        Me.CheckButtonAgruparPorResultados.Text = "Errores"
        '
        'ShowFindPanelButton
        '
        Me.ShowFindPanelButton.ImageIndex = 0
        Me.ShowFindPanelButton.ImageList = Me.ImageCollection1
        Me.ShowFindPanelButton.Location = New System.Drawing.Point(5, 6)
        Me.ShowFindPanelButton.Name = "ShowFindPanelButton"
        Me.ShowFindPanelButton.Size = New System.Drawing.Size(107, 25)
        Me.ShowFindPanelButton.TabIndex = 0
        Me.ShowFindPanelButton.Text = "Buscar..."
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 100)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.MenuManager = Me.BarManager
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl.Size = New System.Drawing.Size(752, 328)
        Me.GridControl.TabIndex = 5
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clDescripcion, Me.GridColumnEstatus2, Me.GridColumnEstatus1, Me.GridColumnRedondeoImportes, Me.GridColumnCertificado, Me.GridColumnResultado, Me.GridColumnFechaFacGenerada, Me.GridColumnFacGenerada, Me.GridColumnEsRFC, Me.ColumnDescripcion, Me.ColumnClientCode})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'clDescripcion
        '
        Me.clDescripcion.Caption = "Clave del cliente"
        Me.clDescripcion.FieldName = "CVE_INTERFAZ"
        Me.clDescripcion.Name = "clDescripcion"
        Me.clDescripcion.OptionsColumn.AllowEdit = False
        Me.clDescripcion.OptionsColumn.ReadOnly = True
        Me.clDescripcion.Visible = True
        Me.clDescripcion.VisibleIndex = 0
        '
        'GridColumnEstatus2
        '
        Me.GridColumnEstatus2.Caption = "Descripción"
        Me.GridColumnEstatus2.FieldName = "DESCRIPCION_MSG"
        Me.GridColumnEstatus2.Name = "GridColumnEstatus2"
        Me.GridColumnEstatus2.OptionsColumn.AllowEdit = False
        Me.GridColumnEstatus2.OptionsColumn.ReadOnly = True
        Me.GridColumnEstatus2.Visible = True
        Me.GridColumnEstatus2.VisibleIndex = 1
        '
        'GridColumnEstatus1
        '
        Me.GridColumnEstatus1.Caption = "Estatus"
        Me.GridColumnEstatus1.FieldName = "TIPO_ESTATUS"
        Me.GridColumnEstatus1.Name = "GridColumnEstatus1"
        Me.GridColumnEstatus1.OptionsColumn.AllowEdit = False
        Me.GridColumnEstatus1.OptionsColumn.ReadOnly = True
        Me.GridColumnEstatus1.Visible = True
        Me.GridColumnEstatus1.VisibleIndex = 2
        '
        'GridColumnRedondeoImportes
        '
        Me.GridColumnRedondeoImportes.Caption = "Redondeo Importes"
        Me.GridColumnRedondeoImportes.FieldName = "C_REDONDEO_IMPORTES"
        Me.GridColumnRedondeoImportes.Name = "GridColumnRedondeoImportes"
        Me.GridColumnRedondeoImportes.OptionsColumn.AllowEdit = False
        Me.GridColumnRedondeoImportes.OptionsColumn.ReadOnly = True
        Me.GridColumnRedondeoImportes.Visible = True
        Me.GridColumnRedondeoImportes.VisibleIndex = 3
        '
        'GridColumnCertificado
        '
        Me.GridColumnCertificado.Caption = "Certificado"
        Me.GridColumnCertificado.FieldName = "CERTIFICADO"
        Me.GridColumnCertificado.Name = "GridColumnCertificado"
        Me.GridColumnCertificado.OptionsColumn.AllowEdit = False
        Me.GridColumnCertificado.OptionsColumn.ReadOnly = True
        Me.GridColumnCertificado.Visible = True
        Me.GridColumnCertificado.VisibleIndex = 4
        '
        'GridColumnResultado
        '
        Me.GridColumnResultado.Caption = "F_FACTURA"
        Me.GridColumnResultado.FieldName = "F_FACTURA"
        Me.GridColumnResultado.Name = "GridColumnResultado"
        Me.GridColumnResultado.OptionsColumn.AllowEdit = False
        Me.GridColumnResultado.OptionsColumn.ReadOnly = True
        Me.GridColumnResultado.Visible = True
        Me.GridColumnResultado.VisibleIndex = 5
        '
        'GridColumnFechaFacGenerada
        '
        Me.GridColumnFechaFacGenerada.Caption = "FC_CREACION"
        Me.GridColumnFechaFacGenerada.FieldName = "FC_CREACION"
        Me.GridColumnFechaFacGenerada.Name = "GridColumnFechaFacGenerada"
        Me.GridColumnFechaFacGenerada.OptionsColumn.AllowEdit = False
        Me.GridColumnFechaFacGenerada.OptionsColumn.ReadOnly = True
        Me.GridColumnFechaFacGenerada.Visible = True
        Me.GridColumnFechaFacGenerada.VisibleIndex = 6
        '
        'GridColumnFacGenerada
        '
        Me.GridColumnFacGenerada.Caption = "Factura generada"
        Me.GridColumnFacGenerada.FieldName = "C_FACT_GENERADA"
        Me.GridColumnFacGenerada.Name = "GridColumnFacGenerada"
        Me.GridColumnFacGenerada.OptionsColumn.AllowEdit = False
        Me.GridColumnFacGenerada.OptionsColumn.ReadOnly = True
        Me.GridColumnFacGenerada.Visible = True
        Me.GridColumnFacGenerada.VisibleIndex = 7
        '
        'GridColumnEsRFC
        '
        Me.GridColumnEsRFC.Caption = "Es RFC"
        Me.GridColumnEsRFC.FieldName = "ES_RFC"
        Me.GridColumnEsRFC.Name = "GridColumnEsRFC"
        Me.GridColumnEsRFC.OptionsColumn.AllowEdit = False
        Me.GridColumnEsRFC.OptionsColumn.ReadOnly = True
        Me.GridColumnEsRFC.Visible = True
        Me.GridColumnEsRFC.VisibleIndex = 8
        '
        'ColumnDescripcion
        '
        Me.ColumnDescripcion.Caption = "Descripción"
        Me.ColumnDescripcion.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColumnDescripcion.FieldName = "ES_PAGO"
        Me.ColumnDescripcion.Name = "ColumnDescripcion"
        Me.ColumnDescripcion.OptionsColumn.AllowEdit = False
        Me.ColumnDescripcion.OptionsColumn.ReadOnly = True
        Me.ColumnDescripcion.Visible = True
        Me.ColumnDescripcion.VisibleIndex = 9
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 3
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.CheckedRightGreen
        '
        'ColumnClientCode
        '
        Me.ColumnClientCode.Caption = "Código del Cliente"
        Me.ColumnClientCode.FieldName = "C_CLIENTE"
        Me.ColumnClientCode.Name = "ColumnClientCode"
        Me.ColumnClientCode.OptionsColumn.AllowEdit = False
        Me.ColumnClientCode.OptionsColumn.ReadOnly = True
        Me.ColumnClientCode.Visible = True
        Me.ColumnClientCode.VisibleIndex = 10
        '
        'xFEC760010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 459)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEC760010"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Facturas"
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditStartDate.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditEndDate.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEditEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents LiniciosButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents TerminarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ShowFindPanelButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BarEditItemStartDate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEditStartDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarEditItemEndDate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEditEndDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents CheckButtonAgruparPorResultados As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ReportItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents VersionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents UserIdentifierItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridColumnEstatus2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEstatus1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnRedondeoImportes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCertificado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnResultado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFechaFacGenerada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFacGenerada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEsRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents clDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnClientCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
