' Dialog for editing four columns of a caller-supplied DataRow. The caller sets EditingRow before
' the form loads, and the load handler copies the columns into text boxes. On Accept,
' ValidateControls runs first, then the text is written back to the same columns. The form then
' closes with DialogResult OK.
Imports DevExpress.XtraBars

Public Class xFEC950010

    ''' <summary>
    ''' DataRow is a reference type, so values written on Accept land directly in the caller's
    ''' table.
    ''' </summary>
    Private _EditingRow As DataRow                 'Row que se editara        
    Public Property EditingRow() As DataRow
        Get
            Return _EditingRow
        End Get
        Set(ByVal value As DataRow)
            _EditingRow = value
        End Set
    End Property


    Sub New()
        InitializeComponent()
    End Sub

    Private Sub xFEC950010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If EditingRow IsNot Nothing Then
                ' Each box is paired with the same column the Accept handler writes back, so a
                ' change to one pairing must be made in both places.
                FactorPPVTextEdit.Text = EditingRow("PreProFiP").ToString
                DescuentoTextEdit.Text = EditingRow("PreProFaP").ToString
                IvaIncluidoTextEdit.Text = EditingRow("PreProPDes").ToString
                PPVDescTextEdit.Text = EditingRow("Porcentaje1").ToString
            End If
            Me.FormNameBarStaticItem.Caption = Me.Name
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Carga formulario 'xFES90', Picking Prepacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub xFEC950010_Load_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        Try
            If ValidateControls() Then
                ' Values are stored as text, and the column's type decides whether they are
                ' accepted. A rejected value raises an error that the catch below shows, and the
                ' form stays open.
                Me.EditingRow("PreProFiP") = CType(FactorPPVTextEdit.Text, String)
                Me.EditingRow("PreProFaP") = CType(DescuentoTextEdit.Text, String)
                Me.EditingRow("PreProPDes") = CType(IvaIncluidoTextEdit.Text, String)
                Me.EditingRow("Porcentaje1") = CType(PPVDescTextEdit.Text, String)
                ' OK tells the caller that the row was updated.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar, Picking Prepacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Function ValidateControls() As Boolean
        Try

            ' Only this first box is checked, so empty values in the other three boxes pass.
            If String.IsNullOrEmpty(FactorPPVTextEdit.Text) Then
                FactorPPVTextEdit.Focus()
                Throw New Exception("Todos los datos son obligatorios")
            End If

            Return True
        Catch ex As Exception
            ' The function either returns True or throws, so the Accept handler's catch shows the
            ' message and skips the save.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
