' Small fixed dialog that shows a validation project's Id, configuration name and license serial
' so the user can register it with the provider. The host assigns Project before showing it, and
' Cerrar, or Esc, closes it with Cancel.
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms.Chk_Net.Forms

    ''' <summary>
    ''' Datos del proyecto de validación (Project): su Id, su nombre y su licencia, para que el
    ''' usuario lo dé de alta con el proveedor; Cerrar.
    ''' </summary>
    Public Class xCNC100014
        Inherits DevExpress.XtraEditors.XtraForm

        Private ReadOnly ProjectLabelControl As New DevExpress.XtraEditors.LabelControl With {.Name = "ProjectLabelControl", .Dock = DockStyle.Top, .Height = 60}
        Private ReadOnly CloseSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "CloseSimpleButton", .Text = "Cerrar", .DialogResult = DialogResult.Cancel, .Location = New Point(290, 70)}
        Private _project As CLS_ProjectInfo

        Public Sub New()
            Text = "Proyecto de validación"
            ClientSize = New Size(380, 105)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.AddRange(New Control() {CloseSimpleButton, ProjectLabelControl})
            CancelButton = CloseSimpleButton
        End Sub

        Public Property Project As CLS_ProjectInfo
            Get
                Return _project
            End Get
            Set(value As CLS_ProjectInfo)
                _project = value
                ' With Nothing the label says the project was not created. Otherwise Id 7 and
                ' ConfigurationName Central give "Proyecto 7: Central", with "Licencia:" and the
                ' serial on a second line.
                ProjectLabelControl.Text = If(value Is Nothing, "El proyecto no ha sido creado.",
                                              String.Format("Proyecto {0}: {1}{2}Licencia: {3}", value.Id, value.ConfigurationName, vbCrLf, value.LicenseSerial))
            End Set
        End Property

    End Class

End Namespace
