''' <summary>
''' Dialog form whose close-bar button returns OK to the caller and closes the form, reporting any
''' exception in a message box instead of letting it escape.
''' </summary>
Public Class xFEC500013
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub frmDocumentacionXML_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biCerrar.ItemClick
        Try
            ' Setting the result before closing lets a caller that opened the form with ShowDialog
            ' read OK as its return value.
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            MessageBox.Show(String.Format("Hubo un error mientras se atendía tu solicitud: {0}", ex.Message))
        End Try
    End Sub
End Class
