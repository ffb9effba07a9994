''' <summary>
''' Lets the user pick one addenda entry for an order from a combo box. The caller assigns
''' AddendaList to fill the combo and OrderNumber to extend a label, then reads SelectedAddenda
''' after the dialog closes. Only the btnCancelar handler sets DialogResult to OK, and only when a
''' value is chosen. The btnAceptar handler closes without setting DialogResult.
''' </summary>
Public Class xFEC620010

    Private m_AddendaList As List(Of CLS_AddendaInfo)

    Public Property AddendaList() As List(Of CLS_AddendaInfo)
        Get
            Return Me.m_AddendaList
        End Get
        Set(ByVal value As List(Of CLS_AddendaInfo))
            Me.m_AddendaList = value
            ' Items are appended rather than replaced, so assigning a list twice adds its entries
            ' again. A null or empty list leaves the combo unchanged.
            If Me.m_AddendaList IsNot Nothing AndAlso Me.m_AddendaList.Count > 0 Then
                For Each I As CLS_AddendaInfo In Me.m_AddendaList
                    Me.cmbAddendas.Properties.Items.Add(I)
                Next
            End If
        End Set
    End Property

    Public ReadOnly Property SelectedAddenda() As CLS_AddendaInfo
        Get
            ' Returns Nothing when nothing is selected.
            Return CType(Me.cmbAddendas.EditValue, CLS_AddendaInfo)
        End Get
    End Property

    Public WriteOnly Property OrderNumber As String
        Set(ByVal value As String)
            ' Appends to the label's existing text, so each assignment adds more.
            Me.labelControl2.Text &= value
        End Set
    End Property

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        MyBase.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        If Me.cmbAddendas.EditValue IsNot Nothing Then
            MyBase.DialogResult = Windows.Forms.DialogResult.OK
            MyBase.Close()
        Else
            ' With no selection the dialog stays open and shows this warning.
            MessageBox.Show("Debe seleccionar una addenda para el pedido ó cancele la captura.", "Minetra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
