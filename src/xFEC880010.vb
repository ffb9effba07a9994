''' <summary>
''' A dialog that edits one DataRow. On load it copies eleven named columns into text editors. The
''' save button checks six of those editors, writes all eleven back into the same row, then closes
''' with DialogResult.OK, so the caller sets EditingRow before showing the form and reads the
''' changes from that row. TextEdit14 also opens a selection list on double-click or F4 and fills
''' itself from the chosen row.
''' </summary>
Public Class xFEC880010
    Public Property EditingRow As DataRow
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With no row the editors are left as they are, and only the caption below is set.
            If EditingRow IsNot Nothing Then
                ' Calling ToString on a DBNull cell yields an empty string, so null columns show
                ' as blank editors.
                TextEdit7.Text = EditingRow("Prefijo").ToString
                TextEdit6.Text = EditingRow("Prefijo de numero de cuenta").ToString
                TextEdit5.Text = EditingRow("Calle").ToString
                TextEdit4.Text = EditingRow("NumInterior").ToString
                TextEdit3.Text = EditingRow("NumCuenta").ToString
                TextEdit2.Text = EditingRow("RazonSocial").ToString
                TextEdit1.Text = EditingRow("NumTelefono").ToString
                TextEdit12.Text = EditingRow("Acreditación").ToString
                TextEdit9.Text = EditingRow("NumMunicipio").ToString
                TextEdit14.Text = EditingRow("Municipio").ToString
                TextEdit8.Text = EditingRow("CodigoPostal").ToString
            End If

            ' This runs whether or not a row was supplied.
            FormNameBarStaticItem.Caption = Me.Name
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Validación", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Validar_Forma never returns False; it either returns True or throws, so the row is
            ' written only when every check passes, and otherwise the Catch shows the message.
            If Validar_Forma() Then
                EditingRow("Prefijo") = TextEdit7.Text
                EditingRow("Prefijo de numero de cuenta") = TextEdit6.Text
                EditingRow("Calle") = TextEdit5.Text
                EditingRow("NumInterior") = TextEdit4.Text
                EditingRow("NumCuenta") = TextEdit3.Text
                EditingRow("RazonSocial") = TextEdit2.Text
                EditingRow("NumTelefono") = TextEdit1.Text
                EditingRow("Acreditación") = TextEdit12.Text
                EditingRow("NumMunicipio") = TextEdit9.Text
                EditingRow("Municipio") = TextEdit14.Text
                EditingRow("CodigoPostal") = TextEdit8.Text
                ' Setting DialogResult lets a caller using ShowDialog tell saving apart from
                ' closing the form another way.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The status message shows only while TextEdit14 has focus and is cleared in the Leave
    ''' handler.
    ''' </summary>
    Private Sub TextEdit14_Enter(sender As Object, e As EventArgs) Handles TextEdit14.Enter
        SetProgramMessage("Bienvenido al formulario.")
    End Sub
    Private Sub TextEdit14_Leave(sender As Object, e As EventArgs) Handles TextEdit14.Leave
        SetProgramMessage(String.Empty)
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order (TextEdit7, 6, 5, 9, 14, 8), and only the first empty one
    ''' gets focus and a message. TextEdit4, 3, 2, 1 and 12 may be saved empty.
    ''' </summary>
    Private Function Validar_Forma() As Boolean
        Try
            If String.IsNullOrEmpty(TextEdit7.Text) Then
                TextEdit7.Focus()
                Throw New Exception("Debe capturar el prefijo.")
            End If
            If String.IsNullOrEmpty(TextEdit6.Text) Then
                TextEdit6.Focus()
                Throw New Exception("Debe capturar el número exterior.")
            End If
            If String.IsNullOrEmpty(TextEdit5.Text) Then
                TextEdit5.Focus()
                Throw New Exception("Debe capturar una razón social.")
            End If
            If String.IsNullOrEmpty(TextEdit9.Text) Then
                TextEdit9.Focus()
                Throw New Exception("Debe capturar el municipio.")
            End If
            If String.IsNullOrEmpty(TextEdit14.Text) Then
                TextEdit14.Focus()
                Throw New Exception("Debe capturar un número de telefono.")
            End If
            If String.IsNullOrEmpty(TextEdit8.Text) Then
                TextEdit8.Focus()
                Throw New Exception("Debe capturar un código postal.")
            End If
            Return True
        Catch ex As Exception
            ' This keeps only the message text, which the click handler then displays.
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Sub TextEdit14_DoubleClick(sender As Object, e As EventArgs) Handles TextEdit14.DoubleClick
        GeneralTextEdit_DoubleClick()
    End Sub

    ''' <summary>
    ''' The table comes from CLS_Estado_BAL. The selection list opens only when that table has rows,
    ''' using its "ClaveMunicipio" and "Nombre" columns.
    ''' </summary>
    Private Sub GeneralTextEdit_DoubleClick()
        Dim tableEdoCto As DataTable = New CLS_Estado_BAL().GetSimpleHelpTable

        If tableEdoCto IsNot Nothing AndAlso tableEdoCto.Rows.Count > 0 Then
            Dim rowSelect As DataRow = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(tableEdoCto, String.Empty, "F4 Selección", "ClaveMunicipio", "ClaveMunicipio", "Nombre", "Nombre", String.Empty, String.Empty, String.Empty, String.Empty)
            ' The first column of the returned row is taken. A Nothing result or an empty value
            ' leaves TextEdit14 unchanged.
            If rowSelect IsNot Nothing AndAlso Not String.IsNullOrEmpty(rowSelect(0).ToString) Then
                TextEdit14.Text = rowSelect(0).ToString
            End If
        End If
    End Sub

    Private Sub TextEdit14_KeyDown(sender As Object, e As KeyEventArgs) Handles TextEdit14.KeyDown
        ' KeyData includes modifier keys, so Shift+F4 or Ctrl+F4 do not open the list.
        If e.KeyData = Keys.F4 Then
            GeneralTextEdit_DoubleClick()
        End If
    End Sub
End Class
