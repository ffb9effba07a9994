<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC530110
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC530110))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.edtReporteRTF = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObtenerNvoArch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEstatusFTP = New DevExpress.XtraEditors.LabelControl()
        Me.defaultFormsLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtReporteRTF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(437, 27)
        Me.PanelControl1.TabIndex = 0
        '
        'edtDescripcion
        '
        Me.edtDescripcion.Enabled = False
        Me.edtDescripcion.Location = New System.Drawing.Point(172, 45)
        Me.edtDescripcion.Name = "edtDescripcion"
        Me.edtDescripcion.Size = New System.Drawing.Size(277, 20)
        Me.edtDescripcion.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Descripción reporte"
        '
        'edtReporteRTF
        '
        Me.edtReporteRTF.Location = New System.Drawing.Point(172, 71)
        Me.edtReporteRTF.Name = "edtReporteRTF"
        Me.edtReporteRTF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtReporteRTF.Size = New System.Drawing.Size(277, 20)
        Me.edtReporteRTF.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 74)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(154, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Seleccione nuevo archivo RTF:"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(351, 109)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(98, 25)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'btnObtenerNvoArch
        '
        Me.btnObtenerNvoArch.Image = CType(resources.GetObject("btnObtenerNvoArch.Image"), System.Drawing.Image)
        Me.btnObtenerNvoArch.Location = New System.Drawing.Point(247, 109)
        Me.btnObtenerNvoArch.Name = "btnObtenerNvoArch"
        Me.btnObtenerNvoArch.Size = New System.Drawing.Size(98, 25)
        Me.btnObtenerNvoArch.TabIndex = 6
        Me.btnObtenerNvoArch.Text = "OK"
        '
        'lblEstatusFTP
        '
        Me.lblEstatusFTP.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblEstatusFTP.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEstatusFTP.Location = New System.Drawing.Point(12, 115)
        Me.lblEstatusFTP.Name = "lblEstatusFTP"
        Me.lblEstatusFTP.Size = New System.Drawing.Size(229, 13)
        Me.lblEstatusFTP.TabIndex = 7
        Me.lblEstatusFTP.Text = "Estableciendo comunicación con servidor FTP..."
        Me.lblEstatusFTP.Visible = False
        '
        'defaultFormsLookAndFeel
        '
        Me.defaultFormsLookAndFeel.LookAndFeel.SkinName = "Metropolis"
        '
        'xFEC530110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(459, 143)
        Me.Controls.Add(Me.lblEstatusFTP)
        Me.Controls.Add(Me.btnObtenerNvoArch)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.edtReporteRTF)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.edtDescripcion)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEC530110"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download files"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtReporteRTF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edtReporteRTF As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObtenerNvoArch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblEstatusFTP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents defaultFormsLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
