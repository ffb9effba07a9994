' A DevExpress wait form whose only content is a progress panel filling the form, preset with a
' Spanish caption and description.
Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Ventana de espera que muestra SplashScreenManager mientras el programa trabaja: un título y
    ''' una descripción que las pantallas cambian (SetWaitFormCaption / SetWaitFormDescription).
    ''' </summary>
    Public Class WaitForm1
        Inherits DevExpress.XtraWaitForm.WaitForm

        Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
            Me.SuspendLayout()
            '
            'ProgressPanel1
            '
            Me.ProgressPanel1.Caption = "Por favor espere"
            Me.ProgressPanel1.Description = "Procesando ..."
            Me.ProgressPanel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ProgressPanel1.Location = New System.Drawing.Point(0, 0)
            Me.ProgressPanel1.Name = "ProgressPanel1"
            Me.ProgressPanel1.Size = New System.Drawing.Size(246, 73)
            Me.ProgressPanel1.TabIndex = 0
            '
            'WaitForm1
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(246, 73)
            Me.Controls.Add(Me.ProgressPanel1)
            Me.Name = "WaitForm1"
            Me.Text = "Por favor espere"
            Me.ResumeLayout(False)
        End Sub

    End Class

End Namespace
