<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEP110010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEP110010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnEnviarAddenda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportarTabla = New DevExpress.XtraBars.BarButtonItem()
        Me.LargeImages = New DevExpress.Utils.ImageCollection()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.SmallImages = New DevExpress.Utils.ImageCollection()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clmnComplementoEnviado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnComprobanteIsSaved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnSerieFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnReceptor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnEntidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnSubtotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnIVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnCancelada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnErrorCancelacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnComplemento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraToolPanel = New DevExpress.XtraEditors.PanelControl()
        Me.btnCreate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbPeriodosMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.txtYear = New DevExpress.XtraEditors.SpinEdit()
        Me.lblYear = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmallImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraToolPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraToolPanel.SuspendLayout()
        CType(Me.cmbPeriodosMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEnviarAddenda, Me.btnExportarTabla})
        Me.RibbonControl.LargeImages = Me.LargeImages
        Me.RibbonControl.MaxItemId = 9
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(782, 144)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 180)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 368)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "check.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Gear.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "LockUnlock.gif")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Preview.gif")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Inicio"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEnviarAddenda)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExportarTabla)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Acciones"
        '
        'btnEnviarAddenda
        '
        Me.btnEnviarAddenda.Caption = "Enviar Complemento"
        Me.btnEnviarAddenda.Id = 7
        Me.btnEnviarAddenda.LargeImageIndex = 14
        Me.btnEnviarAddenda.Name = "btnEnviarAddenda"
        '
        'btnExportarTabla
        '
        Me.btnExportarTabla.Caption = "Exportar Reporte"
        Me.btnExportarTabla.Id = 8
        Me.btnExportarTabla.LargeImageIndex = 6
        Me.btnExportarTabla.Name = "btnExportarTabla"
        '
        'LargeImages
        '
        Me.LargeImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImages.Images.SetKeyName(0, "LargeSaveChanges.png")
        Me.LargeImages.Images.SetKeyName(1, "Log.png")
        Me.LargeImages.Images.SetKeyName(2, "LargePrint.png")
        Me.LargeImages.Images.SetKeyName(3, "exportar-pdf.png")
        Me.LargeImages.Images.SetKeyName(4, "fuente.png")
        Me.LargeImages.Images.SetKeyName(5, "configuracion.png")
        Me.LargeImages.Images.SetKeyName(6, "retencion.png")
        Me.LargeImages.Images.SetKeyName(7, "Preview.gif")
        Me.LargeImages.Images.SetKeyName(8, "impresora2.png")
        Me.LargeImages.Images.SetKeyName(9, "preview2.png")
        Me.LargeImages.Images.SetKeyName(10, "excel2007.png")
        Me.LargeImages.Images.SetKeyName(11, "pdf.png")
        Me.LargeImages.Images.SetKeyName(12, "text.png")
        Me.LargeImages.Images.SetKeyName(13, "csv.png")
        Me.LargeImages.Images.SetKeyName(14, "Delete.gif")
        '
        'SmallImages
        '
        Me.SmallImages.ImageStream = CType(resources.GetObject("SmallImages.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SmallImages.Images.SetKeyName(0, "Preview.gif")
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(782, 368)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmnComplementoEnviado, Me.clmnComprobanteIsSaved, Me.clmnSerieFolio, Me.clmnReceptor, Me.clmnFecha, Me.clmnTipo, Me.clmnEntidad, Me.clmnSubtotal, Me.clmnIVA, Me.clmnTotal, Me.clmnCancelada, Me.clmnErrorCancelacion, Me.clmnComplemento})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowFooter = True
        '
        'clmnComplementoEnviado
        '
        Me.clmnComplementoEnviado.Caption = "wasSent"
        Me.clmnComplementoEnviado.FieldName = "wasSent"
        Me.clmnComplementoEnviado.Name = "clmnComplementoEnviado"
        Me.clmnComplementoEnviado.OptionsColumn.AllowEdit = False
        Me.clmnComplementoEnviado.OptionsColumn.AllowFocus = False
        Me.clmnComplementoEnviado.OptionsColumn.ReadOnly = True
        '
        'clmnComprobanteIsSaved
        '
        Me.clmnComprobanteIsSaved.Caption = "sentTimes"
        Me.clmnComprobanteIsSaved.FieldName = "sentTimes"
        Me.clmnComprobanteIsSaved.Name = "clmnComprobanteIsSaved"
        Me.clmnComprobanteIsSaved.OptionsColumn.AllowEdit = False
        Me.clmnComprobanteIsSaved.OptionsColumn.AllowFocus = False
        Me.clmnComprobanteIsSaved.OptionsColumn.ReadOnly = True
        Me.clmnComprobanteIsSaved.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "sentTimes", "{0}")})
        Me.clmnComprobanteIsSaved.Visible = True
        Me.clmnComprobanteIsSaved.VisibleIndex = 0
        '
        'clmnSerieFolio
        '
        Me.clmnSerieFolio.Caption = "Serie/Folio"
        Me.clmnSerieFolio.FieldName = "FolioSeries"
        Me.clmnSerieFolio.Name = "clmnSerieFolio"
        Me.clmnSerieFolio.OptionsColumn.AllowEdit = False
        Me.clmnSerieFolio.OptionsColumn.AllowFocus = False
        Me.clmnSerieFolio.OptionsColumn.ReadOnly = True
        Me.clmnSerieFolio.Visible = True
        Me.clmnSerieFolio.VisibleIndex = 1
        '
        'clmnReceptor
        '
        Me.clmnReceptor.Caption = "Receptor"
        Me.clmnReceptor.FieldName = "RazonSocialReceptor"
        Me.clmnReceptor.Name = "clmnReceptor"
        Me.clmnReceptor.OptionsColumn.AllowEdit = False
        Me.clmnReceptor.OptionsColumn.AllowFocus = False
        Me.clmnReceptor.OptionsColumn.ReadOnly = True
        Me.clmnReceptor.Visible = True
        Me.clmnReceptor.VisibleIndex = 2
        '
        'clmnFecha
        '
        Me.clmnFecha.Caption = "Fecha"
        Me.clmnFecha.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.clmnFecha.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.clmnFecha.FieldName = "Fecha"
        Me.clmnFecha.Name = "clmnFecha"
        Me.clmnFecha.OptionsColumn.AllowEdit = False
        Me.clmnFecha.OptionsColumn.AllowFocus = False
        Me.clmnFecha.OptionsColumn.ReadOnly = True
        Me.clmnFecha.Visible = True
        Me.clmnFecha.VisibleIndex = 3
        '
        'clmnTipo
        '
        Me.clmnTipo.Caption = "Tipo"
        Me.clmnTipo.FieldName = "ComprobanteBookSerieFolio"
        Me.clmnTipo.Name = "clmnTipo"
        Me.clmnTipo.OptionsColumn.AllowEdit = False
        Me.clmnTipo.OptionsColumn.AllowFocus = False
        Me.clmnTipo.OptionsColumn.ReadOnly = True
        Me.clmnTipo.Visible = True
        Me.clmnTipo.VisibleIndex = 4
        '
        'clmnEntidad
        '
        Me.clmnEntidad.Caption = "Entidad"
        Me.clmnEntidad.FieldName = "EntidadFederativa"
        Me.clmnEntidad.Name = "clmnEntidad"
        Me.clmnEntidad.OptionsColumn.AllowEdit = False
        Me.clmnEntidad.OptionsColumn.AllowFocus = False
        Me.clmnEntidad.OptionsColumn.ReadOnly = True
        Me.clmnEntidad.Visible = True
        Me.clmnEntidad.VisibleIndex = 5
        '
        'clmnSubtotal
        '
        Me.clmnSubtotal.Caption = "Subtotal"
        Me.clmnSubtotal.DisplayFormat.FormatString = "{0:c2}"
        Me.clmnSubtotal.FieldName = "Subtotal"
        Me.clmnSubtotal.Name = "clmnSubtotal"
        Me.clmnSubtotal.OptionsColumn.AllowEdit = False
        Me.clmnSubtotal.OptionsColumn.AllowFocus = False
        Me.clmnSubtotal.OptionsColumn.ReadOnly = True
        Me.clmnSubtotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Subtotal", "{0:c2}")})
        Me.clmnSubtotal.Visible = True
        Me.clmnSubtotal.VisibleIndex = 6
        '
        'clmnIVA
        '
        Me.clmnIVA.Caption = "IVA"
        Me.clmnIVA.DisplayFormat.FormatString = "{0:c2}"
        Me.clmnIVA.FieldName = "IVA"
        Me.clmnIVA.Name = "clmnIVA"
        Me.clmnIVA.OptionsColumn.AllowEdit = False
        Me.clmnIVA.OptionsColumn.AllowFocus = False
        Me.clmnIVA.OptionsColumn.ReadOnly = True
        Me.clmnIVA.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IVA", "{0:c2}")})
        Me.clmnIVA.Visible = True
        Me.clmnIVA.VisibleIndex = 7
        '
        'clmnTotal
        '
        Me.clmnTotal.Caption = "Total"
        Me.clmnTotal.DisplayFormat.FormatString = "{0:c2}"
        Me.clmnTotal.FieldName = "Total"
        Me.clmnTotal.Name = "clmnTotal"
        Me.clmnTotal.OptionsColumn.AllowEdit = False
        Me.clmnTotal.OptionsColumn.AllowFocus = False
        Me.clmnTotal.OptionsColumn.ReadOnly = True
        Me.clmnTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "{0:c2}")})
        Me.clmnTotal.Visible = True
        Me.clmnTotal.VisibleIndex = 8
        '
        'clmnCancelada
        '
        Me.clmnCancelada.Caption = "Cancelada"
        Me.clmnCancelada.FieldName = "wasCancelled"
        Me.clmnCancelada.Name = "clmnCancelada"
        Me.clmnCancelada.OptionsColumn.AllowEdit = False
        Me.clmnCancelada.OptionsColumn.AllowFocus = False
        Me.clmnCancelada.OptionsColumn.ReadOnly = True
        Me.clmnCancelada.Visible = True
        Me.clmnCancelada.VisibleIndex = 9
        '
        'clmnErrorCancelacion
        '
        Me.clmnErrorCancelacion.Caption = "cancelError"
        Me.clmnErrorCancelacion.FieldName = "CancelError"
        Me.clmnErrorCancelacion.Name = "clmnErrorCancelacion"
        Me.clmnErrorCancelacion.OptionsColumn.AllowEdit = False
        Me.clmnErrorCancelacion.OptionsColumn.AllowFocus = False
        Me.clmnErrorCancelacion.OptionsColumn.ReadOnly = True
        '
        'clmnComplemento
        '
        Me.clmnComplemento.Caption = "Complemento"
        Me.clmnComplemento.FieldName = "WithComplemento"
        Me.clmnComplemento.Name = "clmnComplemento"
        Me.clmnComplemento.OptionsColumn.AllowEdit = False
        Me.clmnComplemento.OptionsColumn.AllowFocus = False
        Me.clmnComplemento.OptionsColumn.ReadOnly = True
        Me.clmnComplemento.Visible = True
        Me.clmnComplemento.VisibleIndex = 10
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'XtraToolPanel
        '
        Me.XtraToolPanel.Controls.Add(Me.btnCreate)
        Me.XtraToolPanel.Controls.Add(Me.cmbPeriodosMes)
        Me.XtraToolPanel.Controls.Add(Me.lblMonth)
        Me.XtraToolPanel.Controls.Add(Me.txtYear)
        Me.XtraToolPanel.Controls.Add(Me.lblYear)
        Me.XtraToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraToolPanel.Location = New System.Drawing.Point(0, 144)
        Me.XtraToolPanel.Name = "XtraToolPanel"
        Me.XtraToolPanel.Size = New System.Drawing.Size(782, 36)
        Me.XtraToolPanel.TabIndex = 1
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(267, 6)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(74, 23)
        Me.btnCreate.TabIndex = 4
        Me.btnCreate.Text = "Generar"
        '
        'cmbPeriodosMes
        '
        Me.cmbPeriodosMes.Location = New System.Drawing.Point(161, 9)
        Me.cmbPeriodosMes.MenuManager = Me.RibbonControl
        Me.cmbPeriodosMes.Name = "cmbPeriodosMes"
        Me.cmbPeriodosMes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPeriodosMes.Properties.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cmbPeriodosMes.Size = New System.Drawing.Size(100, 20)
        Me.cmbPeriodosMes.TabIndex = 3
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(129, 12)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(26, 13)
        Me.lblMonth.TabIndex = 2
        Me.lblMonth.Text = "Mes:"
        '
        'txtYear
        '
        Me.txtYear.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtYear.Location = New System.Drawing.Point(44, 9)
        Me.txtYear.MenuManager = Me.RibbonControl
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtYear.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtYear.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtYear.Properties.Mask.EditMask = "d"
        Me.txtYear.Properties.MaxLength = 4
        Me.txtYear.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.txtYear.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtYear.Size = New System.Drawing.Size(79, 20)
        Me.txtYear.TabIndex = 1
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(12, 12)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(26, 13)
        Me.lblYear.TabIndex = 0
        Me.lblYear.Text = "Año:"
        '
        'xFEP110010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.Controls.Add(Me.XtraToolPanel)
        Me.Name = "xFEP110010"
        Me.Text = "Administrador de complementos"
        Me.Controls.SetChildIndex(Me.RibbonControl, 0)
        Me.Controls.SetChildIndex(Me.XtraToolPanel, 0)
        Me.Controls.SetChildIndex(Me.ClientPanel, 0)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmallImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraToolPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraToolPanel.ResumeLayout(False)
        Me.XtraToolPanel.PerformLayout()
        CType(Me.cmbPeriodosMes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnEnviarAddenda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarTabla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LargeImages As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents SmallImages As DevExpress.Utils.ImageCollection
    Friend WithEvents XtraToolPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCreate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbPeriodosMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents clmnComplementoEnviado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnComprobanteIsSaved As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnSerieFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnReceptor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnEntidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnSubtotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnIVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnCancelada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnErrorCancelacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmnComplemento As DevExpress.XtraGrid.Columns.GridColumn
End Class
