<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFED120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFED120010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtIDParteTercero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNumRegIdTrib = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtResidenciaFiscal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNumRegIdTribNew = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GeneralStandardImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralStandardImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAdd, Me.btnUpdate, Me.btnDelete})
        Me.RibbonControl.LargeImages = Me.GeneralStandardImageCollection
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(778, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(778, 421)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Delete16_Ebook.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Rotate16_Ebook.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Zoom16_Ebook.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Update16_Ebook.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "Format16_Ebook.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Comandos"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAdd)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpdate)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnDelete)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Opciones"
        '
        'btnAdd
        '
        Me.btnAdd.Caption = "Agregar"
        Me.btnAdd.Id = 9
        Me.btnAdd.ImageOptions.LargeImageIndex = 2
        Me.btnAdd.Name = "btnAdd"
        '
        'btnUpdate
        '
        Me.btnUpdate.Caption = "Modificar"
        Me.btnUpdate.Id = 10
        Me.btnUpdate.ImageOptions.LargeImageIndex = 4
        Me.btnUpdate.Name = "btnUpdate"
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Eliminar"
        Me.btnDelete.Id = 11
        Me.btnDelete.ImageOptions.LargeImageIndex = 3
        Me.btnDelete.Name = "btnDelete"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(778, 421)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(754, 397)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.txtIDParteTercero, Me.txtRFC, Me.txtNombre, Me.txtNumRegIdTrib, Me.txtResidenciaFiscal, Me.txtNumRegIdTribNew})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'txtIDParteTercero
        '
        Me.txtIDParteTercero.Caption = "Identificador"
        Me.txtIDParteTercero.FieldName = "IDParteTercero"
        Me.txtIDParteTercero.Name = "txtIDParteTercero"
        Me.txtIDParteTercero.OptionsColumn.AllowEdit = False
        Me.txtIDParteTercero.OptionsColumn.ReadOnly = True
        Me.txtIDParteTercero.Visible = True
        Me.txtIDParteTercero.VisibleIndex = 0
        '
        'txtRFC
        '
        Me.txtRFC.Caption = "RFC"
        Me.txtRFC.FieldName = "RFC"
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.OptionsColumn.AllowEdit = False
        Me.txtRFC.OptionsColumn.ReadOnly = True
        Me.txtRFC.Visible = True
        Me.txtRFC.VisibleIndex = 1
        '
        'txtNombre
        '
        Me.txtNombre.Caption = "Nombre"
        Me.txtNombre.FieldName = "Nombre"
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.OptionsColumn.AllowEdit = False
        Me.txtNombre.OptionsColumn.ReadOnly = True
        Me.txtNombre.Visible = True
        Me.txtNombre.VisibleIndex = 2
        '
        'txtNumRegIdTrib
        '
        Me.txtNumRegIdTrib.Caption = "NumRegIdTrib"
        Me.txtNumRegIdTrib.FieldName = "NumRegIdTrib"
        Me.txtNumRegIdTrib.Name = "txtNumRegIdTrib"
        Me.txtNumRegIdTrib.OptionsColumn.AllowEdit = False
        Me.txtNumRegIdTrib.OptionsColumn.ReadOnly = True
        Me.txtNumRegIdTrib.Visible = True
        Me.txtNumRegIdTrib.VisibleIndex = 3
        '
        'txtResidenciaFiscal
        '
        Me.txtResidenciaFiscal.Caption = "Residencia Fiscal"
        Me.txtResidenciaFiscal.DisplayFormat.FormatString = "$#,##0.00"
        Me.txtResidenciaFiscal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtResidenciaFiscal.FieldName = "ResidenciaFiscal"
        Me.txtResidenciaFiscal.Name = "txtResidenciaFiscal"
        Me.txtResidenciaFiscal.OptionsColumn.AllowEdit = False
        Me.txtResidenciaFiscal.OptionsColumn.ReadOnly = True
        Me.txtResidenciaFiscal.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.txtResidenciaFiscal.Visible = True
        Me.txtResidenciaFiscal.VisibleIndex = 4
        '
        'txtNumRegIdTribNew
        '
        Me.txtNumRegIdTribNew.Caption = "ResidenciaFiscal"
        Me.txtNumRegIdTribNew.DisplayFormat.FormatString = "$#,##0.00"
        Me.txtNumRegIdTribNew.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumRegIdTribNew.FieldName = "ResidenciaFiscal"
        Me.txtNumRegIdTribNew.Name = "txtNumRegIdTribNew"
        Me.txtNumRegIdTribNew.OptionsColumn.AllowEdit = False
        Me.txtNumRegIdTribNew.OptionsColumn.ReadOnly = True
        Me.txtNumRegIdTribNew.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.txtNumRegIdTribNew.Visible = True
        Me.txtNumRegIdTribNew.VisibleIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(778, 421)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(758, 401)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GeneralStandardImageCollection
        '
        Me.GeneralStandardImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralStandardImageCollection.ImageStream = CType(resources.GetObject("GeneralStandardImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralStandardImageCollection.Images.SetKeyName(0, "Help32_Ebook.png")
        Me.GeneralStandardImageCollection.Images.SetKeyName(1, "Zoom32_Ebook.png")
        Me.GeneralStandardImageCollection.Images.SetKeyName(2, "Format32_Ebook.png")
        Me.GeneralStandardImageCollection.Images.SetKeyName(3, "Print32_Ebook.png")
        Me.GeneralStandardImageCollection.Images.SetKeyName(4, "Rotate32_Ebook.png")
        Me.GeneralStandardImageCollection.Images.SetKeyName(5, "Reports32.png")
        '
        'xFED120010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 582)
        Me.Name = "xFED120010"
        Me.Text = "Agregar Persona"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralStandardImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GeneralStandardImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents txtIDParteTercero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNumRegIdTrib As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtResidenciaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNumRegIdTribNew As DevExpress.XtraGrid.Columns.GridColumn
End Class
