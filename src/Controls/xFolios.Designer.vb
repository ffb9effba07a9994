Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFolios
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ApprovalNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ApprovalYearColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeriesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CountersCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TipoComprobante = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrentFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RemainingFolios = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CounterColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView1
        GridLevelNode1.RelationName = "Folios"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView2
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(692, 287)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ApprovalNumberColumn, Me.ApprovalYearColumn, Me.SeriesColumn, Me.CountersCount})
        Me.GridView1.GridControl = Me.GridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'ApprovalNumberColumn
        '
        Me.ApprovalNumberColumn.Caption = "Aprob.No."
        Me.ApprovalNumberColumn.FieldName = "ApprovalNumber"
        Me.ApprovalNumberColumn.Name = "ApprovalNumberColumn"
        Me.ApprovalNumberColumn.OptionsColumn.AllowEdit = False
        Me.ApprovalNumberColumn.OptionsColumn.ReadOnly = True
        Me.ApprovalNumberColumn.Visible = True
        Me.ApprovalNumberColumn.VisibleIndex = 0
        '
        'ApprovalYearColumn
        '
        Me.ApprovalYearColumn.Caption = "Año Aprob."
        Me.ApprovalYearColumn.FieldName = "ApprovalYear"
        Me.ApprovalYearColumn.Name = "ApprovalYearColumn"
        Me.ApprovalYearColumn.OptionsColumn.AllowEdit = False
        Me.ApprovalYearColumn.OptionsColumn.ReadOnly = True
        Me.ApprovalYearColumn.Visible = True
        Me.ApprovalYearColumn.VisibleIndex = 1
        '
        'SeriesColumn
        '
        Me.SeriesColumn.Caption = "Serie"
        Me.SeriesColumn.FieldName = "SerieName"
        Me.SeriesColumn.Name = "SeriesColumn"
        Me.SeriesColumn.OptionsColumn.AllowEdit = False
        Me.SeriesColumn.OptionsColumn.ReadOnly = True
        Me.SeriesColumn.Visible = True
        Me.SeriesColumn.VisibleIndex = 2
        '
        'CountersCount
        '
        Me.CountersCount.Caption = "Rango de Folios"
        Me.CountersCount.FieldName = "FoliosCount"
        Me.CountersCount.Name = "CountersCount"
        Me.CountersCount.OptionsColumn.AllowEdit = False
        Me.CountersCount.OptionsColumn.ReadOnly = True
        Me.CountersCount.Visible = True
        Me.CountersCount.VisibleIndex = 3
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TipoComprobante, Me.FirstFolio, Me.LastFolio, Me.CurrentFolio, Me.RemainingFolios, Me.CounterColumn})
        Me.GridView2.GridControl = Me.GridControl
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        '
        'TipoComprobante
        '
        Me.TipoComprobante.Caption = "Tipo de Comprob."
        Me.TipoComprobante.FieldName = "TipoComprobante"
        Me.TipoComprobante.Name = "TipoComprobante"
        Me.TipoComprobante.OptionsColumn.AllowEdit = False
        Me.TipoComprobante.OptionsColumn.ReadOnly = True
        Me.TipoComprobante.Visible = True
        Me.TipoComprobante.VisibleIndex = 0
        '
        'FirstFolio
        '
        Me.FirstFolio.Caption = "Folio Inicial"
        Me.FirstFolio.FieldName = "Series"
        Me.FirstFolio.Name = "FirstFolio"
        Me.FirstFolio.OptionsColumn.AllowEdit = False
        Me.FirstFolio.OptionsColumn.ReadOnly = True
        Me.FirstFolio.Visible = True
        Me.FirstFolio.VisibleIndex = 1
        '
        'LastFolio
        '
        Me.LastFolio.Caption = "Tipo Comprob."
        Me.LastFolio.FieldName = "TipoComprobanteId"
        Me.LastFolio.Name = "LastFolio"
        Me.LastFolio.OptionsColumn.AllowEdit = False
        Me.LastFolio.OptionsColumn.ReadOnly = True
        Me.LastFolio.Visible = True
        Me.LastFolio.VisibleIndex = 2
        '
        'CurrentFolio
        '
        Me.CurrentFolio.Caption = "Folio Actual"
        Me.CurrentFolio.FieldName = "CurrentFolio"
        Me.CurrentFolio.Name = "CurrentFolio"
        Me.CurrentFolio.OptionsColumn.AllowEdit = False
        Me.CurrentFolio.OptionsColumn.ReadOnly = True
        Me.CurrentFolio.Visible = True
        Me.CurrentFolio.VisibleIndex = 3
        '
        'RemainingFolios
        '
        Me.RemainingFolios.Caption = "Folios Rest."
        Me.RemainingFolios.FieldName = "RemainingFolios"
        Me.RemainingFolios.Name = "RemainingFolios"
        Me.RemainingFolios.OptionsColumn.AllowEdit = False
        Me.RemainingFolios.OptionsColumn.ReadOnly = True
        Me.RemainingFolios.Visible = True
        Me.RemainingFolios.VisibleIndex = 4
        '
        'CounterColumn
        '
        Me.CounterColumn.Caption = "Folios Gen."
        Me.CounterColumn.FieldName = "GeneratedQuantity"
        Me.CounterColumn.Name = "CounterColumn"
        Me.CounterColumn.OptionsColumn.AllowEdit = False
        Me.CounterColumn.OptionsColumn.ReadOnly = True
        Me.CounterColumn.Visible = True
        Me.CounterColumn.VisibleIndex = 5
        '
        'xFolios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Name = "xFolios"
        Me.Size = New System.Drawing.Size(692, 287)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ApprovalNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApprovalYearColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeriesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CountersCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TipoComprobante As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FirstFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrentFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RemainingFolios As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CounterColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
