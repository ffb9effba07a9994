Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEP140010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEP140010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LG_ImageCollection = New DevExpress.Utils.ImageCollection()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Folio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Mes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_FechaActivacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplashScreenManager_ProgramMessage = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Serie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn_Año = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LG_ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.LargeImages = Me.LG_ImageCollection
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject(".ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "about_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Print_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "preview_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "ribbon_16x16.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Ejercicio"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Políticas de depreciación"
        '
        'LG_ImageCollection
        '
        Me.LG_ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.LG_ImageCollection.ImageStream = CType(resources.GetObject("LG_ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LG_ImageCollection.Images.SetKeyName(0, "documenttitle_32x32.png")
        Me.LG_ImageCollection.Images.SetKeyName(1, "Copy_32x32.png")
        Me.LG_ImageCollection.Images.SetKeyName(2, "Delete_32x32.png")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(782, 417)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn_Año, Me.GridColumn_Serie, Me.GridColumn_FechaActivacion, Me.GridColumn1, Me.GridColumn_Folio, Me.GridColumn_Mes})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Año"
        Me.GridColumn1.FieldName = "Año"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        '
        'GridColumn_Folio
        '
        Me.GridColumn_Folio.Caption = "Folio"
        Me.GridColumn_Folio.FieldName = "Folio"
        Me.GridColumn_Folio.Name = "GridColumn_Folio"
        Me.GridColumn_Folio.OptionsColumn.AllowEdit = False
        Me.GridColumn_Folio.OptionsColumn.ReadOnly = True
        Me.GridColumn_Folio.Visible = True
        Me.GridColumn_Folio.VisibleIndex = 5
        '
        'GridColumn_Mes
        '
        Me.GridColumn_Mes.Caption = "Total"
        Me.GridColumn_Mes.DisplayFormat.FormatString = "c2"
        Me.GridColumn_Mes.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn_Mes.FieldName = "Total"
        Me.GridColumn_Mes.Name = "GridColumn_Mes"
        Me.GridColumn_Mes.OptionsColumn.AllowEdit = False
        Me.GridColumn_Mes.OptionsColumn.ReadOnly = True
        Me.GridColumn_Mes.Visible = True
        Me.GridColumn_Mes.VisibleIndex = 6
        '
        'GridColumn_FechaActivacion
        '
        Me.GridColumn_FechaActivacion.Caption = "Fecha"
        Me.GridColumn_FechaActivacion.FieldName = "Fecha"
        Me.GridColumn_FechaActivacion.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.GridColumn_FechaActivacion.Name = "GridColumn_FechaActivacion"
        Me.GridColumn_FechaActivacion.OptionsColumn.AllowEdit = False
        Me.GridColumn_FechaActivacion.OptionsColumn.ReadOnly = True
        Me.GridColumn_FechaActivacion.Visible = True
        Me.GridColumn_FechaActivacion.VisibleIndex = 3
        '
        'SplashScreenManager_ProgramMessage
        '
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Nombre"
        Me.GridColumn3.FieldName = "Nombre"
        Me.GridColumn3.Name = "Nombre"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn_Serie
        '
        Me.GridColumn_Serie.Caption = "Serie"
        Me.GridColumn_Serie.FieldName = "Serie"
        Me.GridColumn_Serie.Name = "GridColumn_Serie"
        Me.GridColumn_Serie.OptionsColumn.AllowEdit = False
        Me.GridColumn_Serie.OptionsColumn.AllowFocus = False
        Me.GridColumn_Serie.OptionsColumn.ReadOnly = True
        Me.GridColumn_Serie.Visible = True
        Me.GridColumn_Serie.VisibleIndex = 2
        '
        'GridColumn_Año
        '
        Me.GridColumn_Año.Caption = "RangoFolios"
        Me.GridColumn_Año.FieldName = "RangoFolios"
        Me.GridColumn_Año.Name = "GridColumn_Año"
        Me.GridColumn_Año.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "RangoFolios", "Facturas")})
        Me.GridColumn_Año.Visible = True
        Me.GridColumn_Año.VisibleIndex = 1
        '
        'xFEP140010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEP140010"
        Me.Text = "Reporte Estadísitico del Resumen Mensual de Folios Utilizados"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LG_ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LG_ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Folio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Mes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_FechaActivacion As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents SplashScreenManager_ProgramMessage As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Año As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_Serie As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
