<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC130110
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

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
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.AmountSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.CloseSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GenerateSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.FileButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FileLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GenerateLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AmountLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayoutControl.SuspendLayout()
        CType(Me.AmountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenerateLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusMinetraXtraStatusBar
        '
        Me.StatusMinetraXtraStatusBar.Location = New System.Drawing.Point(0, 406)
        Me.StatusMinetraXtraStatusBar.Size = New System.Drawing.Size(644, 27)
        Me.StatusMinetraXtraStatusBar.Version = ""
        '
        'MainLayoutControl
        '
        Me.MainLayoutControl.Controls.Add(Me.AmountSpinEdit)
        Me.MainLayoutControl.Controls.Add(Me.CloseSimpleButton)
        Me.MainLayoutControl.Controls.Add(Me.GenerateSimpleButton)
        Me.MainLayoutControl.Controls.Add(Me.DetailMemoEdit)
        Me.MainLayoutControl.Controls.Add(Me.FileButtonEdit)
        Me.MainLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutControl.Name = "MainLayoutControl"
        Me.MainLayoutControl.Root = Me.RootGroup
        Me.MainLayoutControl.Size = New System.Drawing.Size(644, 406)
        Me.MainLayoutControl.TabIndex = 1
        Me.MainLayoutControl.Text = "LayoutControl1"
        '
        'AmountSpinEdit
        '
        Me.AmountSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountSpinEdit.Location = New System.Drawing.Point(107, 36)
        Me.AmountSpinEdit.Name = "AmountSpinEdit"
        Me.AmountSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.AmountSpinEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.AmountSpinEdit.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.AmountSpinEdit.Properties.EditFormat.FormatString = "n2"
        Me.AmountSpinEdit.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.AmountSpinEdit.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.AmountSpinEdit.Size = New System.Drawing.Size(525, 20)
        Me.AmountSpinEdit.StyleController = Me.MainLayoutControl
        Me.AmountSpinEdit.TabIndex = 8
        '
        'CloseSimpleButton
        '
        Me.CloseSimpleButton.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.APLICAR
        Me.CloseSimpleButton.Location = New System.Drawing.Point(537, 372)
        Me.CloseSimpleButton.Name = "CloseSimpleButton"
        Me.CloseSimpleButton.Size = New System.Drawing.Size(95, 22)
        Me.CloseSimpleButton.StyleController = Me.MainLayoutControl
        Me.CloseSimpleButton.TabIndex = 7
        Me.CloseSimpleButton.Text = "SimpleButton2"
        '
        'GenerateSimpleButton
        '
        Me.GenerateSimpleButton.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Help
        Me.GenerateSimpleButton.Location = New System.Drawing.Point(441, 372)
        Me.GenerateSimpleButton.Name = "GenerateSimpleButton"
        Me.GenerateSimpleButton.Size = New System.Drawing.Size(92, 22)
        Me.GenerateSimpleButton.StyleController = Me.MainLayoutControl
        Me.GenerateSimpleButton.TabIndex = 6
        Me.GenerateSimpleButton.Text = "Generar Desglose"
        '
        'DetailMemoEdit
        '
        Me.DetailMemoEdit.Location = New System.Drawing.Point(107, 60)
        Me.DetailMemoEdit.Name = "DetailMemoEdit"
        Me.DetailMemoEdit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.DetailMemoEdit.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailMemoEdit.Properties.Appearance.Options.UseBackColor = True
        Me.DetailMemoEdit.Properties.Appearance.Options.UseFont = True
        Me.DetailMemoEdit.Properties.NullValuePrompt = "Seleccionar desglose de operaciones"
        Me.DetailMemoEdit.Properties.ReadOnly = True
        Me.DetailMemoEdit.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DetailMemoEdit.Properties.WordWrap = False
        Me.DetailMemoEdit.Size = New System.Drawing.Size(525, 308)
        Me.DetailMemoEdit.StyleController = Me.MainLayoutControl
        Me.DetailMemoEdit.TabIndex = 5
        '
        'FileButtonEdit
        '
        Me.FileButtonEdit.Location = New System.Drawing.Point(107, 12)
        Me.FileButtonEdit.Name = "FileButtonEdit"
        Me.FileButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FileButtonEdit.Size = New System.Drawing.Size(525, 20)
        Me.FileButtonEdit.StyleController = Me.MainLayoutControl
        Me.FileButtonEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FileLayoutItem, Me.DetailLayoutItem, Me.GenerateLayoutItem, Me.CloseLayoutItem, Me.EmptySpaceItem1, Me.AmountLayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.OptionsItemText.TextToControlDistance = 2
        Me.RootGroup.Size = New System.Drawing.Size(644, 406)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'FileLayoutItem
        '
        Me.FileLayoutItem.Control = Me.FileButtonEdit
        Me.FileLayoutItem.CustomizationFormText = "Archivo Desglose"
        Me.FileLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.FileLayoutItem.Name = "layoutControlItem1"
        Me.FileLayoutItem.Size = New System.Drawing.Size(624, 24)
        Me.FileLayoutItem.Text = "Archivo Desglose"
        Me.FileLayoutItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'DetailLayoutItem
        '
        Me.DetailLayoutItem.Control = Me.DetailMemoEdit
        Me.DetailLayoutItem.CustomizationFormText = "Detalle"
        Me.DetailLayoutItem.Location = New System.Drawing.Point(0, 48)
        Me.DetailLayoutItem.Name = "layoutControlItem2"
        Me.DetailLayoutItem.Size = New System.Drawing.Size(624, 312)
        Me.DetailLayoutItem.Text = "Detalle"
        Me.DetailLayoutItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'GenerateLayoutItem
        '
        Me.GenerateLayoutItem.Control = Me.GenerateSimpleButton
        Me.GenerateLayoutItem.CustomizationFormText = "layoutControlItem3"
        Me.GenerateLayoutItem.Location = New System.Drawing.Point(429, 360)
        Me.GenerateLayoutItem.Name = "layoutControlItem3"
        Me.GenerateLayoutItem.Size = New System.Drawing.Size(96, 26)
        Me.GenerateLayoutItem.Text = "layoutControlItem3"
        Me.GenerateLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GenerateLayoutItem.TextToControlDistance = 0
        Me.GenerateLayoutItem.TextVisible = False
        '
        'CloseLayoutItem
        '
        Me.CloseLayoutItem.Control = Me.CloseSimpleButton
        Me.CloseLayoutItem.CustomizationFormText = "layoutControlItem4"
        Me.CloseLayoutItem.Location = New System.Drawing.Point(525, 360)
        Me.CloseLayoutItem.Name = "layoutControlItem4"
        Me.CloseLayoutItem.Size = New System.Drawing.Size(99, 26)
        Me.CloseLayoutItem.Text = "layoutControlItem4"
        Me.CloseLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseLayoutItem.TextToControlDistance = 0
        Me.CloseLayoutItem.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "emptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 360)
        Me.EmptySpaceItem1.Name = "emptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(429, 26)
        Me.EmptySpaceItem1.Text = "emptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'AmountLayoutItem
        '
        Me.AmountLayoutItem.Control = Me.AmountSpinEdit
        Me.AmountLayoutItem.CustomizationFormText = "Importe Operaciones"
        Me.AmountLayoutItem.Location = New System.Drawing.Point(0, 24)
        Me.AmountLayoutItem.Name = "AmountLayoutItem"
        Me.AmountLayoutItem.Size = New System.Drawing.Size(624, 24)
        Me.AmountLayoutItem.Text = "Importe Operaciones"
        Me.AmountLayoutItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'xFEC130110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(644, 433)
        Me.Controls.Add(Me.MainLayoutControl)
        Me.Name = "xFEC130110"
        Me.Controls.SetChildIndex(Me.StatusMinetraXtraStatusBar, 0)
        Me.Controls.SetChildIndex(Me.MainLayoutControl, 0)
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayoutControl.ResumeLayout(False)
        CType(Me.AmountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenerateLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FileButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FileLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GenerateSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GenerateLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AmountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents AmountLayoutItem As DevExpress.XtraLayout.LayoutControlItem
End Class
