' Shows a text value in two editors of a dialog, closes with OK from the bar button, and sets the
' title and form-name caption on the first activation.
Imports LORVAVEX.MINETRA.Presentation.Utils
Imports LORVAVEX.MINETRA.Logic

Public Class xFEP130010
#Region " Variables Privadas "

#End Region

    Public Property XMLData() As String
        Get
            ' Reads back only the memo editor, so edits in the rich editor are not returned.
            Return TextoMemoEdit.Text
        End Get
        Set(ByVal value As String)
            TextoMemoEdit.Text = value
            RichEditControl1.Text = value
        End Set
    End Property

#Region " Métodos Privados "

#End Region

#Region " Eventos "
    Private Sub BarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem.ItemClick
        ' Setting OK lets a ShowDialog caller tell this close from a cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

    Private Sub xFEPB120011_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Clearing bStart at once makes later activations skip setup; Finally restores
        ' bEnableEvents even if a step throws.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Text = GetProgramTitle()
                FormNameBarStaticItem.Caption = Me.Name
                Me.Cursor = Cursors.WaitCursor
                Try
                Finally
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub


End Class
