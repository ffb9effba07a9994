<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC670211
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC670211))
        Me.CLC_Base = New DevExpress.XtraLayout.LayoutControl()
        Me.CmdRegistro = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdAPI = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdToken = New DevExpress.XtraEditors.SimpleButton()
        Me.TXT_CorreoEmisor = New DevExpress.XtraEditors.TextEdit()
        Me.TXT_RazonSocial = New DevExpress.XtraEditors.TextEdit()
        Me.TXT_Rfc = New DevExpress.XtraEditors.TextEdit()
        Me.LABEL1 = New DevExpress.XtraEditors.LabelControl()
        Me.CLG_Base = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CLC_Titulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LABEL2 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.CLC_Base, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CLC_Base.SuspendLayout()
        CType(Me.TXT_CorreoEmisor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_RazonSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Rfc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLG_Base, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLC_Titulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CLC_Base
        '
        Me.CLC_Base.Controls.Add(Me.LABEL2)
        Me.CLC_Base.Controls.Add(Me.CmdRegistro)
        Me.CLC_Base.Controls.Add(Me.CmdAPI)
        Me.CLC_Base.Controls.Add(Me.CmdToken)
        Me.CLC_Base.Controls.Add(Me.TXT_CorreoEmisor)
        Me.CLC_Base.Controls.Add(Me.TXT_RazonSocial)
        Me.CLC_Base.Controls.Add(Me.TXT_Rfc)
        Me.CLC_Base.Controls.Add(Me.LABEL1)
        Me.CLC_Base.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CLC_Base.Location = New System.Drawing.Point(0, 0)
        Me.CLC_Base.Name = "CLC_Base"
        Me.CLC_Base.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(693, 41, 250, 350))
        Me.CLC_Base.OptionsView.UseDefaultDragAndDropRendering = False
        Me.CLC_Base.Root = Me.CLG_Base
        Me.CLC_Base.Size = New System.Drawing.Size(459, 211)
        Me.CLC_Base.TabIndex = 0
        Me.CLC_Base.Text = "CLC_Base"
        '
        'CmdRegistro
        '
        Me.CmdRegistro.Location = New System.Drawing.Point(12, 168)
        Me.CmdRegistro.Name = "CmdRegistro"
        Me.CmdRegistro.Size = New System.Drawing.Size(126, 22)
        Me.CmdRegistro.StyleController = Me.CLC_Base
        Me.CmdRegistro.TabIndex = 10
        Me.CmdRegistro.Text = "Registro"
        '
        'CmdAPI
        '
        Me.CmdAPI.Location = New System.Drawing.Point(302, 177)
        Me.CmdAPI.Name = "CmdAPI"
        Me.CmdAPI.Size = New System.Drawing.Size(145, 22)
        Me.CmdAPI.StyleController = Me.CLC_Base
        Me.CmdAPI.TabIndex = 9
        Me.CmdAPI.Text = "Obtener clave API"
        '
        'CmdToken
        '
        Me.CmdToken.Location = New System.Drawing.Point(302, 151)
        Me.CmdToken.Name = "CmdToken"
        Me.CmdToken.Size = New System.Drawing.Size(145, 22)
        Me.CmdToken.StyleController = Me.CLC_Base
        Me.CmdToken.TabIndex = 8
        Me.CmdToken.Text = "Obtener clave certificado"
        '
        'TXT_CorreoEmisor
        '
        Me.TXT_CorreoEmisor.Location = New System.Drawing.Point(78, 87)
        Me.TXT_CorreoEmisor.Name = "TXT_CorreoEmisor"
        Me.TXT_CorreoEmisor.Size = New System.Drawing.Size(369, 20)
        Me.TXT_CorreoEmisor.StyleController = Me.CLC_Base
        Me.TXT_CorreoEmisor.TabIndex = 7
        '
        'TXT_RazonSocial
        '
        Me.TXT_RazonSocial.Location = New System.Drawing.Point(78, 63)
        Me.TXT_RazonSocial.Name = "TXT_RazonSocial"
        Me.TXT_RazonSocial.Size = New System.Drawing.Size(369, 20)
        Me.TXT_RazonSocial.StyleController = Me.CLC_Base
        Me.TXT_RazonSocial.TabIndex = 6
        '
        'TXT_Rfc
        '
        Me.TXT_Rfc.Location = New System.Drawing.Point(78, 39)
        Me.TXT_Rfc.Name = "TXT_Rfc"
        Me.TXT_Rfc.Size = New System.Drawing.Size(168, 20)
        Me.TXT_Rfc.StyleController = Me.CLC_Base
        Me.TXT_Rfc.TabIndex = 5
        '
        'LABEL1
        '
        Me.LABEL1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LABEL1.Location = New System.Drawing.Point(12, 12)
        Me.LABEL1.Name = "LABEL1"
        Me.LABEL1.Size = New System.Drawing.Size(435, 13)
        Me.LABEL1.StyleController = Me.CLC_Base
        Me.LABEL1.TabIndex = 4
        Me.LABEL1.Text = "Seleccione el ambiente en el que efectuó el trámite de la verificación en WS:"
        '
        'CLG_Base
        '
        Me.CLG_Base.CustomizationFormText = "Root"
        Me.CLG_Base.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.CLG_Base.GroupBordersVisible = False
        Me.CLG_Base.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CLC_Titulo, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.CLG_Base.Location = New System.Drawing.Point(0, 0)
        Me.CLG_Base.Name = "Root"
        Me.CLG_Base.OptionsItemText.TextToControlDistance = 2
        Me.CLG_Base.Size = New System.Drawing.Size(459, 211)
        Me.CLG_Base.Text = "Root"
        Me.CLG_Base.TextVisible = False
        '
        'CLC_Titulo
        '
        Me.CLC_Titulo.Control = Me.LABEL1
        Me.CLC_Titulo.CustomizationFormText = "CLC_Titulo"
        Me.CLC_Titulo.Location = New System.Drawing.Point(0, 0)
        Me.CLC_Titulo.Name = "CLC_Titulo"
        Me.CLC_Titulo.Size = New System.Drawing.Size(439, 17)
        Me.CLC_Titulo.Text = "CLC_Titulo"
        Me.CLC_Titulo.TextSize = New System.Drawing.Size(0, 0)
        Me.CLC_Titulo.TextToControlDistance = 0
        Me.CLC_Titulo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TXT_Rfc
        Me.LayoutControlItem1.CustomizationFormText = "TXT_Key"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItem1.Text = "TXT_Key"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TXT_RazonSocial
        Me.LayoutControlItem2.CustomizationFormText = "TXT_Descripcion"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(439, 24)
        Me.LayoutControlItem2.Text = "TXT_Descripcion"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TXT_CorreoEmisor
        Me.LayoutControlItem5.CustomizationFormText = "Correo emisor:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(439, 24)
        Me.LayoutControlItem5.Text = "Correo emisor:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 99)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(439, 40)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(439, 10)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(238, 27)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(201, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CmdToken
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(290, 139)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CmdAPI
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(290, 165)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(130, 139)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(160, 52)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CmdRegistro
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(130, 35)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LABEL2
        '
        Me.LABEL2.Location = New System.Drawing.Point(12, 151)
        Me.LABEL2.Name = "LABEL2"
        Me.LABEL2.Size = New System.Drawing.Size(91, 13)
        Me.LABEL2.StyleController = Me.CLC_Base
        Me.LABEL2.TabIndex = 11
        Me.LABEL2.Text = "Herramientas:"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LABEL2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(130, 17)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'xFEC670211
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 211)
        Me.Controls.Add(Me.CLC_Base)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC670211"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Certificaciones Ecodex"
        CType(Me.CLC_Base, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CLC_Base.ResumeLayout(False)
        CType(Me.TXT_CorreoEmisor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_RazonSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Rfc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLG_Base, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLC_Titulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CLC_Base As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CLG_Base As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CmdAPI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TXT_RazonSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TXT_Rfc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LABEL1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CLC_Titulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CmdToken As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TXT_CorreoEmisor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdRegistro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LABEL2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
End Class
