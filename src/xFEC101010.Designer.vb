Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC101010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC101010))
        Me.GrdImpresosPorPrioridad = New DevExpress.XtraGrid.GridControl()
        Me.GrdViImpresosPorPrioridad = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GRC_Codigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GRC_DescripcionLista = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GRD_Prioridad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SBPBajar = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SBPSubir = New DevExpress.XtraEditors.SimpleButton()
        Me.PnlImpresosSeries = New DevExpress.XtraEditors.PanelControl()
        Me.PnlImpresos = New DevExpress.XtraEditors.PanelControl()
        Me.PnlImpresosBotones = New DevExpress.XtraEditors.PanelControl()
        Me.BtnGuardarOrden = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdImpresosPorPrioridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdViImpresosPorPrioridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlImpresosSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlImpresos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlImpresos.SuspendLayout()
        CType(Me.PnlImpresosBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlImpresosBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnGuardarOrden})
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PnlImpresosSeries)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "New_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Delete_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Refresh_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Save_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "delete-black.ico")
        '
        'GrdImpresosPorPrioridad
        '
        Me.GrdImpresosPorPrioridad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdImpresosPorPrioridad.Location = New System.Drawing.Point(2, 2)
        Me.GrdImpresosPorPrioridad.MainView = Me.GrdViImpresosPorPrioridad
        Me.GrdImpresosPorPrioridad.Name = "GrdImpresosPorPrioridad"
        Me.GrdImpresosPorPrioridad.Size = New System.Drawing.Size(720, 409)
        Me.GrdImpresosPorPrioridad.TabIndex = 3
        Me.GrdImpresosPorPrioridad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdViImpresosPorPrioridad})
        '
        'GrdViImpresosPorPrioridad
        '
        Me.GrdViImpresosPorPrioridad.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GRC_Codigo, Me.GRC_DescripcionLista, Me.GRD_Prioridad})
        Me.GrdViImpresosPorPrioridad.GridControl = Me.GrdImpresosPorPrioridad
        Me.GrdViImpresosPorPrioridad.Name = "GrdViImpresosPorPrioridad"
        Me.GrdViImpresosPorPrioridad.OptionsBehavior.Editable = False
        Me.GrdViImpresosPorPrioridad.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GrdViImpresosPorPrioridad.OptionsView.ShowGroupPanel = False
        '
        'GRC_Codigo
        '
        Me.GRC_Codigo.Caption = "Código"
        Me.GRC_Codigo.FieldName = "Codigo"
        Me.GRC_Codigo.Name = "GRC_Codigo"
        Me.GRC_Codigo.OptionsColumn.AllowEdit = False
        Me.GRC_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GRC_Codigo.OptionsColumn.ReadOnly = True
        Me.GRC_Codigo.Visible = True
        Me.GRC_Codigo.VisibleIndex = 0
        Me.GRC_Codigo.Width = 101
        '
        'GRC_DescripcionLista
        '
        Me.GRC_DescripcionLista.Caption = "Descripción"
        Me.GRC_DescripcionLista.FieldName = "DescripcionSerie"
        Me.GRC_DescripcionLista.Name = "GRC_DescripcionLista"
        Me.GRC_DescripcionLista.OptionsColumn.AllowEdit = False
        Me.GRC_DescripcionLista.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GRC_DescripcionLista.OptionsColumn.ReadOnly = True
        Me.GRC_DescripcionLista.Visible = True
        Me.GRC_DescripcionLista.VisibleIndex = 1
        Me.GRC_DescripcionLista.Width = 663
        '
        'GRD_Prioridad
        '
        Me.GRD_Prioridad.Caption = "Prioridad"
        Me.GRD_Prioridad.FieldName = "Prioridad"
        Me.GRD_Prioridad.Name = "GRD_Prioridad"
        Me.GRD_Prioridad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GRD_Prioridad.Visible = True
        Me.GRD_Prioridad.VisibleIndex = 2
        '
        'SBPBajar
        '
        Me.SBPBajar.ImageIndex = 13
        Me.SBPBajar.ImageList = Me.ImageCollection1
        Me.SBPBajar.Location = New System.Drawing.Point(6, 49)
        Me.SBPBajar.Name = "SBPBajar"
        Me.SBPBajar.Size = New System.Drawing.Size(42, 38)
        Me.SBPBajar.TabIndex = 14
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "icons8-cloud-page-80.png")
        Me.ImageCollection1.Images.SetKeyName(1, "icons8-msi-30.png")
        Me.ImageCollection1.Images.SetKeyName(2, "icons8-cloud-page-60.png")
        Me.ImageCollection1.Images.SetKeyName(3, "icons8-document-29.png")
        Me.ImageCollection1.Images.SetKeyName(4, "icons8-move-32.png")
        Me.ImageCollection1.Images.SetKeyName(5, "icons8-cloud-page-80-2.png")
        Me.ImageCollection1.Images.SetKeyName(6, "icons8-document-32.png")
        Me.ImageCollection1.Images.SetKeyName(7, "icons8-contact-card-25-2.png")
        Me.ImageCollection1.Images.SetKeyName(8, "icons8-documents-25.png")
        Me.ImageCollection1.Images.SetKeyName(9, "icons8-clear-filters-24.png")
        Me.ImageCollection1.Images.SetKeyName(10, "icons8-bookmark-24.png")
        Me.ImageCollection1.Images.SetKeyName(11, "icons8-duplicate-24.png")
        Me.ImageCollection1.Images.SetKeyName(12, "icons8-cancel-24.png")
        Me.ImageCollection1.Images.SetKeyName(13, "icons8-top-32.png")
        Me.ImageCollection1.Images.SetKeyName(14, "32x32-300x300.png")
        '
        'SBPSubir
        '
        Me.SBPSubir.ImageIndex = 14
        Me.SBPSubir.ImageList = Me.ImageCollection1
        Me.SBPSubir.Location = New System.Drawing.Point(6, 5)
        Me.SBPSubir.Name = "SBPSubir"
        Me.SBPSubir.Size = New System.Drawing.Size(42, 38)
        Me.SBPSubir.TabIndex = 13
        '
        'PnlImpresosSeries
        '
        Me.PnlImpresosSeries.Controls.Add(Me.PnlImpresos)
        Me.PnlImpresosSeries.Controls.Add(Me.PnlImpresosBotones)
        Me.PnlImpresosSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlImpresosSeries.Location = New System.Drawing.Point(0, 0)
        Me.PnlImpresosSeries.Name = "PnlImpresosSeries"
        Me.PnlImpresosSeries.Size = New System.Drawing.Size(780, 417)
        Me.PnlImpresosSeries.TabIndex = 1
        '
        'PnlImpresos
        '
        Me.PnlImpresos.Controls.Add(Me.GrdImpresosPorPrioridad)
        Me.PnlImpresos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlImpresos.Location = New System.Drawing.Point(2, 2)
        Me.PnlImpresos.Name = "PnlImpresos"
        Me.PnlImpresos.Size = New System.Drawing.Size(724, 413)
        Me.PnlImpresos.TabIndex = 16
        '
        'PnlImpresosBotones
        '
        Me.PnlImpresosBotones.Controls.Add(Me.SBPSubir)
        Me.PnlImpresosBotones.Controls.Add(Me.SBPBajar)
        Me.PnlImpresosBotones.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlImpresosBotones.Location = New System.Drawing.Point(726, 2)
        Me.PnlImpresosBotones.Name = "PnlImpresosBotones"
        Me.PnlImpresosBotones.Size = New System.Drawing.Size(52, 413)
        Me.PnlImpresosBotones.TabIndex = 15
        '
        'BtnGuardarOrden
        '
        Me.BtnGuardarOrden.Caption = "Guardar prioridades"
        Me.BtnGuardarOrden.Id = 9
        Me.BtnGuardarOrden.LargeGlyph = CType(resources.GetObject("BtnGuardarOrden.LargeGlyph"), System.Drawing.Image)
        Me.BtnGuardarOrden.Name = "BtnGuardarOrden"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "MC"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BtnGuardarOrden)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "MC"
        '
        'xFEC101010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC101010"
        Me.Text = "xFEC101010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdImpresosPorPrioridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdViImpresosPorPrioridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlImpresosSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlImpresos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlImpresos.ResumeLayout(False)
        CType(Me.PnlImpresosBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlImpresosBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrdImpresosPorPrioridad As GridControl
    Friend WithEvents GrdViImpresosPorPrioridad As GridView
    Friend WithEvents GRC_Codigo As GridColumn
    Friend WithEvents GRC_DescripcionLista As GridColumn
    Friend WithEvents SBPBajar As SimpleButton
    Friend WithEvents SBPSubir As SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GRD_Prioridad As GridColumn
    Friend WithEvents PnlImpresosSeries As PanelControl
    Friend WithEvents PnlImpresos As PanelControl
    Friend WithEvents PnlImpresosBotones As PanelControl
    Friend WithEvents BtnGuardarOrden As BarButtonItem
    Friend WithEvents RibbonPage1 As Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As Ribbon.RibbonPageGroup
End Class
