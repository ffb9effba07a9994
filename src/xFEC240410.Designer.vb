<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC240410
	Inherits DevExpress.XtraEditors.XtraForm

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.txtRfc = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtSerie = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtClaveAprobacion = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.spnAnyAprobacion = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.spnFolioInicial = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.spnFolioFinal = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtVersion = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtDisplayCadenaEstado = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdProcesar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRfc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveAprobacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnAnyAprobacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnFolioInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnFolioFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayCadenaEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdProcesar)
        Me.LayoutControl1.Controls.Add(Me.txtDisplayCadenaEstado)
        Me.LayoutControl1.Controls.Add(Me.txtVersion)
        Me.LayoutControl1.Controls.Add(Me.spnFolioFinal)
        Me.LayoutControl1.Controls.Add(Me.spnFolioInicial)
        Me.LayoutControl1.Controls.Add(Me.spnAnyAprobacion)
        Me.LayoutControl1.Controls.Add(Me.txtClaveAprobacion)
        Me.LayoutControl1.Controls.Add(Me.txtSerie)
        Me.LayoutControl1.Controls.Add(Me.txtRfc)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(284, 262)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem13, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 2
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(284, 262)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'txtRfc
        '
        Me.txtRfc.Location = New System.Drawing.Point(111, 12)
        Me.txtRfc.Name = "txtRfc"
        Me.txtRfc.Properties.MaxLength = 14
        Me.txtRfc.Size = New System.Drawing.Size(161, 20)
        Me.txtRfc.StyleController = Me.LayoutControl1
        Me.txtRfc.TabIndex = 4
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtRfc
        Me.LayoutControlItem8.CustomizationFormText = "RFC:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem8.Text = "RFC:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(97, 13)
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(111, 36)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(161, 20)
        Me.txtSerie.StyleController = Me.LayoutControl1
        Me.txtSerie.TabIndex = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtSerie
        Me.LayoutControlItem7.CustomizationFormText = "Serie:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem7.Text = "Serie:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        '
        'txtClaveAprobacion
        '
        Me.txtClaveAprobacion.Location = New System.Drawing.Point(111, 60)
        Me.txtClaveAprobacion.Name = "txtClaveAprobacion"
        Me.txtClaveAprobacion.Properties.Mask.EditMask = "n0"
        Me.txtClaveAprobacion.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtClaveAprobacion.Properties.MaxLength = 7
        Me.txtClaveAprobacion.Size = New System.Drawing.Size(161, 20)
        Me.txtClaveAprobacion.StyleController = Me.LayoutControl1
        Me.txtClaveAprobacion.TabIndex = 6
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtClaveAprobacion
        Me.LayoutControlItem6.CustomizationFormText = "No. de Aprobación:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem6.Text = "No. de Aprobación:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(97, 13)
        '
        'spnAnyAprobacion
        '
        Me.spnAnyAprobacion.Location = New System.Drawing.Point(111, 84)
        Me.spnAnyAprobacion.Name = "spnAnyAprobacion"
        Me.spnAnyAprobacion.Properties.Mask.EditMask = "n0"
        Me.spnAnyAprobacion.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.spnAnyAprobacion.Properties.MaxLength = 4
        Me.spnAnyAprobacion.Size = New System.Drawing.Size(161, 20)
        Me.spnAnyAprobacion.StyleController = Me.LayoutControl1
        Me.spnAnyAprobacion.TabIndex = 7
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.spnAnyAprobacion
        Me.LayoutControlItem5.CustomizationFormText = "Año de Aprobación:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem5.Text = "Año de Aprobación:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        '
        'spnFolioInicial
        '
        Me.spnFolioInicial.Location = New System.Drawing.Point(111, 108)
        Me.spnFolioInicial.Name = "spnFolioInicial"
        Me.spnFolioInicial.Properties.Mask.EditMask = "n0"
        Me.spnFolioInicial.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.spnFolioInicial.Size = New System.Drawing.Size(161, 20)
        Me.spnFolioInicial.StyleController = Me.LayoutControl1
        Me.spnFolioInicial.TabIndex = 8
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.spnFolioInicial
        Me.LayoutControlItem1.CustomizationFormText = "Folio Inicial:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem1.Text = "Folio Inicial:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(97, 13)
        '
        'spnFolioFinal
        '
        Me.spnFolioFinal.Location = New System.Drawing.Point(111, 132)
        Me.spnFolioFinal.Name = "spnFolioFinal"
        Me.spnFolioFinal.Properties.Mask.EditMask = "n0"
        Me.spnFolioFinal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.spnFolioFinal.Size = New System.Drawing.Size(161, 20)
        Me.spnFolioFinal.StyleController = Me.LayoutControl1
        Me.spnFolioFinal.TabIndex = 9
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.spnFolioFinal
        Me.LayoutControlItem2.CustomizationFormText = "Folio Final:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem2.Text = "Folio Final:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(97, 13)
        '
        'txtVersion
        '
        Me.txtVersion.Location = New System.Drawing.Point(111, 156)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Properties.Mask.EditMask = "n0"
        Me.txtVersion.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtVersion.Properties.MaxLength = 6
        Me.txtVersion.Size = New System.Drawing.Size(161, 20)
        Me.txtVersion.StyleController = Me.LayoutControl1
        Me.txtVersion.TabIndex = 10
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtVersion
        Me.LayoutControlItem3.CustomizationFormText = "Versión:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem3.Text = "Versión:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 13)
        '
        'txtDisplayCadenaEstado
        '
        Me.txtDisplayCadenaEstado.Location = New System.Drawing.Point(111, 180)
        Me.txtDisplayCadenaEstado.Name = "txtDisplayCadenaEstado"
        Me.txtDisplayCadenaEstado.Properties.Mask.EditMask = "n0"
        Me.txtDisplayCadenaEstado.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDisplayCadenaEstado.Properties.MaxLength = 6
        Me.txtDisplayCadenaEstado.Size = New System.Drawing.Size(161, 20)
        Me.txtDisplayCadenaEstado.StyleController = Me.LayoutControl1
        Me.txtDisplayCadenaEstado.TabIndex = 11
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtDisplayCadenaEstado
        Me.LayoutControlItem13.CustomizationFormText = "Estado:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem13.Text = "Estado:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(97, 13)
        '
        'cmdProcesar
        '
        Me.cmdProcesar.Location = New System.Drawing.Point(12, 204)
        Me.cmdProcesar.Name = "cmdProcesar"
        Me.cmdProcesar.Size = New System.Drawing.Size(260, 22)
        Me.cmdProcesar.StyleController = Me.LayoutControl1
        Me.cmdProcesar.TabIndex = 12
        Me.cmdProcesar.Text = "Procesar"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdProcesar
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(264, 50)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'xFEC240410
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "xFEC240410"
        Me.Text = "Comprobante Fiscal Digital Electrónico"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRfc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveAprobacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnAnyAprobacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnFolioInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnFolioFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayCadenaEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdProcesar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDisplayCadenaEstado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVersion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents spnFolioFinal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents spnFolioInicial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents spnAnyAprobacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClaveAprobacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRfc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
