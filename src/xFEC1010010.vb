Public Class xFEC1010010
    ''' <summary>
    ''' Row being edited; only its "Valor" column is read and written, so the caller sets it before
    ''' showing the form.
    ''' </summary>
    Property EditingRow As DataRow

    Private Sub Sender_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If Me.EditingRow IsNot Nothing Then
                ' Shows the row's current "Valor" as text in the spin editor; with no row set, the
                ' editor keeps its default.
                Me.ConfiguracionDecimalesSpinEdit.Text = EditingRow.Item("Valor").ToString
            End If
            Me.FormNameBarStaticItem.Caption = Me.Name
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "eMinetra",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Aceptar(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Divisa_ActualBarButtonItem.ItemClick
        Try

            If Validar_Insercion() Then
                If Not String.IsNullOrEmpty(Me.ConfiguracionDecimalesSpinEdit.Text) Then
                    ' The text is written back only after validation passes, so an empty editor
                    ' never reaches the row.
                    EditingRow.Item("Valor") = Me.ConfiguracionDecimalesSpinEdit.Text
                End If


                ' Returning OK tells the caller the change was accepted.
                DialogResult = DialogResult.OK
                Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "Creación de Insumos",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End Try
    End Sub

    Private Function Validar_Insercion() As Boolean
        Try

            ' Empty text fails validation: focus moves to the editor, and the thrown message is
            ' shown by Aceptar's handler, leaving the form open.
            If String.IsNullOrEmpty(Me.ConfiguracionDecimalesSpinEdit.Text) Then
                Me.ConfiguracionDecimalesSpinEdit.Focus()
                Throw New Exception("El número de decimales tiene que ser un numero entre 0 y 4")
            End If

            Return True
        Catch ex As Exception
            ' Rethrows with the same message, so Aceptar displays that text.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
