<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC810010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC810010))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.MonedaCodigoLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Column6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdSerieColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NombreColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ConceptoID = New DevExpress.XtraEditors.LookUpEdit()
        Me.BuscarBuzonesSATesxISRCalendarioLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForSerieID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WizardPage2 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clClaveSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clClienteRazonSocial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clMonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clMontoCosto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clIdSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WelcomeWizardPage1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.MonedaCodigoLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConceptoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuscarBuzonesSATesxISRCalendarioLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForSerieID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        resources.ApplyResources(Me.RibbonControl, "RibbonControl")
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.WizardControl1)
        resources.ApplyResources(Me.ClientPanel, "ClientPanel")
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "printer-48x48.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "preview-48x48.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "cog-48x48.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "list2-48x48.png")
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        resources.ApplyResources(Me.WizardControl1, "WizardControl1")
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage3, Me.WizardPage2})
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.Controls.Add(Me.TextBox1)
        resources.ApplyResources(Me.WelcomeWizardPage1, "WelcomeWizardPage1")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.GroupControl1)
        resources.ApplyResources(Me.WizardPage1, "WizardPage1")
        Me.WizardPage1.Name = "WizardPage1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LayoutControl1)
        resources.ApplyResources(Me.GroupControl1, "GroupControl1")
        Me.GroupControl1.Name = "GroupControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.MonedaCodigoLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.ConceptoID)
        Me.LayoutControl1.Controls.Add(Me.BuscarBuzonesSATesxISRCalendarioLookUp)
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        '
        'MonedaCodigoLookUpEdit
        '
        resources.ApplyResources(Me.MonedaCodigoLookUpEdit, "MonedaCodigoLookUpEdit")
        Me.MonedaCodigoLookUpEdit.MenuManager = Me.RibbonControl
        Me.MonedaCodigoLookUpEdit.Name = "MonedaCodigoLookUpEdit"
        Me.MonedaCodigoLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("MonedaCodigoLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.MonedaCodigoLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("MonedaCodigoLookUpEdit.Properties.Columns"), resources.GetString("MonedaCodigoLookUpEdit.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("MonedaCodigoLookUpEdit.Properties.Columns2"), resources.GetString("MonedaCodigoLookUpEdit.Properties.Columns3"))})
        Me.MonedaCodigoLookUpEdit.Properties.NullText = resources.GetString("MonedaCodigoLookUpEdit.Properties.NullText")
        Me.MonedaCodigoLookUpEdit.StyleController = Me.LayoutControl1
        '
        'GridControl1
        '
        resources.ApplyResources(Me.GridControl1, "GridControl1")
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Column6, Me.IdSerieColumn, Me.NombreColumn})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Column6
        '
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.FieldName = "IdSerie"
        Me.Column6.Name = "Column6"
        Me.Column6.OptionsColumn.AllowEdit = False
        Me.Column6.OptionsColumn.ReadOnly = True
        '
        'IdSerieColumn
        '
        resources.ApplyResources(Me.IdSerieColumn, "IdSerieColumn")
        Me.IdSerieColumn.FieldName = "IdSerieSat"
        Me.IdSerieColumn.Name = "IdSerieColumn"
        Me.IdSerieColumn.OptionsColumn.AllowEdit = False
        Me.IdSerieColumn.OptionsColumn.ReadOnly = True
        '
        'NombreColumn
        '
        resources.ApplyResources(Me.NombreColumn, "NombreColumn")
        Me.NombreColumn.FieldName = ai.ez(-1451239315)
        Me.NombreColumn.Name = "NombreColumn"
        Me.NombreColumn.OptionsColumn.AllowEdit = False
        Me.NombreColumn.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'ConceptoID
        '
        resources.ApplyResources(Me.ConceptoID, "ConceptoID")
        Me.ConceptoID.MenuManager = Me.RibbonControl
        Me.ConceptoID.Name = "ConceptoID"
        Me.ConceptoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ConceptoID.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ConceptoID.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("ConceptoID.Properties.Columns"), resources.GetString("ConceptoID.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("ConceptoID.Properties.Columns2"), resources.GetString("ConceptoID.Properties.Columns3"))})
        Me.ConceptoID.Properties.NullText = resources.GetString("ConceptoID.Properties.NullText")
        Me.ConceptoID.StyleController = Me.LayoutControl1
        '
        'BuscarBuzonesSATesxISRCalendarioLookUp
        '
        resources.ApplyResources(Me.BuscarBuzonesSATesxISRCalendarioLookUp, "BuscarBuzonesSATesxISRCalendarioLookUp")
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.MenuManager = Me.RibbonControl
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.Name = "BuscarBuzonesSATesxISRCalendarioLookUp"
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Columns"), resources.GetString("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Columns2"), resources.GetString("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.Columns3"))})
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.Properties.NullText = resources.GetString("BuscarBuzonesSATesxISRCalendarioLookUp.Properties.NullText")
        Me.BuscarBuzonesSATesxISRCalendarioLookUp.StyleController = Me.LayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForSerieID, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(746, 331)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'ItemForSerieID
        '
        Me.ItemForSerieID.AppearanceItemCaption.Font = CType(resources.GetObject("ItemForSerieID.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.ItemForSerieID.AppearanceItemCaption.ForeColor = CType(resources.GetObject("ItemForSerieID.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.ItemForSerieID.AppearanceItemCaption.Options.UseFont = True
        Me.ItemForSerieID.AppearanceItemCaption.Options.UseForeColor = True
        Me.ItemForSerieID.Control = Me.BuscarBuzonesSATesxISRCalendarioLookUp
        resources.ApplyResources(Me.ItemForSerieID, "ItemForSerieID")
        Me.ItemForSerieID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForSerieID.Name = "ItemForSerieID"
        Me.ItemForSerieID.Size = New System.Drawing.Size(242, 24)
        Me.ItemForSerieID.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(726, 13)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.GridControl1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 61)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(726, 250)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem3.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem3.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.MonedaCodigoLookUpEdit
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(242, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(484, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.ConceptoID
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(726, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(75, 13)
        '
        'WizardPage2
        '
        resources.ApplyResources(Me.WizardPage2, "WizardPage2")
        Me.WizardPage2.Name = "WizardPage2"
        '
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.GroupControl2)
        resources.ApplyResources(Me.WizardPage3, "WizardPage3")
        Me.WizardPage3.Name = "WizardPage3"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        resources.ApplyResources(Me.GroupControl2, "GroupControl2")
        Me.GroupControl2.Name = "GroupControl2"
        '
        'GridControl2
        '
        resources.ApplyResources(Me.GridControl2, "GridControl2")
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clClaveSerie, Me.clClienteRazonSocial, Me.clMonto, Me.clMontoCosto, Me.clIdSerie})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'clClaveSerie
        '
        resources.ApplyResources(Me.clClaveSerie, "clClaveSerie")
        Me.clClaveSerie.FieldName = "ClaveSerie"
        Me.clClaveSerie.Name = "clClaveSerie"
        Me.clClaveSerie.OptionsColumn.AllowEdit = False
        Me.clClaveSerie.OptionsColumn.ReadOnly = True
        '
        'clClienteRazonSocial
        '
        resources.ApplyResources(Me.clClienteRazonSocial, "clClienteRazonSocial")
        Me.clClienteRazonSocial.FieldName = ai.ez(-1451239315)
        Me.clClienteRazonSocial.Name = "clClienteRazonSocial"
        Me.clClienteRazonSocial.OptionsColumn.AllowEdit = False
        Me.clClienteRazonSocial.OptionsColumn.ReadOnly = True
        '
        'clMonto
        '
        resources.ApplyResources(Me.clMonto, "clMonto")
        Me.clMonto.DisplayFormat.FormatString = "c2"
        Me.clMonto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clMonto.FieldName = "MontoFinal"
        Me.clMonto.Name = "clMonto"
        Me.clMonto.OptionsColumn.AllowEdit = False
        Me.clMonto.OptionsColumn.ReadOnly = True
        '
        'clMontoCosto
        '
        resources.ApplyResources(Me.clMontoCosto, "clMontoCosto")
        Me.clMontoCosto.DisplayFormat.FormatString = "c2"
        Me.clMontoCosto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clMontoCosto.FieldName = "MontoCosto"
        Me.clMontoCosto.Name = "clMontoCosto"
        Me.clMontoCosto.OptionsColumn.AllowEdit = False
        Me.clMontoCosto.OptionsColumn.ReadOnly = True
        '
        'clIdSerie
        '
        resources.ApplyResources(Me.clIdSerie, "clIdSerie")
        Me.clIdSerie.FieldName = ai.ez(-1451436020)
        Me.clIdSerie.Name = "clIdSerie"
        Me.clIdSerie.OptionsColumn.AllowEdit = False
        Me.clIdSerie.OptionsColumn.ReadOnly = True
        '
        'xFEC810010
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "xFEC810010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WelcomeWizardPage1.ResumeLayout(False)
        Me.WelcomeWizardPage1.PerformLayout()
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.MonedaCodigoLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConceptoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuscarBuzonesSATesxISRCalendarioLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForSerieID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BuscarBuzonesSATesxISRCalendarioLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ItemForSerieID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConceptoID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MonedaCodigoLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Column6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdSerieColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NombreColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clClaveSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clClienteRazonSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clMonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clMontoCosto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clIdSerie As DevExpress.XtraGrid.Columns.GridColumn
End Class
