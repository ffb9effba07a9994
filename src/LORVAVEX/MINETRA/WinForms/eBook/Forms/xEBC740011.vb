' Dialog that edits a database connection through an embedded connection control. ConnectionInfo
' and ShowGeneralInfoGroup read and write that control directly, so they reflect whatever the user
' has typed. The test button only reports whether a connection succeeds. The save button
' validates, saves and closes with OK. Cancel, by button or Escape, closes with Cancel and saves
' nothing.
Imports DevExpress.XtraEditors

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook.Forms

    ''' <summary>
    ''' Ventana de la conexión a una base de datos: captura ConnectionInfo y la guarda al aceptar.
    ''' </summary>
    Public Class xEBC740011
        Inherits XtraForm

        ''' <summary>
        ''' WithEvents makes the Handles clauses below attach the click handlers as soon as the
        ''' constructor assigns these fields.
        ''' </summary>
        Friend WithEvents ConnectionXtraUserControl As CTRL_SQLDatabaseConnectionXtraUserControl
        Friend WithEvents TestSimpleButton As SimpleButton
        Friend WithEvents SaveSimpleButton As SimpleButton
        Friend WithEvents CancelSimpleButton As SimpleButton

        Public Sub New()
            Text = "Conexión a la base de datos"
            Name = "xEBC740011"
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(440, 280)
            ConnectionXtraUserControl = New CTRL_SQLDatabaseConnectionXtraUserControl With {.Dock = DockStyle.Top}
            ' With RightToLeft flow, the first button added lands at the right edge: Cancel sits
            ' rightmost and the test button leftmost.
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            ' Its DialogResult closes the dialog with Cancel without any handler. Setting
            ' CancelButton also maps Escape to it.
            CancelSimpleButton = New SimpleButton With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            ' The save button has no DialogResult, so the form stays open until its handler
            ' decides to close.
            SaveSimpleButton = New SimpleButton With {.Text = "Guardar"}
            TestSimpleButton = New SimpleButton With {.Text = "Probar conexión"}
            buttons.Controls.AddRange(New Control() {CancelSimpleButton, SaveSimpleButton, TestSimpleButton})
            Controls.Add(ConnectionXtraUserControl)
            Controls.Add(buttons)
            CancelButton = CancelSimpleButton
        End Sub

        Public Property ConnectionInfo As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
            Get
                Return ConnectionXtraUserControl.ConnectionInfo
            End Get
            Set(ByVal value As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo)
                ConnectionXtraUserControl.ConnectionInfo = value
            End Set
        End Property

        Public Property ShowGeneralInfoGroup As Boolean
            Get
                Return ConnectionXtraUserControl.ShowGeneralInfoGroup
            End Get
            Set(ByVal value As Boolean)
                ConnectionXtraUserControl.ShowGeneralInfoGroup = value
            End Set
        End Property

        Private Sub TestSimpleButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TestSimpleButton.Click
            ' The result only picks the message; nothing is saved by testing.
            If ConnectionXtraUserControl.ValidateDatabaseConnection() Then
                MessageBox.Show("Credenciales de acceso a la base de datos correctos.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No fue posible conectarse a la base de datos.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        Private Sub SaveSimpleButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveSimpleButton.Click
            Try
                ' An invalid entry returns without closing, so the user can correct it in place.
                If Not ConnectionXtraUserControl.DataIsValid() Then Return
                ConnectionXtraUserControl.Save()
                ' DialogResult is set only after Save returns. If Save throws, the catch shows the
                ' error and the dialog stays open.
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al guardar la conexión: {0}", ex.Message), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

    End Class

End Namespace
