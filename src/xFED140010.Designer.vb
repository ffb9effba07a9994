<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFED140010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.CerrarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.OperacionLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'CerrarBarButtonItem
        '
        Me.CerrarBarButtonItem.Caption = "Cerrar"
        Me.CerrarBarButtonItem.Name = "CerrarBarButtonItem"
        Me.RibbonControl.Items.Add(Me.CerrarBarButtonItem)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.CerrarBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Opciones"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.Add(Me.RibbonPageGroup1)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Complemento"
        Me.RibbonControl.Pages.Add(Me.RibbonPage1)
        '
        'OperacionLabelControl
        '
        Me.OperacionLabelControl.Location = New System.Drawing.Point(12, 12)
        Me.OperacionLabelControl.Name = "OperacionLabelControl"
        Me.ClientPanel.Controls.Add(Me.OperacionLabelControl)
        '
        'xFED140010
        '
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Name = "xFED140010"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asignar complemento"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents CerrarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents OperacionLabelControl As DevExpress.XtraEditors.LabelControl

End Class
