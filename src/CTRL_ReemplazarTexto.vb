' User control that replaces text inside the "letras" field of invoices selected in a checkmark
' grid. The replace button validates both text boxes, then loads each selected row's document by
' "docto_key" from the "Facturas" book, edits its first detail row and saves it. A wait form shows
' progress. Acept is raised after the loop, while Cancel clears the boxes first. The host supplies
' GridChekMarkSelection.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common

Public Class CTRL_ReemplazarTexto

    ''' <summary>
    ''' Becomes True only after a completed replace run; nothing here resets it.
    ''' </summary>
    Public itSaveInfo As Boolean = False
    Public Property GridChekMarkSelection As GridBandedCheckMarksSelection

    Public Event Acept(ByRef sender As Object, ByVal e As System.EventArgs)
    Public Event Cancel(ByRef sender As Object, ByVal e As System.EventArgs)

    Private Sub cmdReemplazar_Click(sender As Object, e As EventArgs) Handles cmdReemplazar.Click
        Try
            Dim i As Integer 'contador ciclo for
            Cursor = Cursors.WaitCursor
            If Me.ConfigurationisValid Then
                Dim lBook As New CLS_Book

                Dim lDBASE As New CLS_Book_Document(lBook.GetBook("Facturas"))

                SplashScreenManager1.ShowWaitForm()

                For i = 0 To Me.GridChekMarkSelection.SelectedCount - 1
                    ' The caption shows i+1, so with 3 selected rows it reads 1 of 3 through 3 of
                    ' 3.
                    SplashScreenManager1.SetWaitFormCaption(String.Format("Procesando {0} de {1} facturas ", i + 1, Me.GridChekMarkSelection.SelectedCount))
                    SplashScreenManager1.SetWaitFormDescription("Se esta actualizado el campo letras")
                    lDBASE.SetNumDocto(CInt(GridChekMarkSelection.GetSelectedRow(i)("docto_key")))
                    Dim s_letras As String = String.Empty
                    Dim NuevoTexto As String = String.Empty
                    ' The field is uppercased before matching, so matching ignores case and a
                    ' changed value is saved uppercase except the replacement, e.g. "Uno mil" with
                    ' "mil" replaced by "Cien" saves "UNO Cien".
                    s_letras = lDBASE.dtDet.Rows(0).Item("letras").ToString.ToUpper
                    If s_letras.Contains(txtTextoAReemp.Text.ToUpper) Then
                        NuevoTexto = s_letras.Replace(txtTextoAReemp.Text.ToUpper, txtReemplazarPor.Text)
                        lDBASE.dtDet.Rows(0).Item("letras") = NuevoTexto
                        ' Rows without a match are not saved.
                        lDBASE.Save()
                    End If

                Next
                RaiseEvent Acept(sender, e)
                itSaveInfo = True
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            ' An exception stops the loop, and rows saved before it keep their changes.
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        Finally
            ' Runs in Finally so the wait form closes on success and on error.
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Sub

    Private Sub s_btnCancelar_Click(sender As Object, e As EventArgs) Handles s_btnCancelar.Click
        Me.CleanControls()
        RaiseEvent Cancel(sender, e)
    End Sub

    Function ConfigurationisValid() As Boolean
        ' Both boxes must be non-empty, so text cannot be replaced with nothing.
        If Not String.IsNullOrEmpty(txtTextoAReemp.Text) AndAlso Not String.IsNullOrEmpty(txtReemplazarPor.Text) Then
            Return True
        Else
            MessageBox.Show("Capture los campos requeridos")
            Return False
        End If
    End Function

    Sub CleanControls()
        Me.txtTextoAReemp.Text = String.Empty
        Me.txtReemplazarPor.Text = String.Empty
    End Sub
End Class
