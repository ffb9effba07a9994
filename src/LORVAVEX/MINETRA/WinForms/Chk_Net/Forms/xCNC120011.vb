' Lists the projects returned by CLS_Project.DeserializeProjects and lets the user pick one.
' Aceptar, or Enter, closes with OK, and Cancelar, or Esc, closes with Cancel. The caller then
' reads ProjectInfo.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms.Chk_Net.Forms

    ''' <summary>
    ''' Selección de un proyecto del sistema (archivo de proyectos, CLS_Project): la lista, Aceptar
    ''' y Cancelar. ProjectInfo es el elegido.
    ''' </summary>
    Public Class xCNC120011
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Each item is shown by its ConfigurationName property, so that name must match the
        ''' property on CLS_ProjectInfo.
        ''' </summary>
        Private ReadOnly ProjectsListBox As New ListBox With {.Name = "ProjectsListBox", .Dock = DockStyle.Top, .Height = 150, .DisplayMember = "ConfigurationName"}
        Private ReadOnly OkSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "OkSimpleButton", .Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(200, 160)}
        Private ReadOnly CancelSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "CancelSimpleButton", .Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(290, 160)}

        Public Sub New()
            Text = "Proyectos"
            ClientSize = New Size(380, 195)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.AddRange(New Control() {OkSimpleButton, CancelSimpleButton, ProjectsListBox})
            AcceptButton = OkSimpleButton
            CancelButton = CancelSimpleButton
            ' The list is loaded once, while the form is built, so any exception from reading the
            ' projects is thrown out of New.
            ProjectsListBox.DataSource = New CLS_Project().DeserializeProjects()
        End Sub

        ''' <summary>El proyecto elegido, o Nothing.</summary>
        Public ReadOnly Property ProjectInfo As CLS_ProjectInfo
            Get
                ' This is Nothing when nothing is selected, so an OK result alone does not
                ' guarantee a project.
                Return TryCast(ProjectsListBox.SelectedItem, CLS_ProjectInfo)
            End Get
        End Property

    End Class

End Namespace
