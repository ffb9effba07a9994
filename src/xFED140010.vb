''' <summary>
''' Asignar complemento: la pantalla que xFEC500110 abre para la operación seleccionada, con su
''' Id (OperationID) y el nombre de su serie (SerieName).
''' </summary>
Public Class xFED140010

    ''' <summary>Id de la operación; se asigna antes de mostrar la forma.</summary>
    Public Property OperationID As Integer

    ''' <summary>Serie de la operación; se asigna antes de mostrar la forma.</summary>
    Public Property SerieName As String = String.Empty

    Private Sub xFED140010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = Name
        OperacionLabelControl.Text = String.Format("Operación {0} de la serie {1}", OperationID, SerieName)
    End Sub

    Private Sub CerrarBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CerrarBarButtonItem.ItemClick
        Close()
    End Sub

End Class
