<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC230110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC230110))
        Me.CerFile = New System.Windows.Forms.OpenFileDialog()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.GeneralInformationLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.GeneralFactureInformationLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.DataPolizaLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessButtonSimple = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButtonSimple = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowPasswordCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyFileButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.PasswordLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.KeyFileLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.CerFileButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        DirectCast(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        DirectCast(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ShowPasswordCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.KeyFileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.CerFileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New System.Drawing.Size(584, 49)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GeneralInformationLabelControl)
        Me.ClientPanel.Controls.Add(Me.GeneralFactureInformationLabelControl)
        Me.ClientPanel.Controls.Add(Me.DataPolizaLabelControl)
        Me.ClientPanel.Controls.Add(Me.ProcessButtonSimple)
        Me.ClientPanel.Controls.Add(Me.CloseButtonSimple)
        Me.ClientPanel.Controls.Add(Me.ShowPasswordCheckEdit)
        Me.ClientPanel.Controls.Add(Me.PasswordTextEdit)
        Me.ClientPanel.Controls.Add(Me.KeyFileButtonEdit)
        Me.ClientPanel.Controls.Add(Me.PasswordLabelControl)
        Me.ClientPanel.Controls.Add(Me.KeyFileLabelControl)
        Me.ClientPanel.Controls.Add(Me.CerFileButtonEdit)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(584, 259)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "XMLFileIcon.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "FederationCenter_128.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "System_FCD_128.ico")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Cancel_md.png")
        '
        'CerFile
        '
        Me.CerFile.FileName = "CerFile.cer"
        '
        'GeneralInformationLabelControl
        '
        Me.GeneralInformationLabelControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GeneralInformationLabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GeneralInformationLabelControl.Location = New System.Drawing.Point(44, 175)
        Me.GeneralInformationLabelControl.Name = "GeneralInformationLabelControl"
        Me.GeneralInformationLabelControl.Size = New System.Drawing.Size(223, 20)
        Me.GeneralInformationLabelControl.TabIndex = 24
        Me.GeneralInformationLabelControl.Text = "Mostrar:"
        '
        'GeneralFactureInformationLabelControl
        '
        Me.GeneralFactureInformationLabelControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GeneralFactureInformationLabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GeneralFactureInformationLabelControl.Location = New System.Drawing.Point(44, 97)
        Me.GeneralFactureInformationLabelControl.Name = "GeneralFactureInformationLabelControl"
        Me.GeneralFactureInformationLabelControl.Size = New System.Drawing.Size(486, 37)
        Me.GeneralFactureInformationLabelControl.TabIndex = 23
        Me.GeneralFactureInformationLabelControl.Text = "Archivos donde se encuentra la informacion de su certificado de firma, estos archi" &
    "vos son provistos por el sat."
        '
        'DataPolizaLabelControl
        '
        Me.DataPolizaLabelControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataPolizaLabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DataPolizaLabelControl.Location = New System.Drawing.Point(44, 17)
        Me.DataPolizaLabelControl.Name = "DataPolizaLabelControl"
        Me.DataPolizaLabelControl.Size = New System.Drawing.Size(486, 37)
        Me.DataPolizaLabelControl.TabIndex = 22
        Me.DataPolizaLabelControl.Text = "Para poder realizar la firma de documentos Fiscales es necesario, manifestar de a" &
    "cuerdo a su entidad la siguiente informacion."
        '
        'ProcessButtonSimple
        '
        Me.ProcessButtonSimple.Image = CType(resources.GetObject("ProcessButtonSimple.Image"), System.Drawing.Image)
        Me.ProcessButtonSimple.Location = New System.Drawing.Point(428, 225)
        Me.ProcessButtonSimple.Name = "ProcessButtonSimple"
        Me.ProcessButtonSimple.Size = New System.Drawing.Size(102, 24)
        Me.ProcessButtonSimple.TabIndex = 20
        Me.ProcessButtonSimple.Text = "Guardar"
        '
        'CloseButtonSimple
        '
        Me.CloseButtonSimple.Image = CType(resources.GetObject("CloseButtonSimple.Image"), System.Drawing.Image)
        Me.CloseButtonSimple.Location = New System.Drawing.Point(320, 225)
        Me.CloseButtonSimple.Name = "CloseButtonSimple"
        Me.CloseButtonSimple.Size = New System.Drawing.Size(102, 24)
        Me.CloseButtonSimple.TabIndex = 19
        Me.CloseButtonSimple.Text = "Cancelar"
        '
        'ShowPasswordCheckEdit
        '
        Me.ShowPasswordCheckEdit.EditValue = True
        Me.ShowPasswordCheckEdit.Location = New System.Drawing.Point(370, 177)
        Me.ShowPasswordCheckEdit.Name = "ShowPasswordCheckEdit"
        Me.ShowPasswordCheckEdit.Properties.Caption = "Visualizar"
        Me.ShowPasswordCheckEdit.Size = New System.Drawing.Size(121, 19)
        Me.ShowPasswordCheckEdit.TabIndex = 18
        '
        'PasswordTextEdit
        '
        Me.PasswordTextEdit.EditValue = String.Empty
        Me.PasswordTextEdit.Location = New System.Drawing.Point(273, 175)
        Me.PasswordTextEdit.Name = "PasswordTextEdit"
        Me.PasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextEdit.Size = New System.Drawing.Size(91, 20)
        Me.PasswordTextEdit.TabIndex = 17
        '
        'KeyFileButtonEdit
        '
        Me.KeyFileButtonEdit.Location = New System.Drawing.Point(121, 140)
        Me.KeyFileButtonEdit.Name = "KeyFileButtonEdit"
        Me.KeyFileButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.KeyFileButtonEdit.Size = New System.Drawing.Size(409, 20)
        Me.KeyFileButtonEdit.TabIndex = 16
        '
        'PasswordLabelControl
        '
        Me.PasswordLabelControl.Location = New System.Drawing.Point(44, 143)
        Me.PasswordLabelControl.Name = "PasswordLabelControl"
        Me.PasswordLabelControl.Size = New System.Drawing.Size(71, 13)
        Me.PasswordLabelControl.TabIndex = 15
        Me.PasswordLabelControl.Text = "Ingrese llave:"
        '
        'KeyFileLabelControl
        '
        Me.KeyFileLabelControl.Location = New System.Drawing.Point(44, 63)
        Me.KeyFileLabelControl.Name = "KeyFileLabelControl"
        Me.KeyFileLabelControl.Size = New System.Drawing.Size(59, 13)
        Me.KeyFileLabelControl.TabIndex = 14
        Me.KeyFileLabelControl.Text = "Archivo KEY"
        '
        'CerFileButtonEdit
        '
        Me.CerFileButtonEdit.Location = New System.Drawing.Point(121, 60)
        Me.CerFileButtonEdit.Name = "CerFileButtonEdit"
        Me.CerFileButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CerFileButtonEdit.Size = New System.Drawing.Size(409, 20)
        Me.CerFileButtonEdit.TabIndex = 13
        '
        'xFEC230110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 339)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "xFEC230110"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Parametro Certificado de Seguridad"
        DirectCast(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        DirectCast(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ShowPasswordCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.KeyFileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.CerFileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CerFile As OpenFileDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GeneralInformationLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GeneralFactureInformationLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataPolizaLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessButtonSimple As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButtonSimple As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowPasswordCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyFileButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PasswordLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyFileLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CerFileButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
