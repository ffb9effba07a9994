<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC940010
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC940010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.btnNuevo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModificar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEliminar = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralBigImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.grc = New DevExpress.XtraGrid.GridControl()
        Me.grv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFecha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralBigImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNuevo, Me.btnModificar, Me.btnEliminar})
        Me.RibbonControl.LargeImages = Me.GeneralBigImageCollection
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.grc)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 417)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject(ai.ez(-1451458299)), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, ai.ez(-1451457805))
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, ai.ez(-1451457847))
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, ai.ez(-1451457829))
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, ai.ez(-1451457874))
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, ai.ez(-1451447672))
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = ai.ez(-1451456725)
        Me.RibbonPage1.Text = ai.ez(-1451444115)
        '
        'btnNuevo
        '
        Me.btnNuevo.Caption = ai.ez(-1451447686)
        Me.btnNuevo.Id = 9
        Me.btnNuevo.LargeImageIndex = 2
        Me.btnNuevo.Name = ai.ez(-1451465581)
        ToolTipTitleItem1.Text = ai.ez(-1451447686)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ai.ez(-1451252779)
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ai.ez(-1451431796)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnNuevo.SuperTip = SuperToolTip1
        '
        'btnModificar
        '
        Me.btnModificar.Caption = ai.ez(-1451445229)
        Me.btnModificar.Id = 10
        Me.btnModificar.LargeImageIndex = 4
        Me.btnModificar.Name = ai.ez(-1451445218)
        ToolTipTitleItem3.Text = ai.ez(-1451445229)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ai.ez(-1451252893)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ai.ez(-1451431796)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnModificar.SuperTip = SuperToolTip2
        '
        'btnEliminar
        '
        Me.btnEliminar.Caption = ai.ez(-1451465236)
        Me.btnEliminar.Id = 11
        Me.btnEliminar.LargeImageIndex = 3
        Me.btnEliminar.Name = ai.ez(-1451465221)
        ToolTipTitleItem5.Text = ai.ez(-1451465236)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ai.ez(-1451252947)
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = ai.ez(-1451431796)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnEliminar.SuperTip = SuperToolTip3
        '
        'GeneralBigImageCollection
        '
        Me.GeneralBigImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralBigImageCollection.ImageStream = CType(resources.GetObject(ai.ez(-1451465328)), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralBigImageCollection.Images.SetKeyName(0, ai.ez(-1451465355))
        Me.GeneralBigImageCollection.Images.SetKeyName(1, ai.ez(-1451443695))
        Me.GeneralBigImageCollection.Images.SetKeyName(2, ai.ez(-1451443549))
        Me.GeneralBigImageCollection.Images.SetKeyName(3, ai.ez(-1451443525))
        Me.GeneralBigImageCollection.Images.SetKeyName(4, ai.ez(-1451443564))
        '
        'grc
        '
        Me.grc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grc.Location = New System.Drawing.Point(0, 0)
        Me.grc.MainView = Me.grv
        Me.grc.MenuManager = Me.RibbonControl
        Me.grc.Name = ai.ez(-1451465404)
        Me.grc.Size = New System.Drawing.Size(780, 417)
        Me.grc.TabIndex = 0
        Me.grc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grv})
        '
        'grv
        '
        Me.grv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColID, Me.colRFC, Me.colNombre, Me.colFecha, Me.ColEstatus})
        Me.grv.GridControl = Me.grc
        Me.grv.GroupPanelText = ai.ez(-1451465437)
        Me.grv.Name = ai.ez(-1451464981)
        Me.grv.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grv.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grv.OptionsBehavior.Editable = False
        Me.grv.OptionsBehavior.ReadOnly = True
        Me.grv.OptionsSelection.EnableAppearanceFocusedCell = False
        '
        'ColID
        '
        Me.ColID.Caption = ai.ez(-1451434968)
        Me.ColID.FieldName = ai.ez(-1451434968)
        Me.ColID.Name = ai.ez(-1451465019)
        '
        'colRFC
        '
        Me.colRFC.Caption = ai.ez(-1451252492)
        Me.colRFC.FieldName = ai.ez(-1451252492)
        Me.colRFC.Name = ai.ez(-1451252544)
        Me.colRFC.Visible = True
        Me.colRFC.VisibleIndex = 0
        Me.colRFC.Width = 89
        '
        'colNombre
        '
        Me.colNombre.Caption = ai.ez(-1451252522)
        Me.colNombre.FieldName = ai.ez(-1451252522)
        Me.colNombre.Name = ai.ez(-1451252571)
        Me.colNombre.Visible = True
        Me.colNombre.VisibleIndex = 1
        Me.colNombre.Width = 106
        '
        'colFecha
        '
        Me.colFecha.Caption = ai.ez(-1451252550)
        Me.colFecha.FieldName = ai.ez(-1451252550)
        Me.colFecha.Name = ai.ez(-1451252598)
        Me.colFecha.Visible = True
        Me.colFecha.VisibleIndex = 2
        Me.colFecha.Width = 105
        '
        'ColEstatus
        '
        Me.ColEstatus.Caption = ai.ez(-1451252636)
        Me.ColEstatus.FieldName = ai.ez(-1451252615)
        Me.ColEstatus.Name = ai.ez(-1451252661)
        Me.ColEstatus.Visible = True
        Me.ColEstatus.VisibleIndex = 3
        Me.ColEstatus.Width = 96
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnNuevo)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnModificar)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnEliminar)
        Me.RibbonPageGroup2.Name = ai.ez(-1451456746)
        Me.RibbonPageGroup2.Text = ai.ez(-1451446863)
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Name = ai.ez(-1451445455)
        Me.RibbonPageGroup3.Text = ai.ez(-1451465113)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNuevo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnModificar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEliminar)
        Me.RibbonPageGroup1.Name = ai.ez(-1451444680)
        Me.RibbonPageGroup1.Text = ai.ez(-1451446863)
        '
        'xFEC940010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 579)
        Me.Name = ai.ez(-1451252697)
        Me.Text = ai.ez(-1451252682)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralBigImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnNuevo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GeneralBigImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents grc As DevExpress.XtraGrid.GridControl
    Friend WithEvents grv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnModificar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEliminar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
