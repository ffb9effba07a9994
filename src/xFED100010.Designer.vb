Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports LORVAVEX.MINETRA.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFED100010
    Inherits eBookGeneralRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFED100010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgGeneral = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.tsbAgregar = New DevExpress.XtraBars.BarButtonItem()
        Me.tbsModificar = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbEliminar = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.viewList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tsbAgregar, Me.tbsModificar, Me.tsbEliminar})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(778, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(778, 421)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "volver2.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Excel.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "add.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "remove.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "editar.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgGeneral})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones"
        '
        'rpgGeneral
        '
        Me.rpgGeneral.ItemLinks.Add(Me.tsbAgregar)
        Me.rpgGeneral.ItemLinks.Add(Me.tbsModificar)
        Me.rpgGeneral.ItemLinks.Add(Me.tsbEliminar)
        Me.rpgGeneral.Name = "rpgGeneral"
        Me.rpgGeneral.Text = "Acciones"
        '
        'tsbAgregar
        '
        Me.tsbAgregar.Caption = "Agregar"
        Me.tsbAgregar.Id = 9
        Me.tsbAgregar.ImageOptions.LargeImageIndex = 2
        Me.tsbAgregar.Name = "tsbAgregar"
        '
        'tbsModificar
        '
        Me.tbsModificar.Caption = "Modificar"
        Me.tbsModificar.Id = 10
        Me.tbsModificar.ImageOptions.LargeImageIndex = 4
        Me.tbsModificar.Name = "tbsModificar"
        '
        'tsbEliminar
        '
        Me.tsbEliminar.Caption = "Eliminar"
        Me.tsbEliminar.Id = 11
        Me.tsbEliminar.ImageOptions.LargeImageIndex = 3
        Me.tsbEliminar.Name = "tsbEliminar"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdList)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(588, 272, 650, 400)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(778, 421)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdList
        '
        Me.grdList.Location = New System.Drawing.Point(12, 12)
        Me.grdList.MainView = Me.viewList
        Me.grdList.MenuManager = Me.RibbonControl
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.grdList.Size = New System.Drawing.Size(754, 397)
        Me.grdList.TabIndex = 4
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewList})
        '
        'viewList
        '
        Me.viewList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColStatus, Me.ColDescription, Me.ColCode, Me.GridColumn2, Me.GridColumn1, Me.GridColumn3})
        Me.viewList.GridControl = Me.grdList
        Me.viewList.Name = "viewList"
        Me.viewList.OptionsSelection.MultiSelect = True
        Me.viewList.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.viewList.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = True
        Me.viewList.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewList.OptionsView.ShowFooter = True
        Me.viewList.OptionsView.ShowGroupPanel = False
        '
        'ColStatus
        '
        Me.ColStatus.Caption = "Id"
        Me.ColStatus.FieldName = "Id"
        Me.ColStatus.Name = "ColStatus"
        Me.ColStatus.OptionsColumn.AllowEdit = False
        Me.ColStatus.OptionsColumn.ReadOnly = True
        Me.ColStatus.Visible = True
        Me.ColStatus.VisibleIndex = 1
        '
        'ColDescription
        '
        Me.ColDescription.Caption = "Clave De Unidad"
        Me.ColDescription.FieldName = "ClaveDeUnidad"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.OptionsColumn.AllowEdit = False
        Me.ColDescription.OptionsColumn.ReadOnly = True
        Me.ColDescription.Visible = True
        Me.ColDescription.VisibleIndex = 2
        '
        'ColCode
        '
        Me.ColCode.Caption = "Identificacion"
        Me.ColCode.FieldName = "Identificacion"
        Me.ColCode.Name = "ColCode"
        Me.ColCode.OptionsColumn.AllowEdit = False
        Me.ColCode.OptionsColumn.ReadOnly = True
        Me.ColCode.Visible = True
        Me.ColCode.VisibleIndex = 3
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Precio"
        Me.GridColumn2.DisplayFormat.FormatString = "c2"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "ValorUnitario"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Importe"
        Me.GridColumn1.DisplayFormat.FormatString = "c2"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "Importe"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 5
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Con Complemento"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn3.FieldName = "TieneComplemento"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 6
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.tick
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Delete16
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = "X"
        Me.RepositoryItemCheckEdit1.ValueUnchecked = ""
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(778, 421)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdList
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(758, 401)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "cfdi32.png")
        Me.ImageCollection1.Images.SetKeyName(1, "OpenInExcel.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Add32.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Delete32.png")
        Me.ImageCollection1.Images.SetKeyName(4, "Modify32.png")
        '
        'xFED100010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 582)
        Me.Name = "xFED100010"
        Me.Text = "Cuenta De Terceros"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tsbAgregar As BarButtonItem
    Friend WithEvents tbsModificar As BarButtonItem
    Friend WithEvents RibbonPage1 As RibbonPage
    Friend WithEvents rpgGeneral As RibbonPageGroup
    Friend WithEvents tsbEliminar As BarButtonItem
    Friend WithEvents LayoutControl1 As LayoutControl
    Friend WithEvents Root As LayoutControlGroup
    Friend WithEvents grdList As GridControl
    Friend WithEvents viewList As GridView
    Friend WithEvents LayoutControlItem1 As LayoutControlItem
    Friend WithEvents ColDescription As GridColumn
    Friend WithEvents ColCode As GridColumn
    Friend WithEvents GridColumn1 As GridColumn
    Friend WithEvents ColStatus As GridColumn
    Friend WithEvents GridColumn2 As GridColumn
    Friend WithEvents ImageCollection1 As ImageCollection
    Friend WithEvents GridColumn3 As GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As RepositoryItemCheckEdit
End Class
