<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC530011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC530011))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SmallImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemEditReportName = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDesignReportLayout = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemPreviewReport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintReportToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFindTaskByName = New DevExpress.XtraBars.BarButtonItem()
        Me.GridTipoComprobante = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnReportName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxReportName = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumnReportType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditReportType = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumnFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTipoComprobante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditReportType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemEditReportName, Me.BarButtonItemDesignReportLayout, Me.BarButtonItemPreviewReport, Me.BarButtonItemPrintReportToExcel, Me.BarButtonItemFindTaskByName})
        Me.RibbonControl.LargeImages = Me.ImageCollection
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(590, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridTipoComprobante)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(590, 180)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "document_edit.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "document_preview.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "database_keyfields.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "search.ico")
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "document_toolbar.png")
        Me.ImageCollection.Images.SetKeyName(1, "document_edit.ico")
        Me.ImageCollection.Images.SetKeyName(2, "database_keyfields.ico")
        Me.ImageCollection.Images.SetKeyName(3, "search.ico")
        Me.ImageCollection.Images.SetKeyName(4, "document_preview.png")
        Me.ImageCollection.Images.SetKeyName(5, "printerml.png")
        Me.ImageCollection.Images.SetKeyName(6, "document_properties.ico")
        Me.ImageCollection.Images.SetKeyName(7, "microsoft-excel.ico")
        Me.ImageCollection.Images.SetKeyName(8, "archive.ico")
        '
        'SmallImageCollection
        '
        Me.SmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SmallImageCollection.Images.SetKeyName(0, "document_toolbar.png")
        Me.SmallImageCollection.Images.SetKeyName(1, "database_keyfields.ico")
        Me.SmallImageCollection.Images.SetKeyName(2, "database_keyfields.ico")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "FiltersRibbonPage"
        Me.RibbonPage1.Text = "Página de filtros"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemEditReportName)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemDesignReportLayout)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Configuración de reportes"
        '
        'BarButtonItemEditReportName
        '
        Me.BarButtonItemEditReportName.Caption = "Editar Reporte"
        Me.BarButtonItemEditReportName.Id = 7
        Me.BarButtonItemEditReportName.LargeImageIndex = 4
        Me.BarButtonItemEditReportName.Name = "BarButtonItemEditReportName"
        ToolTipTitleItem7.Text = "Editar Reporte"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Seleccionar el nombre del reporte"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Clic izquierdo de mouse"
        SuperToolTip3.Items.Add(ToolTipTitleItem7)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        Me.BarButtonItemEditReportName.SuperTip = SuperToolTip3
        '
        'BarButtonItemDesignReportLayout
        '
        Me.BarButtonItemDesignReportLayout.Caption = "Diseñar Reporte"
        Me.BarButtonItemDesignReportLayout.Id = 8
        Me.BarButtonItemDesignReportLayout.LargeImageIndex = 5
        Me.BarButtonItemDesignReportLayout.Name = "BarButtonItemDesignReportLayout"
        ToolTipTitleItem9.Text = "Diseñar Reporte"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Crear o modificar el contenido del reporte"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Clic izquierdo de mouse"
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem10)
        Me.BarButtonItemDesignReportLayout.SuperTip = SuperToolTip4
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemPreviewReport)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemPrintReportToExcel)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemFindTaskByName)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Herramientas"
        '
        'BarButtonItemPreviewReport
        '
        Me.BarButtonItemPreviewReport.Caption = "Vista preliminar del reporte"
        Me.BarButtonItemPreviewReport.Id = 9
        Me.BarButtonItemPreviewReport.LargeImageIndex = 7
        Me.BarButtonItemPreviewReport.Name = "BarButtonItemPreviewReport"
        '
        'BarButtonItemPrintReportToExcel
        '
        Me.BarButtonItemPrintReportToExcel.Caption = "Exportar a Excel"
        Me.BarButtonItemPrintReportToExcel.Id = 10
        Me.BarButtonItemPrintReportToExcel.LargeImageIndex = 6
        Me.BarButtonItemPrintReportToExcel.Name = "BarButtonItemPrintReportToExcel"
        '
        'BarButtonItemFindTaskByName
        '
        Me.BarButtonItemFindTaskByName.Caption = "Buscar por Nombre"
        Me.BarButtonItemFindTaskByName.Id = 11
        Me.BarButtonItemFindTaskByName.LargeImageIndex = 8
        Me.BarButtonItemFindTaskByName.Name = "BarButtonItemFindTaskByName"
        '
        'GridTipoComprobante
        '
        Me.GridTipoComprobante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTipoComprobante.Location = New System.Drawing.Point(0, 0)
        Me.GridTipoComprobante.MainView = Me.GridView1
        Me.GridTipoComprobante.MenuManager = Me.RibbonControl
        Me.GridTipoComprobante.Name = "GridTipoComprobante"
        Me.GridTipoComprobante.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxReportName, Me.RepositoryItemButtonEditReportType})
        Me.GridTipoComprobante.Size = New System.Drawing.Size(590, 180)
        Me.GridTipoComprobante.TabIndex = 0
        Me.GridTipoComprobante.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyFieldName, Me.GridColumnDescription, Me.GridColumnReportName, Me.GridColumnReportType, Me.GridColumnFecha})
        Me.GridView1.GridControl = Me.GridTipoComprobante
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        '
        'KeyFieldName
        '
        Me.KeyFieldName.Caption = "ID"
        Me.KeyFieldName.FieldName = "ID_CATEGORIA"
        Me.KeyFieldName.Name = "KeyFieldName"
        Me.KeyFieldName.OptionsColumn.AllowEdit = False
        Me.KeyFieldName.OptionsColumn.ReadOnly = True
        Me.KeyFieldName.Visible = True
        Me.KeyFieldName.VisibleIndex = 0
        Me.KeyFieldName.Width = 25
        '
        'GridColumnDescription
        '
        Me.GridColumnDescription.Caption = "DESCRIPCIÓN"
        Me.GridColumnDescription.FieldName = "ID_SISTEMA"
        Me.GridColumnDescription.Name = "GridColumnDescription"
        Me.GridColumnDescription.OptionsColumn.AllowEdit = False
        Me.GridColumnDescription.OptionsColumn.ReadOnly = True
        Me.GridColumnDescription.Visible = True
        Me.GridColumnDescription.VisibleIndex = 1
        Me.GridColumnDescription.Width = 250
        '
        'GridColumnReportName
        '
        Me.GridColumnReportName.Caption = "NOMBRE REPORTE"
        Me.GridColumnReportName.ColumnEdit = Me.RepositoryItemComboBoxReportName
        Me.GridColumnReportName.FieldName = "REPORT_LAYOUT_DES"
        Me.GridColumnReportName.Name = "GridColumnReportName"
        Me.GridColumnReportName.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridColumnReportName.Visible = True
        Me.GridColumnReportName.VisibleIndex = 2
        '
        'RepositoryItemComboBoxReportName
        '
        Me.RepositoryItemComboBoxReportName.AutoHeight = False
        Me.RepositoryItemComboBoxReportName.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxReportName.Items.AddRange(New Object() {"Factura", "Nota de crédito"})
        Me.RepositoryItemComboBoxReportName.Name = "RepositoryItemComboBoxReportName"
        Me.RepositoryItemComboBoxReportName.NullText = "Factura"
        Me.RepositoryItemComboBoxReportName.NullValuePromptShowForEmptyValue = True
        Me.RepositoryItemComboBoxReportName.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumnReportType
        '
        Me.GridColumnReportType.Caption = "TIPO DE REPORTE"
        Me.GridColumnReportType.ColumnEdit = Me.RepositoryItemButtonEditReportType
        Me.GridColumnReportType.FieldName = "REPORT_LAYOUT_NAME"
        Me.GridColumnReportType.Name = "GridColumnReportType"
        Me.GridColumnReportType.Visible = True
        Me.GridColumnReportType.VisibleIndex = 3
        Me.GridColumnReportType.Width = 225
        '
        'RepositoryItemButtonEditReportType
        '
        Me.RepositoryItemButtonEditReportType.AutoHeight = False
        Me.RepositoryItemButtonEditReportType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditReportType.Name = "RepositoryItemButtonEditReportType"
        Me.RepositoryItemButtonEditReportType.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumnFecha
        '
        Me.GridColumnFecha.Caption = "Vista preliminar del reporte"
        Me.GridColumnFecha.FieldName = "FEC_MOD"
        Me.GridColumnFecha.Name = "FEC_MOD"
        Me.GridColumnFecha.Width = 25
        '
        'xFEC530011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(590, 342)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC530011"
        Me.Text = "Configuración de formatos de facturas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTipoComprobante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditReportType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents SmallImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItemEditReportName As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDesignReportLayout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridTipoComprobante As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnReportName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnReportType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxReportName As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemButtonEditReportType As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BarButtonItemPreviewReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrintReportToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFindTaskByName As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
