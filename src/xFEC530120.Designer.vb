<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC530120
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC530120))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBody = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRecipient = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clmSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmIdOperacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRecipientControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBodyControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGenerateControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GeneralImageCollection = New DevExpress.Utils.ImageCollection()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.GeneralSmallImageCollection1 = New DevExpress.Utils.ImageCollection()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtBody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecipient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRecipientControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBodyControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGenerateControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralSmallImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New System.Drawing.Size(538, 49)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(538, 503)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Aceptar32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Cancelar32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Salir32x32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Ayuda32x32.png")
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnGenerate)
        Me.LayoutControl1.Controls.Add(Me.txtBody)
        Me.LayoutControl1.Controls.Add(Me.txtRecipient)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(659, 179, 250, 350))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(538, 503)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(12, 469)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(149, 22)
        Me.btnGenerate.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Ejecutar Proceso"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Haga clic aquí para iniciar la generación de facturas."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cancelar"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnGenerate.SuperTip = SuperToolTip1
        Me.btnGenerate.TabIndex = 7
        Me.btnGenerate.Text = "Generar Facturas"
        '
        'txtBody
        '
        Me.txtBody.EnterMoveNextControl = True
        Me.txtBody.Location = New System.Drawing.Point(127, 315)
        Me.txtBody.MenuManager = Me.RibbonControl
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(399, 139)
        Me.txtBody.StyleController = Me.LayoutControl1
        Me.txtBody.TabIndex = 6
        '
        'txtRecipient
        '
        Me.txtRecipient.EnterMoveNextControl = True
        Me.txtRecipient.Location = New System.Drawing.Point(127, 291)
        Me.txtRecipient.MenuManager = Me.RibbonControl
        Me.txtRecipient.Name = "txtRecipient"
        Me.txtRecipient.Size = New System.Drawing.Size(399, 20)
        Me.txtRecipient.StyleController = Me.LayoutControl1
        Me.txtRecipient.TabIndex = 5
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 27)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(514, 260)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmSelection, Me.clmId, Me.clmName, Me.clmIdOperacion, Me.clmType})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'clmSelection
        '
        Me.clmSelection.Caption = "Sel"
        Me.clmSelection.FieldName = "Id"
        Me.clmSelection.Name = "clmSelection"
        Me.clmSelection.Visible = True
        Me.clmSelection.VisibleIndex = 0
        Me.clmSelection.Width = 27
        '
        'clmId
        '
        Me.clmId.Caption = "Proceso"
        Me.clmId.FieldName = "NombreReporte"
        Me.clmId.Name = "clmId"
        Me.clmId.Visible = True
        Me.clmId.VisibleIndex = 3
        Me.clmId.Width = 127
        '
        'clmName
        '
        Me.clmName.Caption = "Nombre"
        Me.clmName.FieldName = "rpt_desc"
        Me.clmName.Name = "clmName"
        Me.clmName.Visible = True
        Me.clmName.VisibleIndex = 4
        Me.clmName.Width = 33
        '
        'clmIdOperacion
        '
        Me.clmIdOperacion.Caption = "Honorario"
        Me.clmIdOperacion.FieldName = "name"
        Me.clmIdOperacion.Name = "clmIdOperacion"
        Me.clmIdOperacion.Visible = True
        Me.clmIdOperacion.VisibleIndex = 1
        Me.clmIdOperacion.Width = 30
        '
        'clmType
        '
        Me.clmType.Caption = "Plantilla"
        Me.clmType.FieldName = "TipoComprobante"
        Me.clmType.Name = "clmType"
        Me.clmType.Visible = True
        Me.clmType.VisibleIndex = 2
        Me.clmType.Width = 74
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciRecipientControl, Me.lciBodyControl, Me.lciGenerateControl, Me.SimpleSeparator1, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(538, 503)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.CustomizationFormText = "Retenciones por Enterar:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem5"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(518, 279)
        Me.LayoutControlItem1.Text = "Seleccione las facturas a generar"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(113, 13)
        '
        'lciRecipientControl
        '
        Me.lciRecipientControl.Control = Me.txtRecipient
        Me.lciRecipientControl.CustomizationFormText = "Destinatario:"
        Me.lciRecipientControl.Location = New System.Drawing.Point(0, 279)
        Me.lciRecipientControl.Name = "lciRecipientControl"
        Me.lciRecipientControl.Size = New System.Drawing.Size(518, 24)
        Me.lciRecipientControl.Text = "Destinatario:"
        Me.lciRecipientControl.TextSize = New System.Drawing.Size(113, 13)
        '
        'lciBodyControl
        '
        Me.lciBodyControl.Control = Me.txtBody
        Me.lciBodyControl.CustomizationFormText = "Mensaje:"
        Me.lciBodyControl.Location = New System.Drawing.Point(0, 303)
        Me.lciBodyControl.Name = "lciBodyControl"
        Me.lciBodyControl.Size = New System.Drawing.Size(518, 143)
        Me.lciBodyControl.Text = "Mensaje:"
        Me.lciBodyControl.TextSize = New System.Drawing.Size(113, 13)
        '
        'lciGenerateControl
        '
        Me.lciGenerateControl.Control = Me.btnGenerate
        Me.lciGenerateControl.CustomizationFormText = "lciGenerateControl"
        Me.lciGenerateControl.Location = New System.Drawing.Point(0, 457)
        Me.lciGenerateControl.Name = "lciGenerateControl"
        Me.lciGenerateControl.Size = New System.Drawing.Size(153, 26)
        Me.lciGenerateControl.Text = "lciGenerateControl"
        Me.lciGenerateControl.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGenerateControl.TextToControlDistance = 0
        Me.lciGenerateControl.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(153, 457)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(365, 26)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 446)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(518, 11)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'GeneralImageCollection
        '
        Me.GeneralImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.GeneralImageCollection.ImageStream = CType(resources.GetObject("GeneralImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralImageCollection.Images.SetKeyName(0, "BlueGem32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(1, "CheckSmall32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(2, "XSmall32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(3, "Add32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(4, "About32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(5, "accept_Page_32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(6, "Cut32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(7, "Copy32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(8, "XSmall.png")
        Me.GeneralImageCollection.Images.SetKeyName(9, "Delete32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(10, "Write32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(11, "Cancel.png")
        Me.GeneralImageCollection.Images.SetKeyName(12, "Help32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(13, "Refresh16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(14, "LandscapeOrientation16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(15, "PortraitOrientation16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(16, "UnSuspend32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(17, "DeleteConfiguration16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(18, "TabPropertiesEdit.png")
        Me.GeneralImageCollection.Images.SetKeyName(19, "Find32x32.gif")
        Me.GeneralImageCollection.Images.SetKeyName(20, "imgCollaps.png")
        Me.GeneralImageCollection.Images.SetKeyName(21, "imgExpand.png")
        Me.GeneralImageCollection.Images.SetKeyName(22, "BlueStar32Add.png")
        Me.GeneralImageCollection.Images.SetKeyName(23, "Folder16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(24, "BlueGemSmall.png")
        Me.GeneralImageCollection.Images.SetKeyName(25, "BlanckFormGreen16x16.png")
        Me.GeneralImageCollection.Images.SetKeyName(26, "Header32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(27, "NavPath32x32.png")
        Me.GeneralImageCollection.Images.SetKeyName(28, "findBlue16x16.png")
        '
        'GeneralSmallImageCollection1
        '
        Me.GeneralSmallImageCollection1.ImageSize = New System.Drawing.Size(12, 12)
        Me.GeneralSmallImageCollection1.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection1.Images.SetKeyName(0, "CheckSmall.png")
        Me.GeneralSmallImageCollection1.Images.SetKeyName(1, "XSmall.png")
        Me.GeneralSmallImageCollection1.Images.SetKeyName(2, "BlanckFormGreen16x16.png")
        '
        'xFEC530120
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(538, 583)
        Me.MaximizeBox = False
        Me.Name = "xFEC530120"
        Me.Text = "Solicitud de descargas masivas"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtBody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecipient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRecipientControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBodyControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGenerateControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralSmallImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBody As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtRecipient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciRecipientControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBodyControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGenerateControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GeneralImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GeneralSmallImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents clmSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmIdOperacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmType As DevExpress.XtraGrid.Columns.GridColumn
End Class
