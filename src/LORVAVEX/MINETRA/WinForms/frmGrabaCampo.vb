' Asks the user to confirm, then deletes a list of fixed invoices from one book. Before showing
' the dialog, the caller sets IdFactura to a comma-separated list of document numbers and
' IDFacturaFija to the book identifier. On Load, the prompt shows those numbers. Accept looks up
' the book, deletes each parsed number through a document bound to it, and closes with OK. An
' error shows a message and leaves the dialog open.
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Confirma y borra los documentos (facturas fijas) dados por su número en IdFactura, del
    ''' libro IDFacturaFija.
    ''' </summary>
    ''' <remarks>
    ''' IdFactura es la lista de números separados por coma ("12,15,20"). Aceptar borra cada
    ''' documento con su detalle y cierra con OK; Cancelar no borra nada.
    ''' </remarks>
    Public Class frmGrabaCampo
        Inherits XtraForm

        Public Property IdFactura As String = String.Empty
        Public Property IDFacturaFija As Integer

        Friend WithEvents MensajeLabelControl As LabelControl
        Friend WithEvents AceptarSimpleButton As SimpleButton
        Friend WithEvents CancelarSimpleButton As SimpleButton

        Public Sub New()
            Name = "frmGrabaCampo"
            Text = "Borrar facturas fijas"
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(420, 130)
            MensajeLabelControl = New LabelControl With {.AutoSize = False, .Dock = DockStyle.Fill, .Padding = New Padding(10)}
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            CancelarSimpleButton = New SimpleButton With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            ' No DialogResult is set here, so the form only closes after the click handler has
            ' finished deleting.
            AceptarSimpleButton = New SimpleButton With {.Text = "Aceptar"}
            buttons.Controls.AddRange(New Control() {CancelarSimpleButton, AceptarSimpleButton})
            Controls.Add(MensajeLabelControl)
            Controls.Add(buttons)
            CancelButton = CancelarSimpleButton
        End Sub

        Private Sub frmGrabaCampo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            MensajeLabelControl.Text = String.Format("¿Desea borrar las facturas fijas {0}?", IdFactura)
        End Sub

        ''' <summary>
        ''' Números de documento de IdFactura.
        ''' </summary>
        Private Function Documentos() As List(Of Integer)
            Dim result As New List(Of Integer)
            ' A Nothing list splits as empty, and blank or non-numeric items are skipped, so "12,
            ' x,15" yields 12 and 15.
            For Each item As String In If(IdFactura, String.Empty).Split(","c)
                Dim number As Integer
                If Integer.TryParse(item.Trim(), number) Then result.Add(number)
            Next
            Return result
        End Function

        Private Sub AceptarSimpleButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AceptarSimpleButton.Click
            Try
                Cursor = Cursors.WaitCursor
                Dim book As CLS_BookInfo = New CLS_Book().GetBook(IDFacturaFija)
                ' Throwing sends control to the Catch, so nothing is deleted when the book is
                ' missing.
                If book Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", IDFacturaFija))
                For Each number As Integer In Documentos()
                    ' Each number gets a fresh document bound to the same book, so Delete acts on
                    ' that number alone.
                    Dim document As New CLS_Book_Document(book)
                    document.SetNumDocto(number)
                    document.Delete()
                Next
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                ' Documents deleted before a failing one stay deleted, and the dialog stays open
                ' with no DialogResult set.
                MessageBox.Show(String.Format("Ocurrió un error al borrar las facturas fijas: {0}", ex.Message), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub

    End Class

End Namespace
