<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC240210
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC240210))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.lbl_ArchivoLlaves = New DevExpress.XtraEditors.LabelControl()
        Me.txt_ArchivoLlaves = New DevExpress.XtraEditors.ButtonEdit()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.ch_SinCedulaFiscal = New System.Windows.Forms.CheckBox()
        Me.cbx_TipoComprobante = New System.Windows.Forms.ComboBox()
        Me.lbl_TipoComprobante = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.lbl_Finish2 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cachedRpt_Fctrk_CFDsListado1 = New CachedRpt_Fctrk_CFDsListado()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.txt_ArchivoLlaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        Me.WizardPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.CancelText = ""
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Finish"
        Me.WizardControl1.HelpText = "Help"
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "Next"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2, Me.WizardPage3, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "Previous"
        Me.WizardControl1.Size = New System.Drawing.Size(443, 304)
        Me.WizardControl1.Text = "Wizard Control"
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = "Bienvenido al asistente para agregar un nuevo serie CFD. Por favor continúe parar " &
    "agregar la Serie."
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Agregar la Serie"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(226, 171)
        Me.WelcomeWizardPage1.Text = "Nueva Serie de CFD y Folios"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.lbl_ArchivoLlaves)
        Me.WizardPage1.Controls.Add(Me.txt_ArchivoLlaves)
        Me.WizardPage1.DescriptionText = "Por favor indique el archivo con las llaves de la serie y folios que desea import" &
    "ar."
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(411, 159)
        Me.WizardPage1.Text = "Asistente para agregar Serie de CFD"
        '
        'lbl_ArchivoLlaves
        '
        Me.lbl_ArchivoLlaves.Location = New System.Drawing.Point(23, 50)
        Me.lbl_ArchivoLlaves.Name = "lbl_ArchivoLlaves"
        Me.lbl_ArchivoLlaves.Size = New System.Drawing.Size(43, 13)
        Me.lbl_ArchivoLlaves.TabIndex = 1
        Me.lbl_ArchivoLlaves.Text = "Archivo:"
        '
        'txt_ArchivoLlaves
        '
        Me.txt_ArchivoLlaves.Location = New System.Drawing.Point(23, 69)
        Me.txt_ArchivoLlaves.Name = "txt_ArchivoLlaves"
        Me.txt_ArchivoLlaves.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txt_ArchivoLlaves.Size = New System.Drawing.Size(365, 20)
        Me.txt_ArchivoLlaves.TabIndex = 0
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "La serie ya está lista para utilizar."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "Haga clic en el botón Finalizar para terminar la carga de la Serie."
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(226, 148)
        Me.CompletionWizardPage1.Text = "Finalización del Asistente."
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.ch_SinCedulaFiscal)
        Me.WizardPage2.Controls.Add(Me.cbx_TipoComprobante)
        Me.WizardPage2.Controls.Add(Me.lbl_TipoComprobante)
        Me.WizardPage2.DescriptionText = "Por favor indique que tipo de documentos manejará esta serie."
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(411, 159)
        Me.WizardPage2.Text = "Asistente para agregar Serie de CFD"
        '
        'ch_SinCedulaFiscal
        '
        Me.ch_SinCedulaFiscal.AutoSize = True
        Me.ch_SinCedulaFiscal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ch_SinCedulaFiscal.Checked = True
        Me.ch_SinCedulaFiscal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ch_SinCedulaFiscal.Location = New System.Drawing.Point(90, 96)
        Me.ch_SinCedulaFiscal.Name = "ch_SinCedulaFiscal"
        Me.ch_SinCedulaFiscal.Size = New System.Drawing.Size(105, 17)
        Me.ch_SinCedulaFiscal.TabIndex = 2
        Me.ch_SinCedulaFiscal.Text = "Sin Cédula Fiscal"
        Me.ch_SinCedulaFiscal.UseVisualStyleBackColor = True
        '
        'cbx_TipoComprobante
        '
        Me.cbx_TipoComprobante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_TipoComprobante.FormattingEnabled = True
        Me.cbx_TipoComprobante.Location = New System.Drawing.Point(181, 69)
        Me.cbx_TipoComprobante.Name = "cbx_TipoComprobante"
        Me.cbx_TipoComprobante.Size = New System.Drawing.Size(148, 21)
        Me.cbx_TipoComprobante.TabIndex = 1
        '
        'lbl_TipoComprobante
        '
        Me.lbl_TipoComprobante.Location = New System.Drawing.Point(81, 72)
        Me.lbl_TipoComprobante.Name = "lbl_TipoComprobante"
        Me.lbl_TipoComprobante.Size = New System.Drawing.Size(94, 13)
        Me.lbl_TipoComprobante.TabIndex = 0
        Me.lbl_TipoComprobante.Text = "Tipo Comprobante:"
        '
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.lbl_Finish2)
        Me.WizardPage3.DescriptionText = "Verifique por favor los datos suministrados para crear la Serie de Comprobantes." &
    ""
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Size = New System.Drawing.Size(411, 159)
        Me.WizardPage3.Text = "Asistente para agregar Serie de Comprobantes"
        '
        'lbl_Finish2
        '
        Me.lbl_Finish2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbl_Finish2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl_Finish2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lbl_Finish2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Finish2.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Finish2.Name = "lbl_Finish2"
        Me.lbl_Finish2.Size = New System.Drawing.Size(411, 159)
        Me.lbl_Finish2.TabIndex = 0
        Me.lbl_Finish2.Text = "."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "llaves.xml"
        '
        'xFEC240210
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 304)
        Me.Controls.Add(Me.WizardControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xFEC240210"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serie de Comprobantes Fiscales Digitales"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.txt_ArchivoLlaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        Me.WizardPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents txt_ArchivoLlaves As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lbl_ArchivoLlaves As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents cbx_TipoComprobante As ComboBox
    Friend WithEvents lbl_TipoComprobante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents lbl_Finish2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ch_SinCedulaFiscal As CheckBox
    Friend WithEvents cachedRpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
End Class
