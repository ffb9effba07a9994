' Lets the user type a satellite's serial key and check it with the license service when Validar
' is clicked. The answer is kept in IsValid and ExpirationDate for the host to read afterwards.
' Any change to the text resets IsValid, so an earlier result never outlives the key it was given
' for. The host may supply LicenseServiceProxy; otherwise the first click creates one.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

Namespace Global.LORVAVEX.MINETRA.WinForms.Chk_Net.Controls

    ''' <summary>
    ''' Captura la clave de acceso de un satélite y la valida con el servicio de licencias: IsValid
    ''' y ExpirationDate son lo que el servicio respondió.
    ''' </summary>
    Public Class ValidateSatelliteSerialKeyXtraUserControl
        Inherits DevExpress.XtraEditors.XtraUserControl

        Friend WithEvents SerialKeyTextEdit As New DevExpress.XtraEditors.TextEdit With {.Name = "SerialKeyTextEdit", .Dock = DockStyle.Fill}
        Friend WithEvents ValidateSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "ValidateSimpleButton", .Text = "Validar", .Dock = DockStyle.Right, .Width = 75}

        Public Property LicenseServiceProxy As CLS_LicenseServiceProxy
        Public Property ProgramCode As String = String.Empty
        Public Property ProductUrl As String = String.Empty
        Public Property IsValid As Boolean
        Public Property ExpirationDate As Date

        Public Sub New()
            ' The fill-docked editor is added before the right-docked button, so the button docks
            ' first and the editor takes only the width that is left.
            Controls.Add(SerialKeyTextEdit)
            Controls.Add(ValidateSimpleButton)
            Height = 24
        End Sub

        Public Property SerialKey As String
            Get
                Return SerialKeyTextEdit.Text
            End Get
            Set(value As String)
                SerialKeyTextEdit.Text = value
            End Set
        End Property

        ''' <summary>
        ''' This also runs when SerialKey is assigned from code, so setting the key that way clears
        ''' a previous validation too.
        ''' </summary>
        Private Sub SerialKeyTextEdit_TextChanged(sender As Object, e As EventArgs) Handles SerialKeyTextEdit.TextChanged
            IsValid = False
        End Sub

        Private Sub ValidateSimpleButton_Click(sender As Object, e As EventArgs) Handles ValidateSimpleButton.Click
            Try
                ' A proxy is created only when the host gave none, and LicenseServiceActive is
                ' called only on that new proxy; a supplied proxy is used as it is.
                If LicenseServiceProxy Is Nothing Then
                    LicenseServiceProxy = New CLS_LicenseServiceProxy
                    LicenseServiceProxy.LicenseServiceActive()
                End If
                Dim expiration As Date
                ' The key is sent trimmed, while ProgramCode is sent unchanged.
                IsValid = LicenseServiceProxy.ValidateSatelliteSerialKey(ProgramCode, SerialKey.Trim, expiration)
                ' ExpirationDate is overwritten on every completed call, including one that
                ' rejects the key.
                ExpirationDate = expiration
                If IsValid Then
                    MessageBox.Show(String.Format("Clave de acceso válida hasta el {0:d}.", ExpirationDate), "Licencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(String.Format("La clave de acceso no es válida para {0}. Solicítela en {1}", ProgramCode, ProductUrl), "Licencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                ' Any failure, including creating the proxy, leaves the key invalid, and
                ' ExpirationDate keeps its value from before the click.
                IsValid = False
                MessageBox.Show(String.Format("Error al validar la clave de acceso: {0}", ex.Message))
            End Try
        End Sub

    End Class

End Namespace
