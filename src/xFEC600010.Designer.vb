<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC600010
    Inherits MINETRA.WinForms.eBookGeneralRibbonForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC600010))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.CLS_InformeInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ConsultarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ExportarExcelBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.VistaPreviaBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CFDIDeleteBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraGridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioBookIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioSeriesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IEPSTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReceiverRFCColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SubTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescuentoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IVATotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraGridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FormDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CanceledDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComprobanteBookIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SerieColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FolioColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipoPlantillaColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GranTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CanceledColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PrintedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProgressBar1 = New MINETRA.WinForms.XtraProgressControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLS_InformeInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ConsultarBarButtonItem, Me.CancelarBarButtonItem, Me.VistaPreviaBarButtonItem, Me.ExportarExcelBarButtonItem, Me.CFDIDeleteBarButtonItem})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Controls.Add(Me.ProgressBar1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Detail.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Excel.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Preview.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Delete.png")
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "consweb.jpg")
        Me.ImageCollection1.Images.SetKeyName(1, "Copy.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Cut.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Detail.png")
        Me.ImageCollection1.Images.SetKeyName(4, "consolftwin.jpg")
        Me.ImageCollection1.Images.SetKeyName(5, "Delete.png")
        Me.ImageCollection1.Images.SetKeyName(6, "Binocular.png")
        Me.ImageCollection1.Images.SetKeyName(7, "Selected.png")
        Me.ImageCollection1.Images.SetKeyName(8, "New.png")
        Me.ImageCollection1.Images.SetKeyName(9, "Preview.png")
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "Detail.png")
        '
        'CLS_InformeInfoBindingSource
        '
        Me.CLS_InformeInfoBindingSource.DataSource = GetType(CLS_InformeInfo)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Caratula"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ConsultarBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.CancelarBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Ventas"
        '
        'ConsultarBarButtonItem
        '
        Me.ConsultarBarButtonItem.Caption = "Consultar"
        Me.ConsultarBarButtonItem.Id = 7
        Me.ConsultarBarButtonItem.LargeImageIndex = 0
        Me.ConsultarBarButtonItem.Name = "ConsultarBarButtonItem"
        ToolTipTitleItem9.Text = "Consultar"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Presione el botón consultar para obtener los comprobantes cancelados pendientes " &
    "de cancelar en el SAT"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = resources.GetString("ToolTipTitleItem10.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem9)
        SuperToolTip3.Items.Add(ToolTipItem9)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip3.Items.Add(ToolTipTitleItem10)
        Me.ConsultarBarButtonItem.SuperTip = SuperToolTip3
        '
        'CancelarBarButtonItem
        '
        Me.CancelarBarButtonItem.Caption = "Cancelar"
        Me.CancelarBarButtonItem.Id = 8
        Me.CancelarBarButtonItem.LargeImageIndex = 1
        Me.CancelarBarButtonItem.Name = "CancelarBarButtonItem"
        ToolTipTitleItem1.Text = "Cancelar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Presione el botón cancelar para intentar nuevamente cancelar los CFDI seleccionad" &
    "os"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = resources.GetString("ToolTipTitleItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.CancelarBarButtonItem.SuperTip = SuperToolTip1
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.ExportarExcelBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.VistaPreviaBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.CFDIDeleteBarButtonItem)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Herramientas"
        '
        'ExportarExcelBarButtonItem
        '
        Me.ExportarExcelBarButtonItem.Caption = "Vista previa"
        Me.ExportarExcelBarButtonItem.Id = 10
        Me.ExportarExcelBarButtonItem.LargeImageIndex = 8
        Me.ExportarExcelBarButtonItem.Name = "ExportarExcelBarButtonItem"
        '
        'VistaPreviaBarButtonItem
        '
        Me.VistaPreviaBarButtonItem.Caption = "Exportar a Excel"
        Me.VistaPreviaBarButtonItem.Id = 9
        Me.VistaPreviaBarButtonItem.LargeImageIndex = 7
        Me.VistaPreviaBarButtonItem.Name = "VistaPreviaBarButtonItem"
        ToolTipTitleItem11.Text = "Exportar a Excel"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Para abrir el libro de trabajo de Microsoft Excel en donde se han agregado los co" &
    "mprobantes de la lista, presione el botón de exportar."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = resources.GetString("ToolTipTitleItem12.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem11)
        SuperToolTip2.Items.Add(ToolTipItem10)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip2.Items.Add(ToolTipTitleItem12)
        Me.VistaPreviaBarButtonItem.SuperTip = SuperToolTip2
        '
        'CFDIDeleteBarButtonItem
        '
        Me.CFDIDeleteBarButtonItem.Caption = "Eliminar"
        Me.CFDIDeleteBarButtonItem.Id = 11
        Me.CFDIDeleteBarButtonItem.LargeImageIndex = 9
        Me.CFDIDeleteBarButtonItem.Name = "CFDIDeleteBarButtonItem"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(782, 417)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.XtraGridColumn7, Me.IdColumn, Me.FolioBookIdColumn, Me.FolioSeriesColumn, Me.FolioNumberColumn, Me.IEPSTotalColumn, Me.ReceiverRFCColumn, Me.SubTotalColumn, Me.DescuentoColumn, Me.IVATotalColumn, Me.XtraGridColumn6, Me.FormDateColumn, Me.CanceledDateColumn, Me.ComprobanteBookIdColumn, Me.SerieColumn, Me.FolioColumn, Me.TipoPlantillaColumn, Me.GranTotalColumn, Me.CanceledColumn, Me.PrintedColumn})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'XtraGridColumn7
        '
        Me.XtraGridColumn7.Caption = "No."
        Me.XtraGridColumn7.FieldName = "FolioSeries"
        Me.XtraGridColumn7.Name = "XtraGridColumn7"
        Me.XtraGridColumn7.OptionsColumn.AllowEdit = False
        Me.XtraGridColumn7.OptionsColumn.AllowFocus = False
        Me.XtraGridColumn7.OptionsColumn.ReadOnly = True
        Me.XtraGridColumn7.Visible = True
        Me.XtraGridColumn7.VisibleIndex = 0
        '
        'IdColumn
        '
        Me.IdColumn.Caption = "ID"
        Me.IdColumn.FieldName = "Id"
        Me.IdColumn.Name = "IdColumn"
        Me.IdColumn.OptionsColumn.AllowEdit = False
        Me.IdColumn.OptionsColumn.AllowFocus = False
        Me.IdColumn.OptionsColumn.ReadOnly = True
        Me.IdColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 1
        '
        'FolioBookIdColumn
        '
        Me.FolioBookIdColumn.Caption = "FolioBookId"
        Me.FolioBookIdColumn.FieldName = "FolioBookId"
        Me.FolioBookIdColumn.Name = "FolioBookIdColumn"
        Me.FolioBookIdColumn.OptionsColumn.AllowEdit = False
        Me.FolioBookIdColumn.OptionsColumn.AllowFocus = False
        Me.FolioBookIdColumn.OptionsColumn.ReadOnly = True
        Me.FolioBookIdColumn.Visible = True
        Me.FolioBookIdColumn.VisibleIndex = 2
        '
        'FolioSeriesColumn
        '
        Me.FolioSeriesColumn.Caption = "Serie"
        Me.FolioSeriesColumn.FieldName = "FolioSeries"
        Me.FolioSeriesColumn.Name = "FolioSeriesColumn"
        Me.FolioSeriesColumn.OptionsColumn.AllowEdit = False
        Me.FolioSeriesColumn.OptionsColumn.AllowFocus = False
        Me.FolioSeriesColumn.OptionsColumn.ReadOnly = True
        Me.FolioSeriesColumn.Visible = True
        Me.FolioSeriesColumn.VisibleIndex = 3
        '
        'FolioNumberColumn
        '
        Me.FolioNumberColumn.Caption = "Número"
        Me.FolioNumberColumn.FieldName = "FolioNumber"
        Me.FolioNumberColumn.Name = "FolioNumberColumn"
        Me.FolioNumberColumn.OptionsColumn.AllowEdit = False
        Me.FolioNumberColumn.OptionsColumn.AllowFocus = False
        Me.FolioNumberColumn.OptionsColumn.ReadOnly = True
        Me.FolioNumberColumn.Visible = True
        Me.FolioNumberColumn.VisibleIndex = 4
        '
        'IEPSTotalColumn
        '
        Me.IEPSTotalColumn.Caption = "IEPS"
        Me.IEPSTotalColumn.FieldName = "IEPSTotal"
        Me.IEPSTotalColumn.Name = "IEPSTotalColumn"
        Me.IEPSTotalColumn.OptionsColumn.AllowEdit = False
        Me.IEPSTotalColumn.OptionsColumn.AllowFocus = False
        Me.IEPSTotalColumn.OptionsColumn.ReadOnly = True
        Me.IEPSTotalColumn.Visible = True
        Me.IEPSTotalColumn.VisibleIndex = 6
        '
        'ReceiverRFCColumn
        '
        Me.ReceiverRFCColumn.Caption = "RFC"
        Me.ReceiverRFCColumn.FieldName = "ReceiverRFC"
        Me.ReceiverRFCColumn.Name = "ReceiverRFCColumn"
        Me.ReceiverRFCColumn.OptionsColumn.AllowEdit = False
        Me.ReceiverRFCColumn.OptionsColumn.AllowFocus = False
        Me.ReceiverRFCColumn.OptionsColumn.ReadOnly = True
        Me.ReceiverRFCColumn.Visible = True
        Me.ReceiverRFCColumn.VisibleIndex = 7
        '
        'SubTotalColumn
        '
        Me.SubTotalColumn.Caption = "SubTotal"
        Me.SubTotalColumn.DisplayFormat.FormatString = "{0:n2}"
        Me.SubTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SubTotalColumn.FieldName = "SubTotal"
        Me.SubTotalColumn.Name = "SubTotalColumn"
        Me.SubTotalColumn.OptionsColumn.AllowEdit = False
        Me.SubTotalColumn.OptionsColumn.AllowFocus = False
        Me.SubTotalColumn.OptionsColumn.ReadOnly = True
        Me.SubTotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SubTotal", "{0:n2}")})
        Me.SubTotalColumn.Visible = True
        Me.SubTotalColumn.VisibleIndex = 8
        '
        'DescuentoColumn
        '
        Me.DescuentoColumn.Caption = "Descuento"
        Me.DescuentoColumn.DisplayFormat.FormatString = "{0:n2}"
        Me.DescuentoColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DescuentoColumn.FieldName = "Descuento"
        Me.DescuentoColumn.Name = "DescuentoColumn"
        Me.DescuentoColumn.OptionsColumn.AllowEdit = False
        Me.DescuentoColumn.OptionsColumn.AllowFocus = False
        Me.DescuentoColumn.OptionsColumn.ReadOnly = True
        Me.DescuentoColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Descuento", "{0:n2}")})
        Me.DescuentoColumn.Visible = True
        Me.DescuentoColumn.VisibleIndex = 9
        '
        'IVATotalColumn
        '
        Me.IVATotalColumn.Caption = "IVATotal"
        Me.IVATotalColumn.DisplayFormat.FormatString = "{0:n2}"
        Me.IVATotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.IVATotalColumn.FieldName = "IVATotal"
        Me.IVATotalColumn.Name = "IVATotalColumn"
        Me.IVATotalColumn.OptionsColumn.AllowEdit = False
        Me.IVATotalColumn.OptionsColumn.AllowFocus = False
        Me.IVATotalColumn.OptionsColumn.ReadOnly = True
        Me.IVATotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IVATotal", "{0:n2}")})
        Me.IVATotalColumn.Visible = True
        Me.IVATotalColumn.VisibleIndex = 10
        '
        'XtraGridColumn6
        '
        Me.XtraGridColumn6.Caption = "Estado"
        Me.XtraGridColumn6.FieldName = "CFDIGenerated"
        Me.XtraGridColumn6.Name = "XtraGridColumn6"
        Me.XtraGridColumn6.OptionsColumn.AllowEdit = False
        Me.XtraGridColumn6.OptionsColumn.AllowFocus = False
        Me.XtraGridColumn6.OptionsColumn.ReadOnly = True
        Me.XtraGridColumn6.Visible = True
        Me.XtraGridColumn6.VisibleIndex = 11
        '
        'FormDateColumn
        '
        Me.FormDateColumn.Caption = "Fecha"
        Me.FormDateColumn.FieldName = "FormDate"
        Me.FormDateColumn.Name = "FormDateColumn"
        Me.FormDateColumn.OptionsColumn.AllowEdit = False
        Me.FormDateColumn.OptionsColumn.AllowFocus = False
        Me.FormDateColumn.OptionsColumn.ReadOnly = True
        Me.FormDateColumn.Visible = True
        Me.FormDateColumn.VisibleIndex = 5
        '
        'CanceledDateColumn
        '
        Me.CanceledDateColumn.Caption = "Fecha can."
        Me.CanceledDateColumn.FieldName = "CanceledDate"
        Me.CanceledDateColumn.Name = "CanceledDateColumn"
        Me.CanceledDateColumn.OptionsColumn.AllowEdit = False
        Me.CanceledDateColumn.OptionsColumn.AllowFocus = False
        Me.CanceledDateColumn.OptionsColumn.ReadOnly = True
        '
        'ComprobanteBookIdColumn
        '
        Me.ComprobanteBookIdColumn.Caption = "Libro"
        Me.ComprobanteBookIdColumn.FieldName = "ComprobanteBookId"
        Me.ComprobanteBookIdColumn.Name = "ComprobanteBookIdColumn"
        Me.ComprobanteBookIdColumn.OptionsColumn.AllowEdit = False
        Me.ComprobanteBookIdColumn.OptionsColumn.AllowFocus = False
        Me.ComprobanteBookIdColumn.OptionsColumn.ReadOnly = True
        '
        'SerieColumn
        '
        Me.SerieColumn.Caption = "Serie"
        Me.SerieColumn.FieldName = "FolioSeries"
        Me.SerieColumn.Name = "SerieColumn"
        Me.SerieColumn.OptionsColumn.AllowEdit = False
        Me.SerieColumn.OptionsColumn.AllowFocus = False
        Me.SerieColumn.OptionsColumn.ReadOnly = True
        '
        'FolioColumn
        '
        Me.FolioColumn.Caption = "No."
        Me.FolioColumn.FieldName = "FolioNumber"
        Me.FolioColumn.Name = "FolioColumn"
        Me.FolioColumn.OptionsColumn.AllowEdit = False
        Me.FolioColumn.OptionsColumn.AllowFocus = False
        Me.FolioColumn.OptionsColumn.ReadOnly = True
        '
        'TipoPlantillaColumn
        '
        Me.TipoPlantillaColumn.Caption = "FolioStatus"
        Me.TipoPlantillaColumn.FieldName = "FolioStatus"
        Me.TipoPlantillaColumn.Name = "TipoPlantillaColumn"
        '
        'GranTotalColumn
        '
        Me.GranTotalColumn.Caption = "Gran total"
        Me.GranTotalColumn.FieldName = "GranTotal"
        Me.GranTotalColumn.GroupFormat.FormatString = "{0:n2}"
        Me.GranTotalColumn.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GranTotalColumn.Name = "GranTotalColumn"
        '
        'CanceledColumn
        '
        Me.CanceledColumn.Caption = "Estado"
        Me.CanceledColumn.FieldName = "Canceled"
        Me.CanceledColumn.Name = "CanceledColumn"
        Me.CanceledColumn.OptionsColumn.AllowEdit = False
        Me.CanceledColumn.OptionsColumn.AllowFocus = False
        Me.CanceledColumn.OptionsColumn.ReadOnly = True
        Me.CanceledColumn.Visible = True
        Me.CanceledColumn.VisibleIndex = 12
        '
        'PrintedColumn
        '
        Me.PrintedColumn.Caption = "Imp."
        Me.PrintedColumn.FieldName = "Printed"
        Me.PrintedColumn.Name = "PrintedColumn"
        Me.PrintedColumn.OptionsColumn.AllowEdit = False
        Me.PrintedColumn.OptionsColumn.AllowFocus = False
        Me.PrintedColumn.OptionsColumn.ReadOnly = True
        Me.PrintedColumn.Visible = True
        Me.PrintedColumn.VisibleIndex = 13
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(316, 124)
        Me.ProgressBar1.MaxValue = 100
        Me.ProgressBar1.MinValue = 0
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.ShowPorcentage = False
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 150)
        Me.ProgressBar1.Step = 0
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Value = 0
        '
        'xFEC600010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Name = "xFEC600010"
        Me.ShowInTaskbar = True
        Me.Text = "Cancelar CFDI"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLS_InformeInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents CLS_InformeInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ConsultarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CancelarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents VistaPreviaBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraGridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioBookIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioSeriesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IEPSTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReceiverRFCColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SubTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescuentoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IVATotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraGridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FormDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CanceledDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComprobanteBookIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SerieColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FolioColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProgressBar1 As MINETRA.WinForms.XtraProgressControl
    Friend WithEvents TipoPlantillaColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GranTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExportarExcelBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CFDIDeleteBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents CanceledColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintedColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
