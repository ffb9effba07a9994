Namespace Controls

    ''' <summary>
    ''' Página del asistente de series (xFEC790010) para registrar el certificado de sello digital
    ''' (CSD): el certificado y su contraseña.
    ''' </summary>
    Public Class dtPasswordCSD
        Inherits DevExpress.XtraEditors.XtraUserControl

        Public ReadOnly cmbCertificado As New DevExpress.XtraEditors.ComboBoxEdit() With {.Dock = DockStyle.Top}
        Public ReadOnly tePassword As New DevExpress.XtraEditors.TextEdit() With {.Dock = DockStyle.Top}

        Public Sub New()
            tePassword.Properties.PasswordChar = "*"c
            Controls.Add(tePassword)
            Controls.Add(cmbCertificado)
        End Sub

        ''' <summary>
        ''' Hay un certificado elegido y su contraseña.
        ''' </summary>
        Public ReadOnly Property isValid As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(cmbCertificado.Text) AndAlso Not String.IsNullOrEmpty(tePassword.Text)
            End Get
        End Property

    End Class

End Namespace
