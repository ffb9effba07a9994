<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1080010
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1080010))
        Me.RibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ArchivoGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonSaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonExport = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonImport = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PagoGrid = New DevExpress.XtraGrid.GridControl()
        Me.PagoGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CPColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OptionsGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.VisualGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagoGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonAdd, Me.RibbonSaveItem, Me.RibbonDelete, Me.RibbonExport, Me.RibbonImport})
        Me.RibbonControl.LargeImages = Me.RibbonLargeImageCollection
        Me.RibbonControl.MaxItemId = 15
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PagoGrid)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "")
        '
        'RibbonPage
        '
        Me.RibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ArchivoGroup})
        Me.RibbonPage.Name = "RibbonPage"
        Me.RibbonPage.Text = ""
        '
        'ArchivoGroup
        '
        Me.ArchivoGroup.ItemLinks.Add(Me.RibbonAdd)
        Me.ArchivoGroup.ItemLinks.Add(Me.RibbonSaveItem)
        Me.ArchivoGroup.ItemLinks.Add(Me.RibbonDelete)
        Me.ArchivoGroup.Name = "ArchivoGroup"
        Me.ArchivoGroup.Text = ""
        '
        'RibbonAdd
        '
        Me.RibbonAdd.Caption = ""
        Me.RibbonAdd.Id = 9
        Me.RibbonAdd.LargeImageIndex = 2
        Me.RibbonAdd.Name = "RibbonAdd"
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.RibbonAdd.SuperTip = SuperToolTip1
        '
        'RibbonSaveItem
        '
        Me.RibbonSaveItem.Caption = ""
        Me.RibbonSaveItem.Id = 10
        Me.RibbonSaveItem.LargeImageIndex = 4
        Me.RibbonSaveItem.Name = "RibbonSaveItem"
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.RibbonSaveItem.SuperTip = SuperToolTip2
        '
        'RibbonDelete
        '
        Me.RibbonDelete.Caption = ""
        Me.RibbonDelete.Id = 11
        Me.RibbonDelete.LargeImageIndex = 3
        Me.RibbonDelete.Name = "RibbonDelete"
        ToolTipTitleItem5.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.RibbonDelete.SuperTip = SuperToolTip3
        '
        'RibbonExport
        '
        Me.RibbonExport.Caption = ""
        Me.RibbonExport.Id = 13
        Me.RibbonExport.LargeImageIndex = 5
        Me.RibbonExport.Name = "RibbonExport"
        '
        'RibbonImport
        '
        Me.RibbonImport.Caption = ""
        Me.RibbonImport.Id = 14
        Me.RibbonImport.LargeImageIndex = 5
        Me.RibbonImport.Name = "RibbonImport"
        '
        'RibbonLargeImageCollection
        '
        Me.RibbonLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonLargeImageCollection.ImageStream = CType(resources.GetObject("RibbonLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonLargeImageCollection.Images.SetKeyName(0, "")
        Me.RibbonLargeImageCollection.Images.SetKeyName(1, "")
        Me.RibbonLargeImageCollection.Images.SetKeyName(2, "")
        Me.RibbonLargeImageCollection.Images.SetKeyName(3, "")
        Me.RibbonLargeImageCollection.Images.SetKeyName(4, "")
        Me.RibbonLargeImageCollection.Images.SetKeyName(5, "")
        '
        'PagoGrid
        '
        Me.PagoGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PagoGrid.Location = New System.Drawing.Point(0, 0)
        Me.PagoGrid.MainView = Me.PagoGridView
        Me.PagoGrid.MenuManager = Me.RibbonControl
        Me.PagoGrid.Name = "PagoGrid"
        Me.PagoGrid.Size = New System.Drawing.Size(780, 417)
        Me.PagoGrid.TabIndex = 0
        Me.PagoGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PagoGridView})
        '
        'PagoGridView
        '
        Me.PagoGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CPColumn, Me.IdColumn, Me.FolioColumn})
        Me.PagoGridView.GridControl = Me.PagoGrid
        Me.PagoGridView.GroupPanelText = ""
        Me.PagoGridView.Name = "PagoGridView"
        Me.PagoGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.PagoGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.PagoGridView.OptionsBehavior.Editable = False
        Me.PagoGridView.OptionsBehavior.ReadOnly = True
        Me.PagoGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'CPColumn
        '
        Me.CPColumn.Caption = ""
        Me.CPColumn.FieldName = ""
        Me.CPColumn.Name = "CPColumn"
        '
        'IdColumn
        '
        Me.IdColumn.Caption = ""
        Me.IdColumn.FieldName = ""
        Me.IdColumn.Name = "IdColumn"
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        Me.IdColumn.Width = 89
        '
        'FolioColumn
        '
        Me.FolioColumn.Caption = ""
        Me.FolioColumn.FieldName = ""
        Me.FolioColumn.Name = "FolioColumn"
        Me.FolioColumn.Visible = True
        Me.FolioColumn.VisibleIndex = 1
        '
        'OptionsGroup
        '
        Me.OptionsGroup.ItemLinks.Add(Me.RibbonAdd)
        Me.OptionsGroup.ItemLinks.Add(Me.RibbonSaveItem)
        Me.OptionsGroup.ItemLinks.Add(Me.RibbonDelete)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Text = ""
        '
        'VisualGroup
        '
        Me.VisualGroup.Name = "VisualGroup"
        Me.VisualGroup.Text = ""
        '
        'xFEC1080010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC1080010"
        Me.Text = ""
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagoGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents PagoGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PagoGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RibbonSaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CPColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArchivoGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents VisualGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FolioColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonImport As DevExpress.XtraBars.BarButtonItem
End Class
