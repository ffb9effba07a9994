<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraImportCFDGrid
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ValidatedFilesGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ValidateFilesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountingBookIdGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SubsidiaryGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ControlForConcurrentAccountGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FamadGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AlreadyUploadedRepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.UseNewVersionGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AlreadyUploadedRepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ExistGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UseNewVersionRepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.IsValidGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UseNewVersionRepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.UseNewVersionGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExistRepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.IsUsedGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExistRepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.EmisorGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsValidRepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ConcepParamsGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.IssueDateGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VoucherTypeGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PostingDateGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HaveFilesGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OriginGridColumnEx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountingDataGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CanceledXmlGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CanceledPdfGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCanceledGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCanceledRepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PostSameDocumentGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraDataGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.AccountingDataVGridControl = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.IsCancelledCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CanceledXMLCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CanceledPdfCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.IsUsedCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.XXcheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.XXcheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.XXcheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.IssueDateTimeEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.ControlForConcurrentAccountEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.FamadEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.UseMetadataValueEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.ExistEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.IsValidEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.UseNewVersionEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.IsUsedEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.RfcEmisorEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.OverviewParamsEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.IssueDateEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.TotalEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.VoucherTypeEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.CurrencyCodeEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.PostingDateEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.HaveFilesEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.OriginEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.AccountingDataEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.CanceledXmlEditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        CType(Me.ValidatedFilesGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidateFilesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlreadyUploadedRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlreadyUploadedRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseNewVersionRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseNewVersionRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExistRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExistRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsValidRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsCanceledRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountingDataVGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsCancelledCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CanceledXMLCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CanceledPdfCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsUsedCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XXcheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XXcheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XXcheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ValidatedFilesGridControl
        '
        Me.ValidatedFilesGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValidatedFilesGridControl.Location = New System.Drawing.Point(0, 0)
        Me.ValidatedFilesGridControl.MainView = Me.ValidateFilesGridView
        Me.ValidatedFilesGridControl.Name = "ValidatedFilesGridControl"
        Me.ValidatedFilesGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.AlreadyUploadedRepositoryItemCheckEdit, Me.AlreadyUploadedRepositoryItemCheckEdit1, Me.UseNewVersionRepositoryItemCheckEdit, Me.UseNewVersionRepositoryItemCheckEdit1, Me.ExistRepositoryItemCheckEdit, Me.ExistRepositoryItemCheckEdit1, Me.IsValidRepositoryItemCheckEdit, Me.IsCanceledRepositoryItemCheckEdit, Me.RepositoryItemMemoEdit1})
        Me.ValidatedFilesGridControl.Size = New System.Drawing.Size(631, 281)
        Me.ValidatedFilesGridControl.TabIndex = 8
        Me.ValidatedFilesGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ValidateFilesGridView})
        '
        'ValidateFilesGridView
        '
        Me.ValidateFilesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.AccountingBookIdGridColumn, Me.SubsidiaryGridColumn, Me.ControlForConcurrentAccountGridColumn, Me.FamadGridColumn, Me.UseNewVersionGridColumn, Me.ExistGridColumn, Me.IsValidGridColumn, Me.UseNewVersionGridColumnEx, Me.IsUsedGridColumn, Me.EmisorGridColumnEx, Me.ConcepParamsGridColumn, Me.IssueDateGridColumnEx, Me.FolioGridColumn, Me.TotalGridColumn, Me.VoucherTypeGridColumnEx, Me.CurrencyGridColumnEx, Me.PostingDateGridColumnEx, Me.HaveFilesGridColumnEx, Me.OriginGridColumnEx, Me.AccountingDataGridColumn, Me.CanceledXmlGridColumn, Me.CanceledPdfGridColumn, Me.IsCanceledGridColumn, Me.PostSameDocumentGridColumn, Me.ExtraDataGridColumn})
        Me.ValidateFilesGridView.GridControl = Me.ValidatedFilesGridControl
        Me.ValidateFilesGridView.Name = "ValidateFilesGridView"
        Me.ValidateFilesGridView.OptionsView.ColumnAutoWidth = False
        Me.ValidateFilesGridView.OptionsView.RowAutoHeight = True
        Me.ValidateFilesGridView.OptionsView.ShowFooter = True
        Me.ValidateFilesGridView.OptionsView.ShowGroupPanel = False
        Me.ValidateFilesGridView.OptionsView.ShowPreview = True
        Me.ValidateFilesGridView.PreviewFieldName = "OverviewParams"
        '
        'AccountingBookIdGridColumn
        '
        Me.AccountingBookIdGridColumn.Caption = "Id Libro"
        Me.AccountingBookIdGridColumn.FieldName = "AccountingBookId"
        Me.AccountingBookIdGridColumn.Name = "AccountingBookIdGridColumn"
        Me.AccountingBookIdGridColumn.OptionsColumn.AllowEdit = False
        Me.AccountingBookIdGridColumn.OptionsColumn.AllowFocus = False
        Me.AccountingBookIdGridColumn.OptionsColumn.ReadOnly = True
        '
        'SubsidiaryGridColumn
        '
        Me.SubsidiaryGridColumn.Caption = "No. Archivo"
        Me.SubsidiaryGridColumn.FieldName = "Subsidiary"
        Me.SubsidiaryGridColumn.Name = "SubsidiaryGridColumn"
        Me.SubsidiaryGridColumn.OptionsColumn.AllowEdit = False
        Me.SubsidiaryGridColumn.OptionsColumn.AllowFocus = False
        Me.SubsidiaryGridColumn.OptionsColumn.ReadOnly = True
        Me.SubsidiaryGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Subsidiary", "{0}")})
        Me.SubsidiaryGridColumn.Width = 323
        '
        'ControlForConcurrentAccountGridColumn
        '
        Me.ControlForConcurrentAccountGridColumn.Caption = "Cur.Account"
        Me.ControlForConcurrentAccountGridColumn.FieldName = "ControlForConcurrentAccount"
        Me.ControlForConcurrentAccountGridColumn.Name = "ControlForConcurrentAccountGridColumn"
        Me.ControlForConcurrentAccountGridColumn.OptionsColumn.AllowEdit = False
        Me.ControlForConcurrentAccountGridColumn.OptionsColumn.AllowFocus = False
        Me.ControlForConcurrentAccountGridColumn.OptionsColumn.ReadOnly = True
        Me.ControlForConcurrentAccountGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ControlForConcurrentAccount", "{0}")})
        Me.ControlForConcurrentAccountGridColumn.Visible = True
        Me.ControlForConcurrentAccountGridColumn.VisibleIndex = 0
        Me.ControlForConcurrentAccountGridColumn.Width = 100
        '
        'FamadGridColumn
        '
        Me.FamadGridColumn.Caption = "Familia"
        Me.FamadGridColumn.ColumnEdit = Me.AlreadyUploadedRepositoryItemCheckEdit
        Me.FamadGridColumn.FieldName = "Famad"
        Me.FamadGridColumn.Name = "FamadGridColumn"
        Me.FamadGridColumn.OptionsColumn.AllowEdit = False
        Me.FamadGridColumn.OptionsColumn.AllowFocus = False
        Me.FamadGridColumn.OptionsColumn.ReadOnly = True
        Me.FamadGridColumn.Visible = True
        Me.FamadGridColumn.VisibleIndex = 2
        Me.FamadGridColumn.Width = 58
        '
        'AlreadyUploadedRepositoryItemCheckEdit
        '
        Me.AlreadyUploadedRepositoryItemCheckEdit.AutoHeight = False
        Me.AlreadyUploadedRepositoryItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.AlreadyUploadedRepositoryItemCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.AlreadyUploadedRepositoryItemCheckEdit.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.AlreadyUploadedRepositoryItemCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.AlreadyUploadedRepositoryItemCheckEdit.Name = "AlreadyUploadedRepositoryItemCheckEdit"
        '
        'UseNewVersionGridColumn
        '
        Me.UseNewVersionGridColumn.Caption = "Meta-Data"
        Me.UseNewVersionGridColumn.ColumnEdit = Me.AlreadyUploadedRepositoryItemCheckEdit1
        Me.UseNewVersionGridColumn.FieldName = "UseMetadataValue"
        Me.UseNewVersionGridColumn.Name = "UseNewVersionGridColumn"
        Me.UseNewVersionGridColumn.OptionsColumn.AllowEdit = False
        Me.UseNewVersionGridColumn.OptionsColumn.AllowFocus = False
        Me.UseNewVersionGridColumn.OptionsColumn.ReadOnly = True
        Me.UseNewVersionGridColumn.Visible = True
        Me.UseNewVersionGridColumn.VisibleIndex = 3
        Me.UseNewVersionGridColumn.Width = 58
        '
        'AlreadyUploadedRepositoryItemCheckEdit1
        '
        Me.AlreadyUploadedRepositoryItemCheckEdit1.AutoHeight = False
        Me.AlreadyUploadedRepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.AlreadyUploadedRepositoryItemCheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.AlreadyUploadedRepositoryItemCheckEdit1.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.AlreadyUploadedRepositoryItemCheckEdit1.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.AlreadyUploadedRepositoryItemCheckEdit1.Name = "AlreadyUploadedRepositoryItemCheckEdit1"
        '
        'ExistGridColumn
        '
        Me.ExistGridColumn.Caption = "Existente"
        Me.ExistGridColumn.ColumnEdit = Me.UseNewVersionRepositoryItemCheckEdit
        Me.ExistGridColumn.FieldName = "Exist"
        Me.ExistGridColumn.Name = "ExistGridColumn"
        Me.ExistGridColumn.OptionsColumn.AllowEdit = False
        Me.ExistGridColumn.OptionsColumn.AllowFocus = False
        Me.ExistGridColumn.OptionsColumn.ReadOnly = True
        Me.ExistGridColumn.Visible = True
        Me.ExistGridColumn.VisibleIndex = 4
        Me.ExistGridColumn.Width = 58
        '
        'UseNewVersionRepositoryItemCheckEdit
        '
        Me.UseNewVersionRepositoryItemCheckEdit.AutoHeight = False
        Me.UseNewVersionRepositoryItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.UseNewVersionRepositoryItemCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.UseNewVersionRepositoryItemCheckEdit.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.UseNewVersionRepositoryItemCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.UseNewVersionRepositoryItemCheckEdit.Name = "UseNewVersionRepositoryItemCheckEdit"
        '
        'IsValidGridColumn
        '
        Me.IsValidGridColumn.Caption = "IsValid"
        Me.IsValidGridColumn.ColumnEdit = Me.UseNewVersionRepositoryItemCheckEdit1
        Me.IsValidGridColumn.FieldName = "IsValid"
        Me.IsValidGridColumn.Name = "IsValidGridColumn"
        Me.IsValidGridColumn.OptionsColumn.AllowEdit = False
        Me.IsValidGridColumn.OptionsColumn.AllowFocus = False
        Me.IsValidGridColumn.OptionsColumn.ReadOnly = True
        Me.IsValidGridColumn.Visible = True
        Me.IsValidGridColumn.VisibleIndex = 5
        Me.IsValidGridColumn.Width = 58
        '
        'UseNewVersionRepositoryItemCheckEdit1
        '
        Me.UseNewVersionRepositoryItemCheckEdit1.AutoHeight = False
        Me.UseNewVersionRepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.UseNewVersionRepositoryItemCheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.UseNewVersionRepositoryItemCheckEdit1.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.UseNewVersionRepositoryItemCheckEdit1.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.UseNewVersionRepositoryItemCheckEdit1.Name = "UseNewVersionRepositoryItemCheckEdit1"
        '
        'UseNewVersionGridColumnEx
        '
        Me.UseNewVersionGridColumnEx.Caption = "Meta-Dta"
        Me.UseNewVersionGridColumnEx.ColumnEdit = Me.ExistRepositoryItemCheckEdit
        Me.UseNewVersionGridColumnEx.FieldName = "UseNewVersion"
        Me.UseNewVersionGridColumnEx.Name = "UseNewVersionGridColumnEx"
        Me.UseNewVersionGridColumnEx.OptionsColumn.AllowEdit = False
        Me.UseNewVersionGridColumnEx.OptionsColumn.AllowFocus = False
        Me.UseNewVersionGridColumnEx.OptionsColumn.ReadOnly = True
        Me.UseNewVersionGridColumnEx.Visible = True
        Me.UseNewVersionGridColumnEx.VisibleIndex = 6
        Me.UseNewVersionGridColumnEx.Width = 58
        '
        'ExistRepositoryItemCheckEdit
        '
        Me.ExistRepositoryItemCheckEdit.AutoHeight = False
        Me.ExistRepositoryItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ExistRepositoryItemCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.ExistRepositoryItemCheckEdit.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.ExistRepositoryItemCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.ExistRepositoryItemCheckEdit.Name = "ExistRepositoryItemCheckEdit"
        '
        'IsUsedGridColumn
        '
        Me.IsUsedGridColumn.Caption = "IsUsed"
        Me.IsUsedGridColumn.ColumnEdit = Me.ExistRepositoryItemCheckEdit1
        Me.IsUsedGridColumn.FieldName = "IsUsed"
        Me.IsUsedGridColumn.Name = "IsUsedGridColumn"
        Me.IsUsedGridColumn.OptionsColumn.AllowEdit = False
        Me.IsUsedGridColumn.OptionsColumn.AllowFocus = False
        Me.IsUsedGridColumn.OptionsColumn.ReadOnly = True
        Me.IsUsedGridColumn.Visible = True
        Me.IsUsedGridColumn.VisibleIndex = 7
        Me.IsUsedGridColumn.Width = 58
        '
        'ExistRepositoryItemCheckEdit1
        '
        Me.ExistRepositoryItemCheckEdit1.AutoHeight = False
        Me.ExistRepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ExistRepositoryItemCheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.ExistRepositoryItemCheckEdit1.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.ExistRepositoryItemCheckEdit1.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.ExistRepositoryItemCheckEdit1.Name = "ExistRepositoryItemCheckEdit1"
        '
        'EmisorGridColumnEx
        '
        Me.EmisorGridColumnEx.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EmisorGridColumnEx.AppearanceCell.Options.UseBackColor = True
        Me.EmisorGridColumnEx.Caption = "RFC Emisor"
        Me.EmisorGridColumnEx.ColumnEdit = Me.IsValidRepositoryItemCheckEdit
        Me.EmisorGridColumnEx.FieldName = "Emisor"
        Me.EmisorGridColumnEx.MaxWidth = 60
        Me.EmisorGridColumnEx.MinWidth = 60
        Me.EmisorGridColumnEx.Name = "EmisorGridColumnEx"
        Me.EmisorGridColumnEx.OptionsColumn.AllowEdit = False
        Me.EmisorGridColumnEx.OptionsColumn.AllowFocus = False
        Me.EmisorGridColumnEx.OptionsColumn.ReadOnly = True
        Me.EmisorGridColumnEx.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Emisor", "{0:n0}")})
        Me.EmisorGridColumnEx.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.EmisorGridColumnEx.Visible = True
        Me.EmisorGridColumnEx.VisibleIndex = 8
        Me.EmisorGridColumnEx.Width = 60
        '
        'IsValidRepositoryItemCheckEdit
        '
        Me.IsValidRepositoryItemCheckEdit.AutoHeight = False
        Me.IsValidRepositoryItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.IsValidRepositoryItemCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.IsValidRepositoryItemCheckEdit.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.IsValidRepositoryItemCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.IsValidRepositoryItemCheckEdit.Name = "IsValidRepositoryItemCheckEdit"
        '
        'ConcepParamsGridColumn
        '
        Me.ConcepParamsGridColumn.Caption = "Elem. Comp."
        Me.ConcepParamsGridColumn.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.ConcepParamsGridColumn.FieldName = "OverviewParams"
        Me.ConcepParamsGridColumn.Name = "ConcepParamsGridColumn"
        Me.ConcepParamsGridColumn.OptionsColumn.AllowEdit = False
        Me.ConcepParamsGridColumn.OptionsColumn.AllowFocus = False
        Me.ConcepParamsGridColumn.OptionsColumn.ReadOnly = True
        Me.ConcepParamsGridColumn.Visible = True
        Me.ConcepParamsGridColumn.VisibleIndex = 9
        Me.ConcepParamsGridColumn.Width = 185
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'IssueDateGridColumnEx
        '
        Me.IssueDateGridColumnEx.Caption = "F. Emisión"
        Me.IssueDateGridColumnEx.FieldName = "IssueDate"
        Me.IssueDateGridColumnEx.Name = "IssueDateGridColumnEx"
        Me.IssueDateGridColumnEx.OptionsColumn.AllowEdit = False
        Me.IssueDateGridColumnEx.OptionsColumn.AllowFocus = False
        Me.IssueDateGridColumnEx.OptionsColumn.ReadOnly = True
        Me.IssueDateGridColumnEx.Visible = True
        Me.IssueDateGridColumnEx.VisibleIndex = 11
        '
        'FolioGridColumn
        '
        Me.FolioGridColumn.Caption = "Folio CFDI"
        Me.FolioGridColumn.FieldName = "CfdiFolio"
        Me.FolioGridColumn.Name = "FolioGridColumn"
        Me.FolioGridColumn.OptionsColumn.AllowEdit = False
        Me.FolioGridColumn.OptionsColumn.AllowFocus = False
        Me.FolioGridColumn.OptionsColumn.ReadOnly = True
        Me.FolioGridColumn.Visible = True
        Me.FolioGridColumn.VisibleIndex = 12
        '
        'TotalGridColumn
        '
        Me.TotalGridColumn.Caption = "Total"
        Me.TotalGridColumn.FieldName = "Total"
        Me.TotalGridColumn.Name = "TotalGridColumn"
        Me.TotalGridColumn.OptionsColumn.AllowEdit = False
        Me.TotalGridColumn.OptionsColumn.AllowFocus = False
        Me.TotalGridColumn.OptionsColumn.ReadOnly = True
        Me.TotalGridColumn.Visible = True
        Me.TotalGridColumn.VisibleIndex = 13
        '
        'VoucherTypeGridColumnEx
        '
        Me.VoucherTypeGridColumnEx.Caption = "Tipo Docto."
        Me.VoucherTypeGridColumnEx.FieldName = "VoucherType"
        Me.VoucherTypeGridColumnEx.Name = "VoucherTypeGridColumnEx"
        Me.VoucherTypeGridColumnEx.OptionsColumn.AllowEdit = False
        Me.VoucherTypeGridColumnEx.OptionsColumn.AllowFocus = False
        Me.VoucherTypeGridColumnEx.OptionsColumn.ReadOnly = True
        Me.VoucherTypeGridColumnEx.Visible = True
        Me.VoucherTypeGridColumnEx.VisibleIndex = 14
        '
        'CurrencyGridColumnEx
        '
        Me.CurrencyGridColumnEx.Caption = "Moneda"
        Me.CurrencyGridColumnEx.FieldName = "CurrencyCode"
        Me.CurrencyGridColumnEx.Name = "CurrencyGridColumnEx"
        Me.CurrencyGridColumnEx.OptionsColumn.AllowEdit = False
        Me.CurrencyGridColumnEx.OptionsColumn.AllowFocus = False
        Me.CurrencyGridColumnEx.OptionsColumn.ReadOnly = True
        Me.CurrencyGridColumnEx.Visible = True
        Me.CurrencyGridColumnEx.VisibleIndex = 15
        '
        'PostingDateGridColumnEx
        '
        Me.PostingDateGridColumnEx.Caption = "F.Contable"
        Me.PostingDateGridColumnEx.FieldName = "PostingDate"
        Me.PostingDateGridColumnEx.Name = "PostingDateGridColumnEx"
        Me.PostingDateGridColumnEx.OptionsColumn.AllowEdit = False
        Me.PostingDateGridColumnEx.OptionsColumn.AllowFocus = False
        Me.PostingDateGridColumnEx.OptionsColumn.ReadOnly = True
        Me.PostingDateGridColumnEx.Visible = True
        Me.PostingDateGridColumnEx.VisibleIndex = 16
        '
        'HaveFilesGridColumnEx
        '
        Me.HaveFilesGridColumnEx.Caption = "HaveFiles"
        Me.HaveFilesGridColumnEx.FieldName = "HaveFiles"
        Me.HaveFilesGridColumnEx.Name = "HaveFilesGridColumnEx"
        Me.HaveFilesGridColumnEx.OptionsColumn.AllowEdit = False
        Me.HaveFilesGridColumnEx.OptionsColumn.AllowFocus = False
        Me.HaveFilesGridColumnEx.OptionsColumn.ReadOnly = True
        Me.HaveFilesGridColumnEx.Visible = True
        Me.HaveFilesGridColumnEx.VisibleIndex = 17
        '
        'OriginGridColumnEx
        '
        Me.OriginGridColumnEx.Caption = "Origin"
        Me.OriginGridColumnEx.FieldName = "Origin"
        Me.OriginGridColumnEx.Name = "OriginGridColumnEx"
        Me.OriginGridColumnEx.OptionsColumn.AllowEdit = False
        Me.OriginGridColumnEx.OptionsColumn.AllowFocus = False
        Me.OriginGridColumnEx.OptionsColumn.ReadOnly = True
        Me.OriginGridColumnEx.Visible = True
        Me.OriginGridColumnEx.VisibleIndex = 18
        '
        'AccountingDataGridColumn
        '
        Me.AccountingDataGridColumn.Caption = "Contabilizado"
        Me.AccountingDataGridColumn.FieldName = "Contabilizado"
        Me.AccountingDataGridColumn.Name = "AccountingDataGridColumn"
        Me.AccountingDataGridColumn.OptionsColumn.AllowEdit = False
        Me.AccountingDataGridColumn.OptionsColumn.AllowFocus = False
        Me.AccountingDataGridColumn.OptionsColumn.ReadOnly = True
        Me.AccountingDataGridColumn.Visible = True
        Me.AccountingDataGridColumn.VisibleIndex = 19
        '
        'CanceledXmlGridColumn
        '
        Me.CanceledXmlGridColumn.Caption = "Archivo XML Cancelado"
        Me.CanceledXmlGridColumn.DisplayFormat.FormatString = "{0:n2}"
        Me.CanceledXmlGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CanceledXmlGridColumn.FieldName = "CanceledXml"
        Me.CanceledXmlGridColumn.Name = "CanceledXmlGridColumn"
        Me.CanceledXmlGridColumn.OptionsColumn.AllowEdit = False
        Me.CanceledXmlGridColumn.OptionsColumn.AllowFocus = False
        Me.CanceledXmlGridColumn.OptionsColumn.ReadOnly = True
        Me.CanceledXmlGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CanceledXml", "{0:n2}")})
        Me.CanceledXmlGridColumn.Visible = True
        Me.CanceledXmlGridColumn.VisibleIndex = 20
        '
        'CanceledPdfGridColumn
        '
        Me.CanceledPdfGridColumn.Caption = "CanceledPdf"
        Me.CanceledPdfGridColumn.FieldName = "CanceledPdf"
        Me.CanceledPdfGridColumn.Name = "CanceledPdfGridColumn"
        Me.CanceledPdfGridColumn.OptionsColumn.AllowEdit = False
        Me.CanceledPdfGridColumn.OptionsColumn.AllowFocus = False
        Me.CanceledPdfGridColumn.OptionsColumn.ReadOnly = True
        Me.CanceledPdfGridColumn.Visible = True
        Me.CanceledPdfGridColumn.VisibleIndex = 21
        '
        'IsCanceledGridColumn
        '
        Me.IsCanceledGridColumn.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IsCanceledGridColumn.AppearanceCell.Options.UseBackColor = True
        Me.IsCanceledGridColumn.Caption = "IsCanceled"
        Me.IsCanceledGridColumn.ColumnEdit = Me.IsCanceledRepositoryItemCheckEdit
        Me.IsCanceledGridColumn.FieldName = "IsCanceled"
        Me.IsCanceledGridColumn.Name = "IsCanceledGridColumn"
        Me.IsCanceledGridColumn.OptionsColumn.AllowEdit = False
        Me.IsCanceledGridColumn.OptionsColumn.AllowFocus = False
        Me.IsCanceledGridColumn.OptionsColumn.ReadOnly = True
        Me.IsCanceledGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IsCanceled", "{0:#,##0}")})
        Me.IsCanceledGridColumn.Visible = True
        Me.IsCanceledGridColumn.VisibleIndex = 10
        '
        'IsCanceledRepositoryItemCheckEdit
        '
        Me.IsCanceledRepositoryItemCheckEdit.AutoHeight = False
        Me.IsCanceledRepositoryItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.IsCanceledRepositoryItemCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.IsCanceledRepositoryItemCheckEdit.ImageOptions.ImageGrayed = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_g_16
        Me.IsCanceledRepositoryItemCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_n_16
        Me.IsCanceledRepositoryItemCheckEdit.Name = "IsCanceledRepositoryItemCheckEdit"
        '
        'PostSameDocumentGridColumn
        '
        Me.PostSameDocumentGridColumn.Caption = "PostSameDocument"
        Me.PostSameDocumentGridColumn.FieldName = "PostSameDocument"
        Me.PostSameDocumentGridColumn.Name = "PostSameDocumentGridColumn"
        Me.PostSameDocumentGridColumn.Visible = True
        Me.PostSameDocumentGridColumn.VisibleIndex = 1
        '
        'ExtraDataGridColumn
        '
        Me.ExtraDataGridColumn.Caption = "ExtraData"
        Me.ExtraDataGridColumn.FieldName = "ExtraData"
        Me.ExtraDataGridColumn.Name = "ExtraDataGridColumn"
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        '
        'AccountingDataVGridControl
        '
        Me.AccountingDataVGridControl.Location = New System.Drawing.Point(3, 58)
        Me.AccountingDataVGridControl.Name = "AccountingDataVGridControl"
        Me.AccountingDataVGridControl.RecordWidth = 499
        Me.AccountingDataVGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.IsCancelledCheckEdit, Me.CanceledXMLCheckEdit, Me.CanceledPdfCheckEdit, Me.IsUsedCheckEdit, Me.XXcheckEdit, Me.XXcheckEdit1, Me.XXcheckEdit2, Me.TextEdit})
        Me.AccountingDataVGridControl.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.IssueDateTimeEditorRow, Me.ControlForConcurrentAccountEditorRow, Me.FamadEditorRow, Me.UseMetadataValueEditorRow, Me.ExistEditorRow, Me.IsValidEditorRow, Me.UseNewVersionEditorRow, Me.IsUsedEditorRow, Me.RfcEmisorEditorRow, Me.OverviewParamsEditorRow, Me.IssueDateEditorRow, Me.TotalEditorRow, Me.VoucherTypeEditorRow, Me.CurrencyCodeEditorRow, Me.PostingDateEditorRow, Me.HaveFilesEditorRow, Me.OriginEditorRow, Me.AccountingDataEditorRow, Me.CanceledXmlEditorRow})
        Me.AccountingDataVGridControl.Size = New System.Drawing.Size(628, 220)
        Me.AccountingDataVGridControl.TabIndex = 9
        '
        'IsCancelledCheckEdit
        '
        Me.IsCancelledCheckEdit.AutoHeight = False
        Me.IsCancelledCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.IsCancelledCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.IsCancelledCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.IsCancelledCheckEdit.Name = "IsCancelledCheckEdit"
        '
        'CanceledXMLCheckEdit
        '
        Me.CanceledXMLCheckEdit.AutoHeight = False
        Me.CanceledXMLCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.CanceledXMLCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.CanceledXMLCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.CanceledXMLCheckEdit.Name = "CanceledXMLCheckEdit"
        '
        'CanceledPdfCheckEdit
        '
        Me.CanceledPdfCheckEdit.AutoHeight = False
        Me.CanceledPdfCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.CanceledPdfCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.CanceledPdfCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.CanceledPdfCheckEdit.Name = "CanceledPdfCheckEdit"
        Me.CanceledPdfCheckEdit.ReadOnly = True
        '
        'IsUsedCheckEdit
        '
        Me.IsUsedCheckEdit.AutoHeight = False
        Me.IsUsedCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.IsUsedCheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.IsUsedCheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.IsUsedCheckEdit.Name = "IsUsedCheckEdit"
        Me.IsUsedCheckEdit.ReadOnly = True
        '
        'XXcheckEdit
        '
        Me.XXcheckEdit.AutoHeight = False
        Me.XXcheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.XXcheckEdit.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.XXcheckEdit.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.XXcheckEdit.Name = "XXcheckEdit"
        Me.XXcheckEdit.ReadOnly = True
        '
        'XXcheckEdit1
        '
        Me.XXcheckEdit1.AutoHeight = False
        Me.XXcheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.XXcheckEdit1.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.XXcheckEdit1.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.XXcheckEdit1.Name = "XXcheckEdit1"
        '
        'XXcheckEdit2
        '
        Me.XXcheckEdit2.AutoHeight = False
        Me.XXcheckEdit2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.XXcheckEdit2.ImageOptions.ImageChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.ok_b_16
        Me.XXcheckEdit2.ImageOptions.ImageUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.MinetraResources.delete_16
        Me.XXcheckEdit2.Name = "XXcheckEdit2"
        Me.XXcheckEdit2.ReadOnly = True
        '
        'TextEdit
        '
        Me.TextEdit.Name = "TextEdit"
        '
        'IssueDateTimeEditorRow
        '
        Me.IssueDateTimeEditorRow.Name = "IssueDateTimeEditorRow"
        Me.IssueDateTimeEditorRow.Properties.Caption = "F. Emisión"
        Me.IssueDateTimeEditorRow.Properties.FieldName = "IssueDateTime"
        Me.IssueDateTimeEditorRow.Properties.ReadOnly = True
        '
        'ControlForConcurrentAccountEditorRow
        '
        Me.ControlForConcurrentAccountEditorRow.Name = "ControlForConcurrentAccountEditorRow"
        Me.ControlForConcurrentAccountEditorRow.Properties.Caption = "Cur.Account"
        Me.ControlForConcurrentAccountEditorRow.Properties.FieldName = "ControlForConcurrentAccount"
        Me.ControlForConcurrentAccountEditorRow.Properties.ReadOnly = True
        '
        'FamadEditorRow
        '
        Me.FamadEditorRow.Name = "FamadEditorRow"
        Me.FamadEditorRow.Properties.Caption = "Familia"
        Me.FamadEditorRow.Properties.FieldName = "Famad"
        Me.FamadEditorRow.Properties.ReadOnly = True
        Me.FamadEditorRow.Properties.RowEdit = Me.IsCancelledCheckEdit
        '
        'UseMetadataValueEditorRow
        '
        Me.UseMetadataValueEditorRow.Name = "UseMetadataValueEditorRow"
        Me.UseMetadataValueEditorRow.Properties.Caption = "Meta-Data"
        Me.UseMetadataValueEditorRow.Properties.FieldName = "UseMetadataValue"
        Me.UseMetadataValueEditorRow.Properties.ReadOnly = True
        Me.UseMetadataValueEditorRow.Properties.RowEdit = Me.CanceledXMLCheckEdit
        '
        'ExistEditorRow
        '
        Me.ExistEditorRow.Name = "ExistEditorRow"
        Me.ExistEditorRow.Properties.Caption = "Existente"
        Me.ExistEditorRow.Properties.FieldName = "Exist"
        Me.ExistEditorRow.Properties.ReadOnly = True
        Me.ExistEditorRow.Properties.RowEdit = Me.CanceledPdfCheckEdit
        '
        'IsValidEditorRow
        '
        Me.IsValidEditorRow.Name = "IsValidEditorRow"
        Me.IsValidEditorRow.Properties.Caption = "IsValid"
        Me.IsValidEditorRow.Properties.FieldName = "IsValid"
        Me.IsValidEditorRow.Properties.ReadOnly = True
        Me.IsValidEditorRow.Properties.RowEdit = Me.IsUsedCheckEdit
        '
        'UseNewVersionEditorRow
        '
        Me.UseNewVersionEditorRow.Name = "UseNewVersionEditorRow"
        Me.UseNewVersionEditorRow.Properties.Caption = "Meta-Dta"
        Me.UseNewVersionEditorRow.Properties.FieldName = "UseNewVersion"
        Me.UseNewVersionEditorRow.Properties.ReadOnly = True
        Me.UseNewVersionEditorRow.Properties.RowEdit = Me.XXcheckEdit
        '
        'IsUsedEditorRow
        '
        Me.IsUsedEditorRow.Name = "IsUsedEditorRow"
        Me.IsUsedEditorRow.Properties.Caption = "IsUsed"
        Me.IsUsedEditorRow.Properties.FieldName = "IsUsed"
        Me.IsUsedEditorRow.Properties.ReadOnly = True
        Me.IsUsedEditorRow.Properties.RowEdit = Me.XXcheckEdit1
        '
        'RfcEmisorEditorRow
        '
        Me.RfcEmisorEditorRow.Name = "RfcEmisorEditorRow"
        Me.RfcEmisorEditorRow.Properties.Caption = "RFC"
        Me.RfcEmisorEditorRow.Properties.FieldName = "Emisor"
        Me.RfcEmisorEditorRow.Properties.ReadOnly = True
        Me.RfcEmisorEditorRow.Properties.RowEdit = Me.XXcheckEdit2
        '
        'OverviewParamsEditorRow
        '
        Me.OverviewParamsEditorRow.Height = 80
        Me.OverviewParamsEditorRow.Name = "OverviewParamsEditorRow"
        Me.OverviewParamsEditorRow.Properties.Caption = "Elem. Comp."
        Me.OverviewParamsEditorRow.Properties.FieldName = "OverviewParams"
        Me.OverviewParamsEditorRow.Properties.ReadOnly = True
        Me.OverviewParamsEditorRow.Properties.RowEdit = Me.TextEdit
        '
        'IssueDateEditorRow
        '
        Me.IssueDateEditorRow.Name = "IssueDateEditorRow"
        Me.IssueDateEditorRow.Properties.Caption = "Fecha Emisión"
        Me.IssueDateEditorRow.Properties.FieldName = "IssueDate"
        Me.IssueDateEditorRow.Properties.ReadOnly = True
        '
        'TotalEditorRow
        '
        Me.TotalEditorRow.Name = "TotalEditorRow"
        Me.TotalEditorRow.Properties.Caption = "Total"
        Me.TotalEditorRow.Properties.FieldName = "Total"
        Me.TotalEditorRow.Properties.ReadOnly = True
        '
        'VoucherTypeEditorRow
        '
        Me.VoucherTypeEditorRow.Name = "VoucherTypeEditorRow"
        Me.VoucherTypeEditorRow.Properties.Caption = "Tipo Docto"
        Me.VoucherTypeEditorRow.Properties.FieldName = "VoucherType"
        Me.VoucherTypeEditorRow.Properties.ReadOnly = True
        '
        'CurrencyCodeEditorRow
        '
        Me.CurrencyCodeEditorRow.Name = "CurrencyCodeEditorRow"
        Me.CurrencyCodeEditorRow.Properties.Caption = "Moneda"
        Me.CurrencyCodeEditorRow.Properties.FieldName = "CurrencyCode"
        Me.CurrencyCodeEditorRow.Properties.ReadOnly = True
        '
        'PostingDateEditorRow
        '
        Me.PostingDateEditorRow.Name = "PostingDateEditorRow"
        Me.PostingDateEditorRow.Properties.Caption = "F.Contable"
        Me.PostingDateEditorRow.Properties.FieldName = "PostingDate"
        Me.PostingDateEditorRow.Properties.ReadOnly = True
        '
        'HaveFilesEditorRow
        '
        Me.HaveFilesEditorRow.Name = "HaveFilesEditorRow"
        Me.HaveFilesEditorRow.Properties.Caption = "HaveFiles"
        Me.HaveFilesEditorRow.Properties.FieldName = "HaveFiles"
        Me.HaveFilesEditorRow.Properties.ReadOnly = True
        '
        'OriginEditorRow
        '
        Me.OriginEditorRow.Name = "OriginEditorRow"
        Me.OriginEditorRow.Properties.Caption = "Origin"
        Me.OriginEditorRow.Properties.FieldName = "Origin"
        Me.OriginEditorRow.Properties.ReadOnly = True
        '
        'AccountingDataEditorRow
        '
        Me.AccountingDataEditorRow.Name = "AccountingDataEditorRow"
        Me.AccountingDataEditorRow.Properties.Caption = "Contabilizado"
        Me.AccountingDataEditorRow.Properties.FieldName = "Contabilizado"
        Me.AccountingDataEditorRow.Properties.ReadOnly = True
        '
        'CanceledXmlEditorRow
        '
        Me.CanceledXmlEditorRow.Name = "CanceledXmlEditorRow"
        Me.CanceledXmlEditorRow.Properties.Caption = "Archivo XML Cancelado"
        Me.CanceledXmlEditorRow.Properties.FieldName = "CanceledXml"
        Me.CanceledXmlEditorRow.Properties.Format.FormatString = "f0"
        Me.CanceledXmlEditorRow.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CanceledXmlEditorRow.Properties.ReadOnly = True
        '
        'XtraImportCFDGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ValidatedFilesGridControl)
        Me.Controls.Add(Me.AccountingDataVGridControl)
        Me.Name = "XtraImportCFDGrid"
        Me.Size = New System.Drawing.Size(631, 281)
        CType(Me.ValidatedFilesGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidateFilesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlreadyUploadedRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlreadyUploadedRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseNewVersionRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseNewVersionRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExistRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExistRepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsValidRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsCanceledRepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountingDataVGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsCancelledCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CanceledXMLCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CanceledPdfCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsUsedCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XXcheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XXcheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XXcheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ValidatedFilesGridControl As DevExpress.XtraGrid.GridControl
    Public WithEvents ValidateFilesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountingBookIdGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SubsidiaryGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ControlForConcurrentAccountGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FamadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AlreadyUploadedRepositoryItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents UseNewVersionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AlreadyUploadedRepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ExistGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UseNewVersionRepositoryItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents IsValidGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UseNewVersionRepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents UseNewVersionGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExistRepositoryItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents IsUsedGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExistRepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents EmisorGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsValidRepositoryItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ConcepParamsGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents IssueDateGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VoucherTypeGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostingDateGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HaveFilesGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OriginGridColumnEx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccountingDataGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CanceledXmlGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CanceledPdfGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCanceledGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCanceledRepositoryItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents AccountingDataVGridControl As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents IsCancelledCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CanceledXMLCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CanceledPdfCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents IsUsedCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents XXcheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents XXcheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents XXcheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TextEdit As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents IssueDateTimeEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents ControlForConcurrentAccountEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents FamadEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents UseMetadataValueEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents ExistEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents IsValidEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents UseNewVersionEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents IsUsedEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents RfcEmisorEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents OverviewParamsEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents IssueDateEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents TotalEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents VoucherTypeEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents CurrencyCodeEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents PostingDateEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents HaveFilesEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents OriginEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents AccountingDataEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents CanceledXmlEditorRow As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents PostSameDocumentGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExtraDataGridColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
