' Edits one payment row held in EditingRow. On load, that row's values fill the editors; on
' confirmation, ValidateData checks the input, SaveEditingRow writes it back and the form closes
' with DialogResult.OK. A tabular book control lists complement rows filtered by IdPagoTercero,
' and they are checked and normalized on save before being persisted through the control's Update.
' Three check boxes switch groups of editors on and off, and the CheckEdit1 and CheckEdit4
' handlers keep those two from being checked together. Complements and the history dialog are only
' required or reachable once IdPagoTercero is above zero.
Imports DevExpress.XtraEditors.Mask
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports DevExpress.XtraTab
Public Class xFED110010
    Public Property OperationId As Integer
    Public Property OperationBookId As Integer
    Public Property ConceptoId As Integer
    ''' <summary>
    ''' Zero means the payment has no stored id yet. FillCombinedPaymentInfo overwrites it from the
    ''' Id_Pago_Tercero column whenever that column is not null.
    ''' </summary>
    Public Property IdPagoTercero As Integer
    ''' <summary>
    ''' FillCombinedPaymentInfo reads this row and SaveEditingRow writes it. Its table must have
    ''' every column named there, or the indexer throws and the method's catch shows a message
    ''' instead.
    ''' </summary>
    Public Property EditingRow As DataRow
#Region "Eventos"
    ''' <summary>
    ''' Runs on every change of CheckEdit3, including when FillCombinedPaymentInfo checks it. The
    ''' ten beneficiary editors are enabled only while it is checked, and ValidateData and
    ''' SaveEditingRow use the same check box to decide whether these fields are required and stored
    ''' or cleared.
    ''' </summary>
    Private Sub FillControls(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit3.CheckedChanged
        Try
            TextEdit18.Enabled = CheckEdit3.Checked
            TextEdit19.Enabled = CheckEdit3.Checked
            TextEdit20.Enabled = CheckEdit3.Checked
            TextEdit21.Enabled = CheckEdit3.Checked
            TextEdit22.Enabled = CheckEdit3.Checked
            TextEdit23.Enabled = CheckEdit3.Checked
            TextEdit24.Enabled = CheckEdit3.Checked
            TextEdit25.Enabled = CheckEdit3.Checked
            TextEdit29.Enabled = CheckEdit3.Checked
            TextEdit30.Enabled = CheckEdit3.Checked
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al habilitar los datos del beneficiario: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub UserForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            Dim bllBook As New CLS_Book
            ' The filter uses IdPagoTercero as it is at this moment, so 42 gives
            ' "Id_PagosOtros_Terceros = 42". If FillCombinedPaymentInfo later reads another id
            ' from EditingRow, the filter is not rebuilt.
            TabularBookXtraUserControl1.PredefinedFilter = "Id_PagosOtros_Terceros = " & IdPagoTercero & ""
            TabularBookXtraUserControl1.BookId = bllBook.GetBook(CLS_ImpuestosTercerosBAL.BookName).Id

            Application.DoEvents()
            ' A row whose RFC is null is treated as having no data to show, so the editors stay
            ' blank and IdPagoTercero keeps the value set by the caller.
            If EditingRow IsNot Nothing Then
                If Not IsDBNull(EditingRow("RFC")) Then
                    FillCombinedPaymentInfo()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al mostrar la página de datos: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when SaveDataBarButtonItem is clicked and opens xFED120010 modally for the current id.
    ''' The Using block disposes the dialog once it closes.
    ''' </summary>
    Private Sub NavigatePagoNominaBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveDataBarButtonItem.ItemClick
        Try
            If IdPagoTercero > 0 Then
                Using currentControl As New xFED120010
                    currentControl.IDPagoTercero = IdPagoTercero
                    currentControl.ShowDialog()
                End Using
            Else
                MessageBox.Show(String.Format("Es necesario registrar el detalle del pago antes de ver el histórico."), "Nómina eBook", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al mostrar el formulario: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when NavigatePagoNominaBarButtonItem is clicked. SaveEditingRow catches its own
    ''' exceptions, so after its error message this handler still sets DialogResult.OK and closes.
    ''' </summary>
    Private Sub SaveDataBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NavigatePagoNominaBarButtonItem.ItemClick
        Try
            If ValidateData() Then
                SaveEditingRow()
                DialogResult = Windows.Forms.DialogResult.OK
                Close()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al guardar la información del pago: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK)
        End Try
    End Sub
    Private Sub XtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            ' Only shows a notice. The tab change is not cancelled, and any exception is silently
            ' ignored.
            If IdPagoTercero = 0 AndAlso XtraTabControl1.SelectedTabPageIndex = 1 Then
                MessageBox.Show(String.Format("Es necesario registrar el detalle del pago antes de capturar {0}.", "Complementos"), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch

        End Try
    End Sub
#End Region
#Region "Funciones"
    ''' <summary>
    ''' The function-name variable starts as False, and each failed check shows one message and
    ''' exits, so the user sees only the first problem. True is set only after every check passes;
    ''' an exception shows a message and returns False.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = False
        Try
            If String.IsNullOrEmpty(TextEdit8.Text) Then
                MessageBox.Show("Debe registrar el RFC.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            If CheckEdit3.Checked Then
                If String.IsNullOrEmpty(TextEdit18.Text) Then
                    MessageBox.Show("Debe registrar la cuenta origen.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
                If String.IsNullOrEmpty(TextEdit24.Text) Then
                    MessageBox.Show("Debe registrar el domicilio fiscal del beneficiario.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
                If String.IsNullOrEmpty(TextEdit25.Text) Then
                    MessageBox.Show("Debe registrar la clave SAT del banco del beneficiario", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
                If String.IsNullOrEmpty(TextEdit29.Text) Then
                    MessageBox.Show("Debe registrar el estado.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
                If String.IsNullOrEmpty(TextEdit30.Text) Then
                    MessageBox.Show("Debe registrar el país.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
            End If
            ' An empty or missing complement table is an error only when IdPagoTercero is above
            ' zero, so a payment with no id yet passes this step.
            If TabularBookXtraUserControl1.BookDataset Is Nothing OrElse TabularBookXtraUserControl1.BookDataset.HeaderTable Is Nothing OrElse TabularBookXtraUserControl1.BookDataset.HeaderTable.Rows.Count = 0 Then
                If IdPagoTercero > 0 Then
                    MessageBox.Show("Debe registrar al menos un complemento.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
            Else
                ' Selecting with CurrentRows skips deleted rows, so complements removed in the
                ' grid are not checked.
                For Each cargoRow As DataRow In TabularBookXtraUserControl1.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)
                    ' The type is compared in lower case, so "Cargo" counts as cargo. A cargo row
                    ' accepts Forma_Pago "EF" or "EFECTIVO" in any case, e.g. "ef" passes and "TR"
                    ' fails, and its amount must not be null.
                    If cargoRow("Tipo_Complemento").ToString.ToLower().Equals("cargo") Then
                        If Not cargoRow("Forma_Pago").ToString.ToUpper().Equals("EF") AndAlso Not cargoRow("Forma_Pago").ToString.ToUpper().Equals("EFECTIVO") Then
                            MessageBox.Show(String.Format("{0}: deberán ser con F. Pago 'Efectivo', ya que el origen será un 'Cargo'.", "Complementos"), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Function
                        End If
                        If IsDBNull(cargoRow("Monto_Documento_Pago")) Then
                            MessageBox.Show("Debe registrar todos los montos de los cargos.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Function
                        End If
                    ElseIf cargoRow("Tipo_Complemento").ToString.ToLower().Equals("abono") Then
                        ' An abono row accepts "EF" or "TRANSFERENCIA". Its amount is not checked
                        ' because SaveEditingRow clears it for abono rows.
                        If Not (cargoRow("Forma_Pago").ToString.ToUpper().Equals("EF") OrElse cargoRow("Forma_Pago").ToString.ToUpper().Equals("TRANSFERENCIA")) Then
                            MessageBox.Show(String.Format("{0}: deberán ser con F. Pago 'Transferencia', ya que el origen será un 'Abono'.", "Complementos"), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Function
                        End If
                    Else
                        ' Any other type fails here, including a null type, whose ToString gives
                        ' an empty string.
                        MessageBox.Show(String.Format("{0}: el tipo de complemento elegido no es válido.", "Complementos"), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    End If
                Next
            End If
            ' With CheckEdit4 checked, the account and date are required, while TextEdit26 may
            ' stay empty.
            If CheckEdit4.Checked Then
                If String.IsNullOrEmpty(TextEdit27.Text) Then
                    MessageBox.Show("Debe registrar la cuenta bancaria.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
                If String.IsNullOrEmpty(DateEdit22.Text) Then
                    MessageBox.Show("Debe registrar la fecha de póliza.", "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
            End If
            ValidateData = True
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al validar la información del pago: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK)
        End Try
    End Function
    ''' <summary>
    ''' Changes to EditingRow stay in that DataRow; only the complement rows are persisted here,
    ''' through the control's Update.
    ''' </summary>
    Private Sub SaveEditingRow()
        Try
            EditingRow("RFC") = TextEdit8.Text
            EditingRow("Beneficiario") = TextEdit11.Text

            ' An unchecked group is stored as empty strings rather than DBNull.
            ' FillCombinedPaymentInfo therefore sees an empty Cuenta Origen on reload and leaves
            ' CheckEdit3 unchecked.
            If CheckEdit3.Checked Then
                EditingRow("Cuenta Origen") = TextEdit18.Text
                EditingRow("Razon_Social_Beneficiario") = TextEdit19.Text
                EditingRow("Numero_Cuenta_Beneficiario") = TextEdit20.Text
                EditingRow("Número de Términos") = TextEdit21.Text
                EditingRow("RFC Beneficiario") = TextEdit22.Text
                EditingRow("Fecha de Pago") = TextEdit23.Text
                EditingRow("Domicilio Fiscal") = TextEdit24.Text
                EditingRow("Clave SAT Banco") = TextEdit25.Text
                EditingRow("Estado") = TextEdit29.Text
                EditingRow("Pais") = TextEdit30.Text
            Else
                EditingRow("Cuenta Origen") = String.Empty
                EditingRow("Razon_Social_Beneficiario") = String.Empty
                EditingRow("Numero_Cuenta_Beneficiario") = String.Empty
                EditingRow("Número de Términos") = String.Empty
                EditingRow("RFC Beneficiario") = String.Empty
                EditingRow("Fecha de Pago") = String.Empty
                EditingRow("Domicilio Fiscal") = String.Empty
                EditingRow("Clave SAT Banco") = String.Empty
                EditingRow("Estado") = String.Empty
                EditingRow("Pais") = String.Empty
            End If
            ' A checked CheckEdit1 with a blank TextEdit34 is stored the same as unchecked, so the
            ' box comes back unchecked on reload.
            If CheckEdit1.Checked AndAlso Not String.IsNullOrEmpty(TextEdit34.Text) Then
                EditingRow("Cuenta") = TextEdit34.Text
            Else
                EditingRow("Cuenta") = String.Empty
            End If
            If CheckEdit4.Checked() Then
                EditingRow("Banco") = TextEdit27.Text
                EditingRow("Cliente") = TextEdit26.Text
                ' The date is stored as yyyy-MM-dd text. When the box is unchecked, DBNull is
                ' stored, which FillCombinedPaymentInfo skips.
                EditingRow("Fecha") = DateEdit22.DateTime.ToString("yyyy-MM-dd")
            Else
                EditingRow("Banco") = String.Empty
                EditingRow("Cliente") = String.Empty
                EditingRow("Fecha") = DBNull.Value
            End If
            ' Complements are written only for a payment that already has an id; with zero, the
            ' grid rows are not stamped or updated.
            If IdPagoTercero > 0 Then
                If Not TabularBookXtraUserControl1.BookDataset Is Nothing AndAlso _
                    Not TabularBookXtraUserControl1.BookDataset.HeaderTable Is Nothing AndAlso Not TabularBookXtraUserControl1.BookDataset.HeaderTable.Rows.Count = 0 Then
                    For Each currentRow As DataRow In TabularBookXtraUserControl1.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)
                        ' Each row is stamped with the payment id. Forma_Pago is upper-cased and
                        ' Tipo_Complemento lower-cased, so the exact "abono" test below matches
                        ' whatever case the user typed, and abono amounts are cleared.
                        currentRow("Id_PagosOtros_Terceros") = IdPagoTercero
                        currentRow("Forma_Pago") = currentRow("Forma_Pago").ToString().ToUpper()
                        currentRow("Tipo_Complemento") = currentRow("Tipo_Complemento").ToString().ToLower()
                        If currentRow("Tipo_Complemento").ToString().Equals("abono") Then
                            currentRow("Monto_Documento_Pago") = DBNull.Value
                        End If
                    Next
                    ' Update runs once after all rows are normalized, so every change reaches the
                    ' book in a single call.
                    TabularBookXtraUserControl1.Update()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al actualizar la información del pago: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' Does the reverse of SaveEditingRow. Each check box is set from whether its key column is
    ''' non-empty, and setting it raises its CheckedChanged handler, which enables the matching
    ''' editors.
    ''' </summary>
    Private Sub FillCombinedPaymentInfo()
        Try
            ' This replaces any id given by the caller, but the grid filter was already built in
            ' UserForm_Load.
            If Not IsDBNull(EditingRow("Id_Pago_Tercero")) Then
                IdPagoTercero = Convert.ToInt32(EditingRow("Id_Pago_Tercero").ToString)
            End If


            If Not IsDBNull(EditingRow("RFC")) Then
                TextEdit8.Text = EditingRow("RFC").ToString
            End If
            If Not IsDBNull(EditingRow("Beneficiario")) Then
                TextEdit11.Text = EditingRow("Beneficiario").ToString
            End If

            ' Cuenta Origen alone decides whether the beneficiary group is shown. Null columns
            ' inside the group leave their editors unchanged.
            If Not IsDBNull(EditingRow("Cuenta Origen")) AndAlso (Not String.IsNullOrEmpty(EditingRow("Cuenta Origen").ToString)) Then
                CheckEdit3.Checked() = True
                TextEdit18.Text = EditingRow("Cuenta Origen")
                If Not IsDBNull(EditingRow("Razon_Social_Beneficiario")) Then
                    TextEdit19.Text = EditingRow("Razon_Social_Beneficiario")
                End If
                If Not IsDBNull(EditingRow("Numero_Cuenta_Beneficiario")) Then
                    TextEdit20.Text = EditingRow("Numero_Cuenta_Beneficiario")
                End If
                If Not IsDBNull(EditingRow("Número de Términos")) Then
                    TextEdit21.Text = EditingRow("Número de Términos")
                End If
                If Not IsDBNull(EditingRow("RFC Beneficiario")) Then
                    TextEdit22.Text = EditingRow("RFC Beneficiario")
                End If
                If Not IsDBNull(EditingRow("Fecha de Pago")) Then
                    TextEdit23.Text = EditingRow("Fecha de Pago")
                End If
                If Not IsDBNull(EditingRow("Domicilio Fiscal")) Then
                    TextEdit24.Text = EditingRow("Domicilio Fiscal")
                End If
                If Not IsDBNull(EditingRow("Clave SAT Banco")) Then
                    TextEdit25.Text = EditingRow("Clave SAT Banco")
                End If
                If Not IsDBNull(EditingRow("Estado")) Then
                    TextEdit29.Text = EditingRow("Estado")
                End If
                If Not IsDBNull(EditingRow("Pais")) Then
                    TextEdit30.Text = EditingRow("Pais")
                End If
            End If
            ' Trim makes a blank-but-spaced Cuenta count as empty, leaving CheckEdit1 unchecked.
            If Not IsDBNull(EditingRow("Cuenta")) AndAlso (Not String.IsNullOrEmpty(EditingRow("Cuenta").ToString.Trim())) Then
                CheckEdit1.Checked() = True
                TextEdit34.Text = EditingRow("Cuenta").ToString
            End If
            ' If Cuenta and Banco are both non-empty, CheckEdit1 is already checked. Checking
            ' CheckEdit4 then runs its handler, which shows the conflict message and unchecks it
            ' again. The texts below are still filled, but their editors stay disabled.
            If Not IsDBNull(EditingRow("Banco")) AndAlso (Not String.IsNullOrEmpty(EditingRow("Banco").ToString.Trim())) Then
                CheckEdit4.Checked() = True
                TextEdit27.Text = EditingRow("Banco")
                If Not IsDBNull(EditingRow("Cliente")) Then
                    TextEdit26.Text = EditingRow("Cliente").ToString
                End If
                If Not IsDBNull(EditingRow("Fecha")) Then
                    ' Convert.ToDateTime parses with the current culture. The yyyy-MM-dd text
                    ' written by SaveEditingRow is accepted by that parse.
                    DateEdit22.DateTime = Convert.ToDateTime(EditingRow("Fecha").ToString)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al cargar la información del pago: {0}", ex.Message), "Nómina eBook", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Setting Checked to False inside this handler raises it again. That second pass finds no
    ''' conflict and disables the three editors, and the first pass then returns.
    ''' </summary>
    Private Sub CheckEdit4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit4.CheckedChanged
        Try
            If CheckEdit4.Checked AndAlso CheckEdit1.Checked Then
                MessageBox.Show("No puede tener cuenta bancaria y cliente/proveedor")
                CheckEdit4.Checked = False
                Return
            End If
            TextEdit26.Enabled = CheckEdit4.Checked
            TextEdit27.Enabled = CheckEdit4.Checked
            DateEdit22.Enabled = CheckEdit4.Checked
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the CheckEdit4 handler. Unchecking here re-enters this method, which then disables
    ''' TextEdit34.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked AndAlso CheckEdit4.Checked Then
                MessageBox.Show("No puede tener cuenta bancaria y cliente/proveedor")
                CheckEdit1.Checked = False
                Return
            End If
            TextEdit34.Enabled = CheckEdit1.Checked
        Catch

        End Try
    End Sub
End Class
