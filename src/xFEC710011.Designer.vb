Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC710011
    Inherits WinForms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents smallImages As DevExpress.Utils.ImageCollection
    Friend WithEvents mediumImages As DevExpress.Utils.ImageCollection
    Friend WithEvents NewBarLargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordCountBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents SaveBarButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents NuevoBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tProtocol As DevExpress.XtraGrid.GridControl
    Friend WithEvents dgvFormato As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdProtoclo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnReporte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rTiporep As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ColumnComentario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rReporte As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ColumnComentario1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rVerReporte As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents Refere As DevExpress.XtraGrid.Columns.GridColumn


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC710011))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.smallImages = New DevExpress.Utils.ImageCollection(Me.components)
        Me.NewBarLargeButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RecordCountBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SaveBarButtonItem = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.mediumImages = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PrintBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NuevoBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.tProtocol = New DevExpress.XtraGrid.GridControl()
        Me.dgvFormato = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdProtoclo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDescripcion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnReporte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rTiporep = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.Refere = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rReporte = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ColumnComentario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rVerReporte = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ColumnComentario1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.smallImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mediumImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tProtocol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFormato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rTiporep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rReporte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rVerReporte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.NuevoBarButtonItem, Me.PrintBarButtonItem})
        Me.RibbonControl.LargeImages = Me.mediumImages
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(643, 144)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.tProtocol)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 144)
        Me.ClientPanel.Size = New System.Drawing.Size(643, 201)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "CLEAR_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "HELP_64x64.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "CLOSE_32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "CLOSE.png")
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("ACTION", New System.Guid("7cb26083-22ce-4c3d-b282-1c5e1f3fcfbc"))})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.smallImages
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.NewBarLargeButtonItem, Me.BarStaticItem1, Me.RecordCountBarStaticItem, Me.SaveBarButtonItem})
        Me.BarManager1.LargeImages = Me.mediumImages
        Me.BarManager1.MaxItemId = 7
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(643, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 376)
        Me.BarDockControl2.Size = New System.Drawing.Size(643, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 376)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(643, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 376)
        '
        'smallImages
        '
        Me.smallImages.ImageStream = CType(resources.GetObject("smallImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.smallImages.Images.SetKeyName(0, "Delete_16x16.png")
        Me.smallImages.Images.SetKeyName(1, "DeleteFile_16x16.png")
        '
        'NewBarLargeButtonItem
        '
        Me.NewBarLargeButtonItem.Caption = "&Nuevo"
        Me.NewBarLargeButtonItem.Id = 3
        Me.NewBarLargeButtonItem.LargeImageIndex = 0
        Me.NewBarLargeButtonItem.Name = "NewBarLargeButtonItem"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "xFEC710011"
        Me.BarStaticItem1.Id = 4
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RecordCountBarStaticItem
        '
        Me.RecordCountBarStaticItem.Caption = "Regs: 0000"
        Me.RecordCountBarStaticItem.Id = 5
        Me.RecordCountBarStaticItem.Name = "RecordCountBarStaticItem"
        Me.RecordCountBarStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SaveBarButtonItem
        '
        Me.SaveBarButtonItem.Caption = "&Guardar"
        Me.SaveBarButtonItem.Id = 6
        Me.SaveBarButtonItem.LargeImageIndex = 1
        Me.SaveBarButtonItem.Name = "SaveBarButtonItem"
        '
        'mediumImages
        '
        Me.mediumImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.mediumImages.ImageStream = CType(resources.GetObject("mediumImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.mediumImages.Images.SetKeyName(0, "CloseLayout_32x32.png")
        Me.mediumImages.Images.SetKeyName(1, "SaveAndClose_32x32.png")
        Me.mediumImages.Images.SetKeyName(2, "Delete_32x32.png")
        Me.mediumImages.Images.SetKeyName(3, "HelpDocument_32x32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Reporte"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.PrintBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.NuevoBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Tareas"
        '
        'PrintBarButtonItem
        '
        Me.PrintBarButtonItem.Caption = "&Guardar"
        Me.PrintBarButtonItem.Id = 9
        Me.PrintBarButtonItem.LargeImageIndex = 3
        Me.PrintBarButtonItem.Name = "PrintBarButtonItem"
        '
        'NuevoBarButtonItem
        '
        Me.NuevoBarButtonItem.Caption = "&Nuevo"
        Me.NuevoBarButtonItem.Id = 8
        Me.NuevoBarButtonItem.LargeImageIndex = 0
        Me.NuevoBarButtonItem.Name = "NuevoBarButtonItem"
        '
        'tProtocol
        '
        Me.tProtocol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tProtocol.Location = New System.Drawing.Point(0, 0)
        Me.tProtocol.MainView = Me.dgvFormato
        Me.tProtocol.MenuManager = Me.BarManager1
        Me.tProtocol.Name = "tProtocol"
        Me.tProtocol.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rReporte, Me.rVerReporte, Me.rTiporep})
        Me.tProtocol.Size = New System.Drawing.Size(643, 201)
        Me.tProtocol.TabIndex = 8
        Me.tProtocol.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dgvFormato})
        '
        'dgvFormato
        '
        Me.dgvFormato.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdProtoclo, Me.ColumnDescripcion, Me.ColumnReporte, Me.Refere, Me.ColumnComentario, Me.ColumnComentario1})
        Me.dgvFormato.GridControl = Me.tProtocol
        Me.dgvFormato.Name = "dgvFormato"
        Me.dgvFormato.OptionsView.ShowGroupPanel = False
        '
        'IdProtoclo
        '
        Me.IdProtoclo.Caption = "No."
        Me.IdProtoclo.FieldName = "IdProtocol"
        Me.IdProtoclo.Name = "IdProtoclo"
        Me.IdProtoclo.OptionsColumn.AllowEdit = False
        Me.IdProtoclo.OptionsColumn.ReadOnly = True
        Me.IdProtoclo.Visible = True
        Me.IdProtoclo.VisibleIndex = 0
        Me.IdProtoclo.Width = 25
        '
        'ColumnDescripcion
        '
        Me.ColumnDescripcion.Caption = "Descripción"
        Me.ColumnDescripcion.FieldName = "Descripcion"
        Me.ColumnDescripcion.Name = "ColumnDescripcion"
        Me.ColumnDescripcion.Visible = True
        Me.ColumnDescripcion.VisibleIndex = 1
        Me.ColumnDescripcion.Width = 252
        '
        'ColumnReporte
        '
        Me.ColumnReporte.Caption = "Tipo Reporte"
        Me.ColumnReporte.ColumnEdit = Me.rTiporep
        Me.ColumnReporte.FieldName = "ReportType"
        Me.ColumnReporte.Name = "ColumnReporte"
        Me.ColumnReporte.Visible = True
        Me.ColumnReporte.VisibleIndex = 2
        '
        'rTiporep
        '
        Me.rTiporep.AutoHeight = False
        Me.rTiporep.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rTiporep.Items.AddRange(New Object() {"XtraReport", "Verificar"})
        Me.rTiporep.Name = "rTiporep"
        Me.rTiporep.NullText = "XtraReport"
        Me.rTiporep.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'Refere
        '
        Me.Refere.Caption = "Reporte"
        Me.Refere.ColumnEdit = Me.rReporte
        Me.Refere.FieldName = "ReportName"
        Me.Refere.Name = "Refere"
        Me.Refere.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Refere.Visible = True
        Me.Refere.VisibleIndex = 3
        Me.Refere.Width = 224
        '
        'rReporte
        '
        Me.rReporte.AutoHeight = False
        Me.rReporte.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.rReporte.Name = "rReporte"
        Me.rReporte.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'ColumnComentario
        '
        Me.ColumnComentario.Caption = "Ver"
        Me.ColumnComentario.ColumnEdit = Me.rVerReporte
        Me.ColumnComentario.FieldName = "ColumnComentario"
        Me.ColumnComentario.Name = "ColumnComentario"
        Me.ColumnComentario.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.ColumnComentario.Width = 25
        '
        'rVerReporte
        '
        Me.rVerReporte.AutoHeight = False
        Me.rVerReporte.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.rVerReporte.Name = "rVerReporte"
        Me.rVerReporte.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ColumnComentario1
        '
        Me.ColumnComentario1.Caption = "Report"
        Me.ColumnComentario1.FieldName = "Report"
        Me.ColumnComentario1.Name = "ColumnComentario1"
        Me.ColumnComentario1.OptionsColumn.AllowEdit = False
        Me.ColumnComentario1.OptionsColumn.ReadOnly = True
        '
        'xFEC710011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 376)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC710011"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Comprobantes Fiscales Digitales"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.smallImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mediumImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tProtocol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFormato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rTiporep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rReporte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rVerReporte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
