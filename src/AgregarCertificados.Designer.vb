Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AgregarCertificados
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControlPFX = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlCER = New DevExpress.XtraEditors.LabelControl()
        Me.LabelLicCert = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEditCert = New DevExpress.XtraEditors.ButtonEdit()
        Me.CheckEditMostrarPass = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditPassKey = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonEditPFX = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemCER = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPass = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPFX = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ButtonEditCert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMostrarPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPassKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditPFX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPFX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControlPFX)
        Me.LayoutControl1.Controls.Add(Me.LabelControlCER)
        Me.LayoutControl1.Controls.Add(Me.LabelLicCert)
        Me.LayoutControl1.Controls.Add(Me.ButtonEditCert)
        Me.LayoutControl1.Controls.Add(Me.CheckEditMostrarPass)
        Me.LayoutControl1.Controls.Add(Me.TextEditPassKey)
        Me.LayoutControl1.Controls.Add(Me.ButtonEditPFX)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(610, 240)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControlPFX
        '
        Me.LabelControlPFX.Location = New System.Drawing.Point(12, 69)
        Me.LabelControlPFX.Name = "LabelControlPFX"
        Me.LabelControlPFX.Size = New System.Drawing.Size(555, 13)
        Me.LabelControlPFX.StyleController = Me.LayoutControl1
        Me.LabelControlPFX.TabIndex = 31
        Me.LabelControlPFX.Text = "PFX"
        '
        'LabelControlCER
        '
        Me.LabelControlCER.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControlCER.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControlCER.Location = New System.Drawing.Point(12, 123)
        Me.LabelControlCER.Name = "LabelControlCER"
        Me.LabelControlCER.Size = New System.Drawing.Size(586, 13)
        Me.LabelControlCER.StyleController = Me.LayoutControl1
        Me.LabelControlCER.TabIndex = 30
        Me.LabelControlCER.Text = "Ref Cert2020_pkcs12.pfx"
        '
        'LabelLicCert
        '
        Me.LabelLicCert.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelLicCert.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelLicCert.Location = New System.Drawing.Point(12, 12)
        Me.LabelLicCert.Name = "LabelLicCert"
        Me.LabelLicCert.Size = New System.Drawing.Size(586, 13)
        Me.LabelLicCert.StyleController = Me.LayoutControl1
        Me.LabelLicCert.TabIndex = 28
        Me.LabelLicCert.Text = "Seleccione el certificado para el timbrado (*.pfx)"
        '
        'ButtonEditCert
        '
        Me.ButtonEditCert.Location = New System.Drawing.Point(135, 29)
        Me.ButtonEditCert.Name = "ButtonEditCert"
        Me.ButtonEditCert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCert.Size = New System.Drawing.Size(463, 20)
        Me.ButtonEditCert.StyleController = Me.LayoutControl1
        Me.ButtonEditCert.TabIndex = 22
        '
        'CheckEditMostrarPass
        '
        Me.CheckEditMostrarPass.EditValue = True
        Me.CheckEditMostrarPass.Location = New System.Drawing.Point(307, 140)
        Me.CheckEditMostrarPass.Name = "CheckEditMostrarPass"
        Me.CheckEditMostrarPass.Properties.Caption = "Mostrar contraseña"
        Me.CheckEditMostrarPass.Size = New System.Drawing.Size(291, 19)
        Me.CheckEditMostrarPass.StyleController = Me.LayoutControl1
        Me.CheckEditMostrarPass.TabIndex = 27
        '
        'TextEditPassKey
        '
        Me.TextEditPassKey.EditValue = String.Empty
        Me.TextEditPassKey.Location = New System.Drawing.Point(135, 140)
        Me.TextEditPassKey.Name = "TextEditPassKey"
        Me.TextEditPassKey.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextEditPassKey.Size = New System.Drawing.Size(168, 20)
        Me.TextEditPassKey.StyleController = Me.LayoutControl1
        Me.TextEditPassKey.TabIndex = 26
        '
        'ButtonEditPFX
        '
        Me.ButtonEditPFX.Location = New System.Drawing.Point(135, 86)
        Me.ButtonEditPFX.Name = "ButtonEditPFX"
        Me.ButtonEditPFX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditPFX.Size = New System.Drawing.Size(463, 20)
        Me.ButtonEditPFX.StyleController = Me.LayoutControl1
        Me.ButtonEditPFX.TabIndex = 25
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItemCER, Me.LayoutControlItemPass, Me.LayoutControlItemPFX, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(610, 240)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelLicCert
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(590, 17)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ButtonEditCert
        Me.LayoutControlItem1.CustomizationFormText = "Certificado"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem1.Text = "Certificado"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ButtonEditPFX
        Me.LayoutControlItem2.CustomizationFormText = "Certificado"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem2.Text = "Certificado"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemCER
        '
        Me.LayoutControlItemCER.Control = Me.TextEditPassKey
        Me.LayoutControlItemCER.CustomizationFormText = "Contraseña"
        Me.LayoutControlItemCER.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItemCER.Name = "LayoutControlItemCER"
        Me.LayoutControlItemCER.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItemCER.Text = "Contraseña"
        Me.LayoutControlItemCER.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemPass
        '
        Me.LayoutControlItemPass.Control = Me.CheckEditMostrarPass
        Me.LayoutControlItemPass.CustomizationFormText = "LayoutControlItemPass"
        Me.LayoutControlItemPass.Location = New System.Drawing.Point(295, 128)
        Me.LayoutControlItemPass.Name = "LayoutControlItemPass"
        Me.LayoutControlItemPass.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItemPass.Text = "LayoutControlItemPass"
        Me.LayoutControlItemPass.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPass.TextToControlDistance = 0
        Me.LayoutControlItemPass.TextVisible = False
        '
        'LayoutControlItemPFX
        '
        Me.LayoutControlItemPFX.Control = Me.LabelControlPFX
        Me.LayoutControlItemPFX.CustomizationFormText = "LayoutControlItemPFX"
        Me.LayoutControlItemPFX.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItemPFX.Name = "LayoutControlItemPFX"
        Me.LayoutControlItemPFX.Size = New System.Drawing.Size(590, 17)
        Me.LayoutControlItemPFX.Text = "LayoutControlItemPFX"
        Me.LayoutControlItemPFX.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPFX.TextToControlDistance = 0
        Me.LayoutControlItemPFX.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControlCER
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 111)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(590, 17)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(590, 68)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(590, 16)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 98)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(590, 13)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'AgregarCertificados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "AgregarCertificados"
        Me.Size = New System.Drawing.Size(610, 240)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ButtonEditCert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMostrarPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPassKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditPFX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPFX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControlPFX As LabelControl
    Friend WithEvents LabelControlCER As LabelControl
    Friend WithEvents LabelLicCert As LabelControl
    Friend WithEvents ButtonEditCert As ButtonEdit
    Friend WithEvents CheckEditMostrarPass As CheckEdit
    Friend WithEvents TextEditPassKey As TextEdit
    Friend WithEvents ButtonEditPFX As ButtonEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemCER As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemPass As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemPFX As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
