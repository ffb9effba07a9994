<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC240012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC240012))
        Me.grvRangoFolios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcIdSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFolioInicial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFolioFinal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdRangoFolios = New DevExpress.XtraGrid.GridControl()
        Me.grvRangoSeries = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcCertificoSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClaveAprobacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCSD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLlavePrivada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcContrasenaSat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFechaAprobacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemProgressBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GeneralLargeImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnSolicitar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsignar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportarAExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBuscar = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvRangoFolios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRangoFolios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvRangoSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnImprimir, Me.btnExportarAExcel, Me.btnBuscar, Me.btnSolicitar, Me.btnSubir, Me.btnAsignar})
        Me.RibbonControl.LargeImages = Me.GeneralLargeImageCollection
        Me.RibbonControl.MaxItemId = 19
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(703, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.grdRangoFolios)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(703, 215)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "information_16px_1150941_easyicon.net.png")
        '
        'grvRangoFolios
        '
        Me.grvRangoFolios.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcIdSerie, Me.gcSerie, Me.gcFolioInicial, Me.gcFolioFinal})
        Me.grvRangoFolios.GridControl = Me.grdRangoFolios
        Me.grvRangoFolios.Name = "grvRangoFolios"
        Me.grvRangoFolios.OptionsBehavior.Editable = False
        Me.grvRangoFolios.OptionsView.ShowGroupPanel = False
        '
        'gcIdSerie
        '
        Me.gcIdSerie.Caption = "Serie"
        Me.gcIdSerie.FieldName = "IdSerie"
        Me.gcIdSerie.Name = "gcIdSerie"
        Me.gcIdSerie.OptionsColumn.AllowEdit = False
        Me.gcIdSerie.OptionsColumn.ReadOnly = True
        Me.gcIdSerie.Visible = True
        Me.gcIdSerie.VisibleIndex = 1
        '
        'gcSerie
        '
        Me.gcSerie.Caption = "Descripción"
        Me.gcSerie.FieldName = "Serie"
        Me.gcSerie.Name = "gcSerie"
        Me.gcSerie.OptionsColumn.AllowEdit = False
        Me.gcSerie.OptionsColumn.ReadOnly = True
        Me.gcSerie.Visible = True
        Me.gcSerie.VisibleIndex = 0
        '
        'gcFolioInicial
        '
        Me.gcFolioInicial.Caption = "Folio Inicial"
        Me.gcFolioInicial.FieldName = "FolioInicial"
        Me.gcFolioInicial.Name = "gcFolioInicial"
        Me.gcFolioInicial.OptionsColumn.AllowEdit = False
        Me.gcFolioInicial.OptionsColumn.ReadOnly = True
        Me.gcFolioInicial.Visible = True
        Me.gcFolioInicial.VisibleIndex = 2
        '
        'gcFolioFinal
        '
        Me.gcFolioFinal.Caption = "Folio Final"
        Me.gcFolioFinal.FieldName = "FolioFinal"
        Me.gcFolioFinal.Name = "gcFolioFinal"
        Me.gcFolioFinal.OptionsColumn.AllowEdit = False
        Me.gcFolioFinal.OptionsColumn.ReadOnly = True
        Me.gcFolioFinal.Visible = True
        Me.gcFolioFinal.VisibleIndex = 3
        '
        'grdRangoFolios
        '
        Me.grdRangoFolios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRangoFolios.Location = New System.Drawing.Point(0, 0)
        Me.grdRangoFolios.MainView = Me.grvRangoSeries
        Me.grdRangoFolios.MenuManager = Me.RibbonControl
        Me.grdRangoFolios.Name = "grdRangoFolios"
        Me.grdRangoFolios.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar, Me.RepositoryItemTextEdit1})
        Me.grdRangoFolios.Size = New System.Drawing.Size(703, 215)
        Me.grdRangoFolios.TabIndex = 0
        Me.grdRangoFolios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvRangoSeries, Me.grvRangoFolios})
        '
        'grvRangoSeries
        '
        Me.grvRangoSeries.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcCertificoSerie, Me.gcClaveAprobacion, Me.gcCSD, Me.gcLlavePrivada, Me.gcContrasenaSat, Me.gcFechaAprobacion})
        Me.grvRangoSeries.GridControl = Me.grdRangoFolios
        Me.grvRangoSeries.Name = "grvRangoSeries"
        Me.grvRangoSeries.OptionsBehavior.Editable = False
        Me.grvRangoSeries.OptionsView.ShowGroupPanel = False
        '
        'gcCertificoSerie
        '
        Me.gcCertificoSerie.Caption = "No. de Serie del Certificado de Sello Digital"
        Me.gcCertificoSerie.FieldName = "No. Certificado"
        Me.gcCertificoSerie.Name = "gcCertificoSerie"
        Me.gcCertificoSerie.OptionsColumn.AllowEdit = False
        Me.gcCertificoSerie.OptionsColumn.ReadOnly = True
        Me.gcCertificoSerie.Visible = True
        Me.gcCertificoSerie.VisibleIndex = 0
        '
        'gcClaveAprobacion
        '
        Me.gcClaveAprobacion.Caption = "No. de Aprobación"
        Me.gcClaveAprobacion.FieldName = "No. de Aprobación"
        Me.gcClaveAprobacion.Name = "gcClaveAprobacion"
        Me.gcClaveAprobacion.OptionsColumn.AllowEdit = False
        Me.gcClaveAprobacion.OptionsColumn.ReadOnly = True
        Me.gcClaveAprobacion.Visible = True
        Me.gcClaveAprobacion.VisibleIndex = 1
        '
        'gcCSD
        '
        Me.gcCSD.Caption = "CSD"
        Me.gcCSD.FieldName = "CSD"
        Me.gcCSD.Name = "gcCSD"
        Me.gcCSD.OptionsColumn.AllowEdit = False
        Me.gcCSD.OptionsColumn.ReadOnly = True
        Me.gcCSD.Visible = True
        Me.gcCSD.VisibleIndex = 2
        '
        'gcLlavePrivada
        '
        Me.gcLlavePrivada.Caption = "Llave Privada"
        Me.gcLlavePrivada.FieldName = "Llave Privada"
        Me.gcLlavePrivada.Name = "gcLlavePrivada"
        Me.gcLlavePrivada.OptionsColumn.AllowEdit = False
        Me.gcLlavePrivada.OptionsColumn.ReadOnly = True
        Me.gcLlavePrivada.Visible = True
        Me.gcLlavePrivada.VisibleIndex = 3
        '
        'gcContrasenaSat
        '
        Me.gcContrasenaSat.Caption = "Contraseña"
        Me.gcContrasenaSat.FieldName = "Contraseña SAT"
        Me.gcContrasenaSat.Name = "gcContrasenaSat"
        Me.gcContrasenaSat.OptionsColumn.AllowEdit = False
        Me.gcContrasenaSat.OptionsColumn.ReadOnly = True
        Me.gcContrasenaSat.Visible = True
        Me.gcContrasenaSat.VisibleIndex = 4
        '
        'gcFechaAprobacion
        '
        Me.gcFechaAprobacion.Caption = "Fecha de Aprobación"
        Me.gcFechaAprobacion.FieldName = "Fecha de Aprobación"
        Me.gcFechaAprobacion.Name = "gcFechaAprobacion"
        Me.gcFechaAprobacion.OptionsColumn.AllowEdit = False
        Me.gcFechaAprobacion.OptionsColumn.ReadOnly = True
        Me.gcFechaAprobacion.Visible = True
        Me.gcFechaAprobacion.VisibleIndex = 5
        '
        'RepositoryItemProgressBar
        '
        Me.RepositoryItemProgressBar.Name = "RepositoryItemProgressBar"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GeneralLargeImageCollection
        '
        Me.GeneralLargeImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralLargeImageCollection.ImageStream = CType(resources.GetObject("GeneralLargeImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralLargeImageCollection.Images.SetKeyName(0, "")
        Me.GeneralLargeImageCollection.Images.SetKeyName(1, "")
        Me.GeneralLargeImageCollection.Images.SetKeyName(2, "Agregar3.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(3, "Modificar3.ico")
        Me.GeneralLargeImageCollection.Images.SetKeyName(4, "edit_remove")
        Me.GeneralLargeImageCollection.Images.SetKeyName(5, "")
        Me.GeneralLargeImageCollection.Images.SetKeyName(6, "edit_remove")
        Me.GeneralLargeImageCollection.Images.SetKeyName(7, "arrow_rotate_clockwise.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(8, "information_16px_1150941_easyicon.net.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(9, "printer2.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(10, "upload.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(11, "upload16.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(12, "upload32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(13, "password32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(14, "printer32.png")
        Me.GeneralLargeImageCollection.Images.SetKeyName(15, "gears_ico.ico")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones de Serie"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSolicitar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSubir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAsignar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Folios"
        '
        'btnSolicitar
        '
        Me.btnSolicitar.Caption = "Solicitar Folios"
        Me.btnSolicitar.Id = 16
        Me.btnSolicitar.LargeImageIndex = 13
        Me.btnSolicitar.Name = "btnSolicitar"
        '
        'btnSubir
        '
        Me.btnSubir.Caption = "Subir Certificado"
        Me.btnSubir.Id = 17
        Me.btnSubir.LargeImageIndex = 15
        Me.btnSubir.Name = "btnSubir"
        Me.btnSubir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnAsignar
        '
        Me.btnAsignar.Caption = "Asignar a Usuario"
        Me.btnAsignar.Id = 18
        Me.btnAsignar.LargeImageIndex = 14
        Me.btnAsignar.Name = "btnAsignar"
        Me.btnAsignar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnExportarAExcel)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnBuscar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Catálogo de Folios"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Id = 13
        Me.btnImprimir.LargeImageIndex = 11
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnExportarAExcel
        '
        Me.btnExportarAExcel.Caption = "Exportar a Excel"
        Me.btnExportarAExcel.Id = 14
        Me.btnExportarAExcel.LargeImageIndex = 10
        Me.btnExportarAExcel.Name = "btnExportarAExcel"
        '
        'btnBuscar
        '
        Me.btnBuscar.Caption = "Buscar"
        Me.btnBuscar.Id = 15
        Me.btnBuscar.LargeImageIndex = 12
        Me.btnBuscar.Name = "btnBuscar"
        '
        'xFEC240012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(703, 377)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC240012"
        Me.Text = "Series Interno"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvRangoFolios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRangoFolios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvRangoSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralLargeImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "Element Declaration"

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GeneralLargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdRangoFolios As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvRangoSeries As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grvRangoFolios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIdSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFolioInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFolioFinal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCertificoSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClaveAprobacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCSD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLlavePrivada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcContrasenaSat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFechaAprobacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarAExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemProgressBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnSolicitar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsignar As DevExpress.XtraBars.BarButtonItem
#End Region
End Class
