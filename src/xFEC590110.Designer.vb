<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC590110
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC590110))
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDocumentSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocumentNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocumentoDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPagar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colMonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TotalLabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextLabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RibbonImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
        Me.RibbonControl.LargeImages = Me.RibbonImageCollection
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(790, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.PanelControl1)
        Me.ClientPanel.Controls.Add(Me.PanelControl3)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(790, 437)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Page_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "CommentAdd_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Page_32x32.png")
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Agregar Seleccionadas"
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.LargeImageIndex = 4
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Datos para su correo"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Datos para su correo"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TextEdit2, Me.TextEdit3})
        Me.GridControl1.Size = New System.Drawing.Size(786, 323)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDocumentSerie, Me.GridColumn1, Me.colDocumentNumber, Me.colDocumentoDate, Me.GridColumn3, Me.colTotal, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.colPagar, Me.colMonto, Me.GridColumn2, Me.GridColumn4})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'colDocumentSerie
        '
        Me.colDocumentSerie.Caption = "Serie"
        Me.colDocumentSerie.FieldName = "DocumentSerie"
        Me.colDocumentSerie.Name = "Serie"
        Me.colDocumentSerie.OptionsColumn.AllowEdit = False
        Me.colDocumentSerie.Visible = True
        Me.colDocumentSerie.VisibleIndex = 0
        Me.colDocumentSerie.Width = 43
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'colDocumentNumber
        '
        Me.colDocumentNumber.Caption = "Folio"
        Me.colDocumentNumber.FieldName = "DocumentSerie"
        Me.colDocumentNumber.Name = "Folio"
        Me.colDocumentNumber.OptionsColumn.AllowEdit = False
        Me.colDocumentNumber.Visible = True
        Me.colDocumentNumber.VisibleIndex = 3
        Me.colDocumentNumber.Width = 40
        '
        'colDocumentoDate
        '
        Me.colDocumentoDate.Caption = "FechaTimbrado"
        Me.colDocumentoDate.FieldName = "DocumentNumber"
        Me.colDocumentoDate.Name = "FechaTimbrado"
        Me.colDocumentoDate.OptionsColumn.AllowEdit = False
        Me.colDocumentoDate.Visible = True
        Me.colDocumentoDate.VisibleIndex = 4
        Me.colDocumentoDate.Width = 40
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "MonedaCodigo"
        Me.GridColumn3.FieldName = "MonedaCodigo"
        Me.GridColumn3.Name = "MonedaCodigo"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        Me.GridColumn3.Width = 40
        '
        'colTotal
        '
        Me.colTotal.Caption = "Total"
        Me.colTotal.FieldName = "Total"
        Me.colTotal.Name = "Total"
        Me.colTotal.OptionsColumn.AllowEdit = False
        Me.colTotal.Visible = True
        Me.colTotal.VisibleIndex = 6
        Me.colTotal.Width = 40
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "SubTotal"
        Me.GridColumn5.FieldName = "SubTotal"
        Me.GridColumn5.Name = "SubTotal"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        Me.GridColumn5.Width = 40
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Pagos"
        Me.GridColumn6.FieldName = "Pagos"
        Me.GridColumn6.Name = "Pagos"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        Me.GridColumn6.Width = 40
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "OperationType"
        Me.GridColumn7.FieldName = "OperationType"
        Me.GridColumn7.Name = "OperationType"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 9
        Me.GridColumn7.Width = 40
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Concepto"
        Me.GridColumn8.FieldName = "Concepto"
        Me.GridColumn8.Name = "Concepto"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 10
        Me.GridColumn8.Width = 40
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "FormaPago"
        Me.GridColumn9.FieldName = "FormaPago"
        Me.GridColumn9.Name = "FormaPago"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 11
        Me.GridColumn9.Width = 40
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Total"
        Me.GridColumn10.FieldName = "Total"
        Me.GridColumn10.Name = "Total"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 12
        Me.GridColumn10.Width = 40
        '
        'colPagar
        '
        Me.colPagar.Caption = "Pagar"
        Me.colPagar.ColumnEdit = Me.TextEdit3
        Me.colPagar.FieldName = "Pagar"
        Me.colPagar.Name = "Pagar"
        Me.colPagar.OptionsColumn.AllowEdit = False
        Me.colPagar.Visible = True
        Me.colPagar.VisibleIndex = 13
        Me.colPagar.Width = 40
        '
        'TextEdit3
        '
        Me.TextEdit3.AutoHeight = False
        Me.TextEdit3.Name = "TextEdit3"
        '
        'colMonto
        '
        Me.colMonto.Caption = "Monto"
        Me.colMonto.ColumnEdit = Me.TextEdit2
        Me.colMonto.FieldName = "Monto"
        Me.colMonto.Name = "Monto"
        Me.colMonto.Visible = True
        Me.colMonto.VisibleIndex = 14
        Me.colMonto.Width = 46
        '
        'TextEdit2
        '
        Me.TextEdit2.AutoHeight = False
        Me.TextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit2.Name = "TextEdit2"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Estatus"
        Me.GridColumn2.FieldName = "Estatus"
        Me.GridColumn2.Name = "Estatus"
        Me.GridColumn2.Width = 74
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Observaciones"
        Me.GridColumn4.FieldName = "Observaciones"
        Me.GridColumn4.Name = "Observaciones"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.TotalLabelControl1)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl10)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl9)
        Me.PanelControl3.Controls.Add(Me.TotalLabelControl)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl8)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl7)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl6)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl5)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl4)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl2)
        Me.PanelControl3.Controls.Add(Me.TextLabelControl3)
        Me.PanelControl3.Controls.Add(Me.MemoEdit1)
        Me.PanelControl3.Controls.Add(Me.LookUpEdit1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(790, 110)
        Me.PanelControl3.TabIndex = 3
        '
        'TotalLabelControl1
        '
        Me.TotalLabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabelControl1.Location = New System.Drawing.Point(5, 85)
        Me.TotalLabelControl1.Name = "TotalLabelControl1"
        Me.TotalLabelControl1.Size = New System.Drawing.Size(49, 19)
        Me.TotalLabelControl1.TabIndex = 15
        Me.TotalLabelControl1.Text = "Aplicar:"
        '
        'TextLabelControl10
        '
        Me.TextLabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TextLabelControl10.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextLabelControl10.Location = New System.Drawing.Point(59, 85)
        Me.TextLabelControl10.Name = "TextLabelControl10"
        Me.TextLabelControl10.Size = New System.Drawing.Size(98, 19)
        Me.TextLabelControl10.TabIndex = 14
        Me.TextLabelControl10.Text = "TextLabelControl1"
        '
        'TextLabelControl9
        '
        Me.TextLabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TextLabelControl9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextLabelControl9.Location = New System.Drawing.Point(212, 6)
        Me.TextLabelControl9.Name = "TextLabelControl9"
        Me.TextLabelControl9.Size = New System.Drawing.Size(98, 19)
        Me.TextLabelControl9.TabIndex = 13
        Me.TextLabelControl9.Text = "TotalLabelControl1"
        '
        'TotalLabelControl
        '
        Me.TotalLabelControl.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabelControl.Location = New System.Drawing.Point(171, 6)
        Me.TotalLabelControl.Name = "TotalLabelControl"
        Me.TotalLabelControl.Size = New System.Drawing.Size(42, 19)
        Me.TotalLabelControl.TabIndex = 12
        Me.TotalLabelControl.Text = "Importe"
        '
        'TextLabelControl8
        '
        Me.TextLabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TextLabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextLabelControl8.Location = New System.Drawing.Point(587, 7)
        Me.TextLabelControl8.Name = "TextLabelControl8"
        Me.TextLabelControl8.Size = New System.Drawing.Size(98, 19)
        Me.TextLabelControl8.TabIndex = 11
        Me.TextLabelControl8.Text = "TextLabelControl1"
        '
        'TextLabelControl7
        '
        Me.TextLabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TextLabelControl7.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextLabelControl7.Location = New System.Drawing.Point(67, 6)
        Me.TextLabelControl7.Name = "TextLabelControl7"
        Me.TextLabelControl7.Size = New System.Drawing.Size(98, 19)
        Me.TextLabelControl7.TabIndex = 10
        Me.TextLabelControl7.Text = "TextLabelControl1"
        '
        'TextLabelControl6
        '
        Me.TextLabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TextLabelControl6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextLabelControl6.Location = New System.Drawing.Point(360, 7)
        Me.TextLabelControl6.Name = "TextLabelControl6"
        Me.TextLabelControl6.Size = New System.Drawing.Size(98, 19)
        Me.TextLabelControl6.TabIndex = 9
        Me.TextLabelControl6.Text = "TotalLabelControl1"
        '
        'TextLabelControl5
        '
        Me.TextLabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextLabelControl5.Location = New System.Drawing.Point(497, 8)
        Me.TextLabelControl5.Name = "TextLabelControl5"
        Me.TextLabelControl5.Size = New System.Drawing.Size(84, 19)
        Me.TextLabelControl5.TabIndex = 8
        Me.TextLabelControl5.Text = "Tipo Cambio:"
        '
        'TextLabelControl4
        '
        Me.TextLabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextLabelControl4.Location = New System.Drawing.Point(316, 7)
        Me.TextLabelControl4.Name = "TextLabelControl4"
        Me.TextLabelControl4.Size = New System.Drawing.Size(38, 19)
        Me.TextLabelControl4.TabIndex = 7
        Me.TextLabelControl4.Text = "Serie:"
        '
        'TextLabelControl2
        '
        Me.TextLabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextLabelControl2.Location = New System.Drawing.Point(13, 6)
        Me.TextLabelControl2.Name = "TextLabelControl2"
        Me.TextLabelControl2.Size = New System.Drawing.Size(48, 19)
        Me.TextLabelControl2.TabIndex = 6
        Me.TextLabelControl2.Text = "Estatus:"
        '
        'TextLabelControl3
        '
        Me.TextLabelControl3.Location = New System.Drawing.Point(5, 30)
        Me.TextLabelControl3.Name = "TextLabelControl3"
        Me.TextLabelControl3.Size = New System.Drawing.Size(78, 13)
        Me.TextLabelControl3.TabIndex = 5
        Me.TextLabelControl3.Text = "Descripcion"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Enabled = False
        Me.MemoEdit1.Location = New System.Drawing.Point(384, 27)
        Me.MemoEdit1.MenuManager = Me.RibbonControl
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(301, 83)
        Me.MemoEdit1.TabIndex = 4
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(5, 49)
        Me.LookUpEdit1.MenuManager = Me.RibbonControl
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Size = New System.Drawing.Size(375, 20)
        Me.LookUpEdit1.TabIndex = 1
        '
        'RibbonImageCollection
        '
        Me.RibbonImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonImageCollection.ImageStream = CType(resources.GetObject("RibbonImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.RibbonImageCollection.Images.SetKeyName(0, "Back_32x32.png")
        Me.RibbonImageCollection.Images.SetKeyName(1, "GetInfo_32x32.png")
        Me.RibbonImageCollection.Images.SetKeyName(2, "SendMail_32x32.png")
        Me.RibbonImageCollection.Images.SetKeyName(3, "Process.png")
        Me.RibbonImageCollection.Images.SetKeyName(4, "ExportToMail_32x32.png")
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 110)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(790, 327)
        Me.PanelControl1.TabIndex = 4
        '
        'xFEC590110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 599)
        Me.Name = "xFEC590110"
        Me.Text = "Relacionar Pago"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage

    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextLabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibbonImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents colDocumentSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocumentNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocumentoDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TextLabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colPagar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
End Class
