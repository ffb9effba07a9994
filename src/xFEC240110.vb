Imports LORVAVEX.MINETRA.WinForms

''' <summary>
''' Tipos de comprobante que se pueden emitir con folios (los de CLS_TipoComprobanteBAL), que abren
''' la lista de series (xFEC240011) y el control de folios (Controls.xFolios).
''' </summary>
Public Class xFEC240110

    Private Sub xFEC240110_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.GridControl1.DataSource = New CLS_TipoComprobanteBAL().GetTiposComprobanteTable()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar los tipos de comprobante: {0}", ex.Message))
        End Try
    End Sub

End Class
