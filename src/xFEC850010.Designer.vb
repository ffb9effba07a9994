Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC850010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC850010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BtnGrabar = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnCerrar = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdTemplates = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GrdTemplatesNew = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GrdTemplatesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtAsunto = New DevExpress.XtraEditors.TextEdit()
        Me.GrdControl = New DevExpress.XtraGrid.GridControl()
        Me.GrVCasillas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOperacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnAgregarCampos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrVOrdenadas = New DevExpress.XtraEditors.ListBoxControl()
        Me.ListIcons = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdTemplates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTemplatesNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTemplatesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAsunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrVCasillas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrVOrdenadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListIcons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnGrabar, Me.BtnCerrar})
        Me.RibbonControl.LargeImages = Me.ListIcons
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GroupControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "nuevo_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "grabar_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "eliminar_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "cerrar_16x16.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Reglas de Correo"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnGrabar)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnCerrar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Acciones"
        '
        'BtnGrabar
        '
        Me.BtnGrabar.Caption = "Grabar"
        Me.BtnGrabar.Id = 8
        Me.BtnGrabar.LargeImageIndex = 1
        Me.BtnGrabar.Name = "BtnGrabar"
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Caption = "Limpiar"
        Me.BtnCerrar.Id = 9
        Me.BtnCerrar.LargeImageIndex = 0
        Me.BtnCerrar.Name = "BtnCerrar"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LayoutControl1)
        Me.GroupControl1.Controls.Add(Me.GrVOrdenadas)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(780, 417)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Campos disponibles"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdTemplates)
        Me.LayoutControl1.Controls.Add(Me.TxtAsunto)
        Me.LayoutControl1.Controls.Add(Me.GrdControl)
        Me.LayoutControl1.Controls.Add(Me.BtnAgregarCampos)
        Me.LayoutControl1.Controls.Add(Me.txtNombre)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(196, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1096, 210, 250, 350)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(582, 394)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdTemplates
        '
        Me.GrdTemplates.EditValue = ""
        Me.GrdTemplates.Location = New System.Drawing.Point(123, 60)
        Me.GrdTemplates.MenuManager = Me.RibbonControl
        Me.GrdTemplates.Name = "GrdTemplates"
        Me.GrdTemplates.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GrdTemplates.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GrdTemplatesNew})
        Me.GrdTemplates.Properties.View = Me.GrdTemplatesView
        Me.GrdTemplates.Size = New System.Drawing.Size(221, 20)
        Me.GrdTemplates.StyleController = Me.LayoutControl1
        Me.GrdTemplates.TabIndex = 11
        '
        'GrdTemplatesNew
        '
        Me.GrdTemplatesNew.AutoHeight = False
        Me.GrdTemplatesNew.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GrdTemplatesNew.Name = "GrdTemplatesNew"
        '
        'GrdTemplatesView
        '
        Me.GrdTemplatesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GrdTemplatesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GrdTemplatesView.Name = "GrdTemplatesView"
        Me.GrdTemplatesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GrdTemplatesView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = CatalogoObjectFields.IDTEMPLATE
        Me.GridColumn1.FieldName = CatalogoObjectFields.IDTEMPLATE
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tipo de Comprobante"
        Me.GridColumn2.ColumnEdit = Me.GrdTemplatesNew
        Me.GridColumn2.FieldName = "OperationType"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Nombre"
        Me.GridColumn3.FieldName = CatalogoObjectFields.NOMBRETEMPLATE
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'TxtAsunto
        '
        Me.TxtAsunto.Location = New System.Drawing.Point(123, 36)
        Me.TxtAsunto.MenuManager = Me.RibbonControl
        Me.TxtAsunto.Name = "TxtAsunto"
        Me.TxtAsunto.Size = New System.Drawing.Size(447, 20)
        Me.TxtAsunto.StyleController = Me.LayoutControl1
        Me.TxtAsunto.TabIndex = 10
        '
        'GrdControl
        '
        Me.GrdControl.Location = New System.Drawing.Point(12, 86)
        Me.GrdControl.MainView = Me.GrVCasillas
        Me.GrdControl.Name = "GrdControl"
        Me.GrdControl.Size = New System.Drawing.Size(558, 294)
        Me.GrdControl.TabIndex = 9
        Me.GrdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrVCasillas})
        '
        'GrVCasillas
        '
        Me.GrVCasillas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridNombre, Me.GridOperacion, Me.GridValor})
        Me.GrVCasillas.GridControl = Me.GrdControl
        Me.GrVCasillas.Name = "GrVCasillas"
        Me.GrVCasillas.OptionsView.ShowGroupPanel = False
        '
        'GridNombre
        '
        Me.GridNombre.Caption = CatalogoObjectFields.IDTEMPLATE
        Me.GridNombre.FieldName = xFEC850010Fields.ID_COMPROBANTE
        Me.GridNombre.Name = "GridNombre"
        '
        'GridOperacion
        '
        Me.GridOperacion.Caption = "Campo"
        Me.GridOperacion.FieldName = xFEC850010Fields.NOMBRE
        Me.GridOperacion.Name = "GridOperacion"
        Me.GridOperacion.OptionsColumn.AllowEdit = False
        Me.GridOperacion.OptionsColumn.ReadOnly = True
        Me.GridOperacion.Visible = True
        Me.GridOperacion.VisibleIndex = 0
        '
        'GridValor
        '
        Me.GridValor.Caption = "Valor"
        Me.GridValor.FieldName = xFEC850010Fields.VALOR
        Me.GridValor.Name = "GridValor"
        Me.GridValor.Visible = True
        Me.GridValor.VisibleIndex = 1
        '
        'BtnAgregarCampos
        '
        Me.BtnAgregarCampos.Location = New System.Drawing.Point(348, 60)
        Me.BtnAgregarCampos.Name = "BtnAgregarCampos"
        Me.BtnAgregarCampos.Size = New System.Drawing.Size(98, 22)
        Me.BtnAgregarCampos.StyleController = Me.LayoutControl1
        Me.BtnAgregarCampos.TabIndex = 6
        Me.BtnAgregarCampos.Text = "Nuevo Template"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(123, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(294, 20)
        Me.txtNombre.StyleController = Me.LayoutControl1
        Me.txtNombre.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.LayoutControlItem4, Me.LayoutControlItem7})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 2
        Me.Root.Size = New System.Drawing.Size(582, 394)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.txtNombre
        Me.LayoutControlItem1.CustomizationFormText = "Nombre"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(409, 24)
        Me.LayoutControlItem1.Text = "Nombre de la Regla:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BtnAgregarCampos
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(336, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GrdControl
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(562, 298)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 372)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(562, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(438, 48)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(124, 26)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(409, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(153, 24)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TxtAsunto
        Me.LayoutControlItem4.CustomizationFormText = "Asunto:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(562, 24)
        Me.LayoutControlItem4.Text = "Asunto:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.GrdTemplates
        Me.LayoutControlItem7.CustomizationFormText = "Template:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(336, 26)
        Me.LayoutControlItem7.Text = "Template:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(109, 13)
        '
        'GrVOrdenadas
        '
        Me.GrVOrdenadas.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrVOrdenadas.Location = New System.Drawing.Point(2, 21)
        Me.GrVOrdenadas.Name = "GrVOrdenadas"
        Me.GrVOrdenadas.Size = New System.Drawing.Size(194, 394)
        Me.GrVOrdenadas.TabIndex = 0
        '
        'ListIcons
        '
        Me.ListIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.ListIcons.ImageStream = CType(resources.GetObject("ListIcons.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ListIcons.Images.SetKeyName(0, "limpiar_32x32.png")
        Me.ListIcons.Images.SetKeyName(1, "grabar_32x32.png")
        '
        'xFEC850010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = "xFEC850010"
        Me.Text = "Reglas de Envío de Correo"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdTemplates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTemplatesNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTemplatesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAsunto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrVCasillas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrVOrdenadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListIcons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GrdControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrVCasillas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOperacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnAgregarCampos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents GrVOrdenadas As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TxtAsunto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BtnGrabar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnCerrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ListIcons As DevExpress.Utils.ImageCollection
    Friend WithEvents GrdTemplates As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GrdTemplatesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdTemplatesNew As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
