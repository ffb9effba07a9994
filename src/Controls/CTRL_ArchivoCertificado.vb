Namespace Controls

    ''' <summary>
    ''' Archivos del certificado de sello digital que registra el asistente de series (xFEC790010):
    ''' la llave privada, el certificado y la contraseña de la llave.
    ''' </summary>
    Public Class CTRL_ArchivoCertificado
        Inherits DevExpress.XtraEditors.XtraUserControl

        Public ReadOnly TbxArchivoKey As New DevExpress.XtraEditors.TextEdit() With {.Dock = DockStyle.Top}
        Public ReadOnly TbxArchivoCertificado As New DevExpress.XtraEditors.TextEdit() With {.Dock = DockStyle.Top}
        Public ReadOnly TbxPassword As New DevExpress.XtraEditors.TextEdit() With {.Dock = DockStyle.Top}

        Public Sub New()
            TbxPassword.Properties.PasswordChar = "*"c
            Controls.Add(TbxPassword)
            Controls.Add(TbxArchivoCertificado)
            Controls.Add(TbxArchivoKey)
        End Sub

    End Class

End Namespace
