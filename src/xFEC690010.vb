' Replaces the payment-method header field's text box with a drop-down lookup of three fixed
' choices keyed 1 to 3, once the base controls exist. The lookup is bound to the header table's
' payment-method column, and its change handler copies the chosen key into the hidden text box.
' Any exception during setup is swallowed.
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.WinForms.eBook

Partial Public Class xFEC690010

    Protected Overrides Sub CreateControls()
        MyBase.CreateControls()
        Try
            ' A header control that is not a CTRL_NUMERO makes this cast throw, and the empty
            ' Catch then skips the whole replacement.
            m_control = CType(objDocumentUI.GetHeaderControl(FieldCodes.Satelites.Facturak.METODO_PAGO), CTRL_NUMERO)
            If Not m_control Is Nothing Then
                ' id is the stored value and valor the shown text, so choosing the second row
                ' stores 2.
                Dim dt As DataTable = New DataTable("formadepago")
                dt.Columns.Add("id", GetType(Integer))
                dt.Columns.Add("valor", GetType(String))

                Dim dr As DataRow = dt.NewRow()
                dr("id") = 1
                dr("valor") = "Pago en Una sola Exhibición"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("id") = 2
                dr("valor") = "Pago en Parcialidades o Diferido"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("id") = 3
                dr("valor") = "No Identificado"
                dt.Rows.Add(dr)

                Dim test As New LookUpEdit
                ' Copies the text box's position and width so the lookup sits where the hidden
                ' field was.
                test.Location = m_control.txtField.Location
                test.Width = m_control.txtField.Width
                With test
                    .DataBindings.Add("EditValue", BookDataset.dtEnc, FieldCodes.Satelites.Facturak.METODO_PAGO)
                    ' An empty NullText leaves the box blank when the bound value matches no id.
                    .Properties.NullText = String.Empty
                    .Properties.DisplayMember = "valor"
                    .Properties.ValueMember = "id"
                    .Properties.DataSource = dt
                End With
                AddHandler test.EditValueChanged, AddressOf MyHandler
                m_control.txtField.Visible = False
                m_control.Controls.Add(test)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stays Nothing when the header field is absent, which makes MyHandler do nothing.
    ''' </summary>
    Private m_control As WinForms.eBook.CTRL_NUMERO

    Private Sub MyHandler(sender As Object, e As EventArgs)
        If Not m_control Is Nothing Then
            ' The selected id is written as text, so 3 becomes "3" for code that reads the text
            ' box.
            m_control.txtField.Text = CStr((TryCast(sender, DevExpress.XtraEditors.LookUpEdit)).EditValue)
        End If
    End Sub
End Class
