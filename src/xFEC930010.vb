' Edits one DataRow handed in through EditingRow. On load, the row's six columns are copied into
' the form's text boxes and two button editors. On save, the two required fields are checked, the
' control values are written back into the same row, DialogResult is set to OK and the form
' closes. Each button editor opens a lookup built with ayudaF4x_ over a CLS_BookDataset header
' table, and the chosen process is copied into that editor. EditingRow must be assigned before
' Save is clicked, because saving writes into it directly.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.PROCNASA.Funciones
Imports DevExpress.XtraEditors.Controls
Public Class xFEC930010
#Region "Declaración de variables"
    ''' <summary>
    ''' Variable que almacena la fila a editar
    ''' </summary>
    Private _editingRow As DataRow
#End Region
    ''' <summary>
    ''' The form keeps the row it is given and writes into that same object, so the caller sees the
    ''' edits in its own table.
    ''' </summary>
    Public Property EditingRow() As DataRow
        Get
            Return Me._editingRow
        End Get
        Set(ByVal value As DataRow)
            Me._editingRow = value
        End Set
    End Property


#Region "Metodos de control del formulario"
    ''' <summary>
    ''' Se ejecuta al cargar el formulario
    ''' </summary>
    ''' <param name="sender">Componente que llama al procedimiento</param>
    ''' <param name="e">Parametros adicionales del evento</param>
    ''' <remarks>Toma como entradas los datos que se presentan en el formulario</remarks>
    Private Sub xFEC930010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error while filling the controls is shown in a message box, and the form still
        ' opens.
        Try
            With Me

                'Si la propiedad EditinRow ha sido establecida
                If Not (Me.EditingRow Is Nothing) Then
                    ' ToString turns a DBNull column into empty text, so null values show as blank
                    ' boxes rather than failing.
                    .TxtCIDFLUJO.Text = Me.EditingRow.Item("ID_FLUJO").ToString
                    .ButtonEdiT1.Text = Me.EditingRow.Item("PROCESO_DE_ENTRADA").ToString
                    .TxtID_CLIENTE_GENERADO.Text = Me.EditingRow.Item("ID_CLIENTE_GENERADO").ToString
                    .ButtonEdiT2.Text = Me.EditingRow.Item("PROCESO_DE_EGRESO").ToString
                    .TxtID_CLIENTE_RELACIONADO.Text = Me.EditingRow.Item("ID_CLIENTE_RELACIONADO").ToString
                    .TxtNombre.Text = Me.EditingRow.Item("NOMBRE").ToString
                End If

                'Se actualiza el barstaticitem con el nombre del formulario
                Me.FormNameBarStaticItem.Caption = Me.Name

            End With
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Procedimiento para guardar y verificar el ingreso de un registro
    ''' </summary>
    Private Sub Guardar_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnGuardar.ItemClick
        ' VerificarDatosObligatorios throws instead of returning False, so a missing field jumps
        ' to the Catch below. The message box then shows the validation text, and the dialog stays
        ' open with focus on the missing field.
        Try
            'Verificamos los datos obligatorios
            If VerificarDatosObligatorios() Then
                'traspasan los datos de los controles a la tabla donde se esta editando
                EditingRow.Item("ID_FLUJO") = TxtCIDFLUJO.Text
                EditingRow.Item("PROCESO_DE_ENTRADA") = ButtonEdiT1.Text
                ' A blank optional client ID is stored as DBNull, not as an empty string. For
                ' example, clearing the box saves a null in that column.
                If Not (String.IsNullOrEmpty(TxtID_CLIENTE_GENERADO.Text)) Then
                    EditingRow.Item("ID_CLIENTE_GENERADO") = TxtID_CLIENTE_GENERADO.Text
                Else
                    EditingRow.Item("ID_CLIENTE_GENERADO") = DBNull.Value
                End If
                EditingRow.Item("PROCESO_DE_EGRESO") = ButtonEdiT2.Text
                If Not (String.IsNullOrEmpty(TxtID_CLIENTE_RELACIONADO.Text)) Then
                    EditingRow.Item("ID_CLIENTE_RELACIONADO") = TxtID_CLIENTE_RELACIONADO.Text
                Else
                    EditingRow.Item("ID_CLIENTE_RELACIONADO") = DBNull.Value
                End If
                If Not (String.IsNullOrEmpty(TxtNombre.Text)) Then
                    ' Only one trailing backslash is removed, so "Name\" becomes "Name" and
                    ' "Name\\" becomes "Name\". IIf evaluates Substring even when the text has no
                    ' backslash, which is safe here only because the IsNullOrEmpty check
                    ' guarantees a length of at least 1.
                    EditingRow.Item("NOMBRE") = IIf(TxtNombre.Text.EndsWith("\"), TxtNombre.Text.Substring(0, TxtNombre.Text.Length - 1), TxtNombre.Text)
                Else
                    EditingRow.Item("NOMBRE") = DBNull.Value
                End If

                'Modifica el resultado del dialogo para reflejar en la grilla el cambio
                Me.DialogResult = Windows.Forms.DialogResult.OK

                'Cierra el formulario
                Me.Close()
            End If


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try


    End Sub
    ''' <summary>
    ''' The flow field is checked before the name, so when both are empty, focus and the message go
    ''' to the flow field first.
    ''' </summary>
    Private Function VerificarDatosObligatorios() As Boolean
        Try
            If String.IsNullOrEmpty(Me.TxtCIDFLUJO.Text) Then
                Me.TxtCIDFLUJO.Focus()
                Throw New Exception("No a especificado el proceso")
            End If

            If String.IsNullOrEmpty(Me.TxtNombre.Text) Then
                Me.TxtNombre.Focus()
                Throw New Exception("No a selecionado el nombre del consentimiento")
            End If


            Return True

        Catch ex As Exception
            ' The exception is rethrown with the same message text, which Guardar_Click then
            ' displays.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the "REP01" dataset and passes its header table to the ayudaF4x_ lookup. When the
    ''' returned record is not Nothing, its PROCESO_DE_ENTRADA column becomes the editor text;
    ''' otherwise the text is left unchanged.
    ''' </summary>
    Private Sub buscar_entrada()
        Dim Regaux As Object
        Dim PROCESO_DE_ENTRADA As New CLS_BookDataset("REP01")
        Regaux = ayudaF4x_(PROCESO_DE_ENTRADA.HeaderTable, String.Empty, "Proceso de Entrada", "PROCESO_DE_ENTRADA", "M_x_F-i.PREF", "", "", "NF.dlgPresupuesto", "", String.Empty, String.Empty)
        If Regaux IsNot Nothing Then
            Me.ButtonEdiT1.Text = Regaux("PROCESO_DE_ENTRADA")
        End If

    End Sub
    Private Sub ButtonEdiT1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEdiT1.Enter
        ' The status message is shown while focus is in the entry editor and cleared again on
        ' Leave.
        Me.SetProgramMessage("BI.ContEdit")
    End Sub
    Private Sub ButtonEdiT1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEdiT1.Leave
        Me.SetProgramMessage(String.Empty)
    End Sub
    ''' <summary>
    ''' Double-clicking the editor and pressing its button both open the same lookup.
    ''' </summary>
    Private Sub ButtonEdiT1_MouseDoubleClick(sender As Object, e As EventArgs) Handles ButtonEdiT1.DoubleClick, ButtonEdiT1.ButtonClick
        buscar_entrada()
    End Sub
    Private Sub ButtonEdiT1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonEdiT1.KeyDown
        ' KeyData includes modifier keys, so only plain F4 matches; Shift+F4, for example, does
        ' not open the lookup.
        If e.KeyData = Keys.F4 Then
            buscar_entrada()
        End If
    End Sub


    Private Sub ButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

    End Sub

    Private Sub ButtonEdiT2_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonEdiT2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Works like buscar_entrada, but over the "REP06" dataset, and fills the exit process. No F4
    ''' key handler is attached to this editor.
    ''' </summary>
    Private Sub ButtonEdiT2_DoubleClick(sender As Object, e As System.EventArgs) Handles ButtonEdiT2.DoubleClick, ButtonEdiT2.ButtonClick
        Dim Regaux As Object
        Dim PROCESO_DE_EGRESO As New CLS_BookDataset("REP06")
        Regaux = ayudaF4x_(PROCESO_DE_EGRESO.HeaderTable, String.Empty, "Proceso de salida", "PROCESO_DE_EGRESO", "M_x_F-i.PREF", "", "", String.Empty, String.Empty, String.Empty, String.Empty)
        If Regaux IsNot Nothing Then
            Me.ButtonEdiT2.Text = Regaux("PROCESO_DE_EGRESO")
        End If
    End Sub

    Private Sub ButtonEdiT2_ButtonClick(sender As Object, e As ButtonPressedEventArgs)

    End Sub
#End Region

End Class
