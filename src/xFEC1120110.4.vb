' Gathers one payment's data in a dialog: the user fills the payment header fields and edits the
' amounts paid against related documents in the grvDocRel grid. Accepting copies everything into
' the Pago object supplied through the property, then closes with DialogResult.OK. Grid edits of
' ImpPagado and, when tip handling is configured, PropinaPagada are checked in
' grvDocRel_ValidateEditor, which rounds to the currency's decimals and writes the remaining
' balance and grand total back into the row. A shared bEnableEvents flag serializes the guarded
' handlers: each exits when it is False, clears it while working and restores it in Finally. The
' Ayuda* helpers open on click, button click or F4.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Partial Public Class xFEC1120110

    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
    ''' <summary>
    ''' Business object behind the account lookup; cmbCuentaPago's click, button and F4 handlers
    ''' call AyudaCuentasPago on it with the control as sender.
    ''' </summary>
    Private bsCFDIPago As CLS_RecepcionPagos

#Region "Propiedades"

    Private _pago As CLS_Pago
    ''' <summary>
    ''' The payment being edited. The caller must assign it before the user accepts, because
    ''' btnAceptar_ItemClick writes into its members rather than creating a new object; if it is
    ''' Nothing, the resulting exception is caught and shown in a message box.
    ''' </summary>
    Public Property Pago() As CLS_Pago
        Get
            Return _pago
        End Get
        Set(value As CLS_Pago)
            _pago = value
        End Set
    End Property

#End Region

#Region "Eventos"
#Region "Color 'Barra de botones superior'"

#End Region

    ''' <summary>
    ''' Forwards to the base form; handlers here pass String.Empty to clear the status message when
    ''' a field is left or an action finishes.
    ''' </summary>
    Protected Overloads Sub SetProgramMessage(Message As String)
        MyBase.SetProgramMessage(Message)

    End Sub

#End Region

#Region "Botones 'Barra de botones superior'"

    ''' <summary>
    ''' Accept button: validates, copies control values and grid rows into Pago, and closes the
    ''' dialog with OK. Any exception keeps the dialog open and is shown to the user.
    ''' </summary>
    Private Sub btnAceptar_ItemClick(ByVal e As Object, ByVal g As DevExpress.XtraBars.ItemClickEventArgs)

        ' Re-entrancy guard shared by the handlers; the Finally block restores it even after the
        ' early Exit Sub on failed validation.
        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Moves focus to the ribbon before any control is read, so that the editor in use is
            ' left first.
            RibbonControl.Focus()
            If fnValidaCampos() = False Then
                Exit Sub
            End If

            ' The returned decimal count is not used here.
            Decimales(txtMoneda.Text)

            'Pago
            Pago.CuentaPago = cmbCuentaPago.EditValue
            Pago.FechaPago = dtpFechaOperacion.Text
            Pago.FormaDePagoP = txtFormadePago.Text
            Pago.MonedaP = txtMoneda.Text
            Pago.TipoCambioP = txtTipoCambio.Text
            ' When a rate was typed it is replaced by a six-decimal rendering, e.g. 17.5 becomes
            ' 17.500000; an empty rate is kept as the empty text.
            If txtTipoCambio.Text <> String.Empty Then
                Pago.TipoCambioP = FormatNumber(Convert.ToDouble(txtTipoCambio.Text), 6)
            End If
            Pago.Monto = txtMonto.EditValue
            Pago.NumOperacion = txtReferencia.Text
            Pago.RfcEmisorCtaOrd = txtRfcEmisorCtaOrd.Text
            Pago.NomBancoOrdExt = txtNombreBanco.Text
            Pago.CtaOrdenante = txtCtaOrdenante.Text
            Pago.RfcEmisorCtaBen = txtRfcEmisorCtaBen.Text
            Pago.CtaBeneficiario = txtCtaBeneficiario.Text
            Pago.TipoCadPago = txtTipoCadPago.Text
            Pago.CertPago = txtCertPago.Text
            Pago.CadPago = txtCadPago.Text
            Pago.SelloPago = txtSelloPago.Text
            Pago.RFC = txtRfcReceptor.Text

            ' Grand total and tip total are copied only when a customer tip mode is configured;
            ' otherwise they keep whatever value Pago already had.
            If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then
                Pago.GranTotalPago = txtGranTotalPagos.EditValue
                Pago.TotalPropina = txtTotalPropina.EditValue

            End If

            Dim oCFDRelacionado As CLS_DoctoRelacionado
            Dim drDocsRel As DataRow
            Dim nDocsRel As Integer
            Dim lstDocRelacionados As New List(Of CLS_DoctoRelacionado)

            ' One CLS_DoctoRelacionado is built per grid data row. Most columns are read by
            ' position (0 to 17), so the grid's data source must keep that column order.
            For nDocsRel = 0 To (grvDocRel.DataRowCount - 1)
                oCFDRelacionado = New CLS_DoctoRelacionado
                drDocsRel = grvDocRel.GetDataRow(nDocsRel)

                oCFDRelacionado.Id = drDocsRel(0)
                oCFDRelacionado.IdDocumento = drDocsRel(1)
                oCFDRelacionado.Serie = drDocsRel(2)
                oCFDRelacionado.Folio = drDocsRel(3)
                oCFDRelacionado.MonedaDR = drDocsRel("Moneda")

                ' An empty exchange rate leaves TipoCambioDR unset; a filled one is formatted to
                ' six decimals.
                If drDocsRel(6) <> String.Empty Then
                    oCFDRelacionado.TipoCambioDR = FormatNumber(Convert.ToDouble(drDocsRel(6)), 6)
                End If


                ' Because this check runs after the formatting above, a document in MXN (compared
                ' case-insensitively) gets the raw column value instead of the six-decimal text.
                If String.Compare(drDocsRel("Moneda"), "MXN", True) = 0 Then
                    oCFDRelacionado.TipoCambioDR = drDocsRel(6)
                End If

                oCFDRelacionado.MetodoDePagoDR = drDocsRel(8)
                oCFDRelacionado.NumParcialidad = drDocsRel(9)
                oCFDRelacionado.ImpSaldoAnt = drDocsRel(10)
                oCFDRelacionado.ImpPagado = drDocsRel("ImpPagado")
                oCFDRelacionado.ImpSaldoInsoluto = drDocsRel(12)
                oCFDRelacionado.TipoCambioFactura = drDocsRel(13)

                ' Without tip handling, the tip fields are set to "0.00" and GranTotal equals the
                ' amount paid, so a row with ImpPagado 250 gets GranTotal 250.
                If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then
                    oCFDRelacionado.PropinaAnt = drDocsRel(14)
                    oCFDRelacionado.PropinaPagada = drDocsRel("PropinaPagada")
                    oCFDRelacionado.PropinaInsoluto = drDocsRel(16)
                    oCFDRelacionado.GranTotal = drDocsRel(17)
                Else
                    oCFDRelacionado.PropinaAnt = "0.00"
                    oCFDRelacionado.PropinaPagada = "0.00"
                    oCFDRelacionado.PropinaInsoluto = "0.00"
                    oCFDRelacionado.GranTotal = drDocsRel("ImpPagado")
                End If


                lstDocRelacionados.Add(oCFDRelacionado)
            Next

            ' The new list replaces any previous Pago.Documents entirely; the caller detects
            ' acceptance through DialogResult.OK.
            Pago.Documentos = lstDocRelacionados
            DialogResult = DialogResult.OK
            Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            SetProgramMessage(String.Empty)
            bEnableEvents = True
        End Try

    End Sub

#End Region

#Region "Controles 'Barra de botones inferior' y 'Detalle'"

#Region "Campos de la tabla 'MovimientoDetalle'"

#Region "Campo 'grvDocRel.CellValueChanged'"

    ''' <summary>
    ''' Holds the text of the last rejected ImpPagado or PropinaPagada edit. It is cleared when
    ''' validation of either column starts.
    ''' </summary>
    Private sErrorDR As String

    ''' <summary>
    ''' Totals are recalculated through Totales on cell changes, on row count changes and on a new
    ''' data source, so adding, removing or rebinding rows all refresh them.
    ''' </summary>
    Private Sub grvDocRel_CellValueChanged(ByVal e As Object, ByVal g As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Totales()
    End Sub

    Private Sub grvDocRel_RowCountChanged(sender As Object, e As EventArgs)
        Totales()
    End Sub

    Private Sub grvDocRel_DataSourceChanged(sender As Object, e As EventArgs)
        Totales()
    End Sub

#End Region

#End Region

#Region "Campo 'txtImpPagado'"

    ''' <summary>
    ''' Left empty; amounts paid are checked per grid cell in grvDocRel_ValidateEditor.
    ''' </summary>
    Private Sub txtImpPagado_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Validates an edited grid cell before it is committed. Setting g.Valid to False with
    ''' ErrorText makes the grid keep the editor open and show the message. dTotalPropinaPagado
    ''' collects amount plus tip for the GranTotal update at the end.
    ''' </summary>
    Private Sub grvDocRel_ValidateEditor(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)

        Dim dTotalPropinaPagado As Double = 0.0

        With Me.grvDocRel
            ' Amount-paid column: the value must be positive and at most the previous balance, and
            ' the new outstanding balance is written to ImpSaldoInsoluto.
            If .FocusedColumn.FieldName = "ImpPagado" Then

                Me.sErrorDR = vbNullString
                ' Nothing, empty text, zero and negative values are rejected before any rounding.
                If g.Value Is Nothing OrElse g.Value.ToString() = String.Empty OrElse g.Value <= 0 Then
                    g.Valid = False
                    g.ErrorText = "El valor debe ser una cantidad positiva diferente de cero"
                    Me.sErrorDR = g.ErrorText
                    Exit Sub
                End If

                Dim nDecimales As Integer = 2

                ' Rounding uses the decimal count Decimales gives for the row's currency. The new
                ' value and the stored previous balance are both rounded to it, so the subtraction
                ' below compares like with like.
                nDecimales = Decimales(grvDocRel.GetRowCellValue(.FocusedRowHandle, grvDocRel.Columns("Moneda")))

                g.Value = Math.Round(Convert.ToDouble(g.Value), nDecimales)
                .SetFocusedRowCellValue(colImpSaldoAnt, Math.Round(Convert.ToDouble(.GetFocusedRowCellValue(colImpSaldoAnt)), nDecimales))
                ' Example: previous balance 1000.00 and 999.50 paid give an outstanding balance of
                ' 0.50.
                Dim dSaldoInsoluto As Double = Convert.ToDouble(.GetFocusedRowCellValue(colImpSaldoAnt)) - g.Value

                If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then

                    ' With tips enabled, the grand total for this row is the row's tip paid plus
                    ' the new amount.
                    dTotalPropinaPagado = Convert.ToDouble(.GetFocusedRowCellValue(colPropinaPagada)) + g.Value

                End If

                ' Paying more than the previous balance is refused, e.g. 1000.01 against 1000.00.
                If g.Value > .GetFocusedRowCellValue(colImpSaldoAnt) Then
                    g.Valid = False
                    g.ErrorText = "El importe a pagar debe ser menor o igual al saldo insoluto"
                    Me.sErrorDR = g.ErrorText
                    Exit Sub
                End If

                ' For documents whose MetodoDePagoDR is PPD (case-insensitive), the edit is
                ' rejected when the leftover balance exceeds 0.6 in absolute value. A balance of
                ' 1000 accepts 999.50 (leftover 0.50) and refuses 500 (leftover 500).
                If String.Compare(CStr(.GetFocusedRowCellValue(colMetodoDePagoDR)), "PPD", True) = 0 AndAlso Math.Abs(dSaldoInsoluto) > 0.6 Then
                    g.Valid = False
                    g.ErrorText = "Los saldos que arroja el documento relacionado estan mal calculados"
                    Me.sErrorDR = g.ErrorText
                    Exit Sub
                End If

                ' Only a value that passed every check reaches this point and updates the
                ' outstanding balance.
                .SetFocusedRowCellValue(colImpSaldoInsoluto, Math.Round(dSaldoInsoluto, nDecimales))

            End If


            If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then
                ' The tip column mirrors the amount checks above. It compares against PropinaAnt
                ' and writes PropinaInsoluto, and the grand total becomes the row's ImpPagado plus
                ' the new tip.
                If .FocusedColumn.FieldName = "PropinaPagada" Then

                    Me.sErrorDR = vbNullString
                    If g.Value Is Nothing OrElse g.Value.ToString() = String.Empty OrElse g.Value <= 0 Then
                        g.Valid = False
                        g.ErrorText = "El valor debe ser una cantidad positiva diferente de cero"
                        Me.sErrorDR = g.ErrorText
                        Exit Sub
                    End If

                    Dim nDecimales As Integer = 2

                    nDecimales = Decimales(grvDocRel.GetRowCellValue(.FocusedRowHandle, grvDocRel.Columns("Moneda")))

                    g.Value = Math.Round(Convert.ToDouble(g.Value), nDecimales)
                    .SetFocusedRowCellValue(colPropinaAnt, Math.Round(Convert.ToDouble(.GetFocusedRowCellValue(colPropinaAnt)), nDecimales))
                    Dim dSaldoInsoluto As Double = Convert.ToDouble(.GetFocusedRowCellValue(colPropinaAnt)) - g.Value

                    dTotalPropinaPagado = Convert.ToDouble(.GetFocusedRowCellValue(colImpPagado)) + g.Value

                    If g.Value > .GetFocusedRowCellValue(colPropinaAnt) Then
                        g.Valid = False
                        g.ErrorText = "El importe a pagar debe ser menor o igual al saldo insoluto"
                        Me.sErrorDR = g.ErrorText
                        Exit Sub
                    End If

                    If String.Compare(CStr(.GetFocusedRowCellValue(colMetodoDePagoDR)), "PPD", True) = 0 AndAlso Math.Abs(dSaldoInsoluto) > 0.6 Then
                        g.Valid = False
                        g.ErrorText = "Los saldos que arroja el documento relacionado estan mal calculados"
                        Me.sErrorDR = g.ErrorText
                        Exit Sub
                    End If

                    .SetFocusedRowCellValue(colPropinaInsoluto, Math.Round(dSaldoInsoluto, nDecimales))

                End If
            End If


            ' With tips enabled, GranTotal is overwritten with dTotalPropinaPagado rounded to the
            ' row currency's decimals; it starts at 0.0 and is filled in by whichever of the two
            ' column branches ran.
            If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then

                Dim decimalesY As Object = Decimales(grvDocRel.GetRowCellValue(.FocusedRowHandle, grvDocRel.Columns("Moneda")))
                .SetFocusedRowCellValue(colGranTotal, Math.Round(dTotalPropinaPagado, decimalesY))

            End If


        End With

    End Sub

#End Region

#Region "Campo 'txtMoneda'"

    ''' <summary>
    ''' Checks a currency code as it is typed or picked, before the new value is accepted.
    ''' </summary>
    Private Sub txtMoneda_EditValueChanging(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ChangingEventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Try

            ' Empty values and MXN skip validation. Any other code goes to fnValidaMoneda, and a
            ' True result clears the control's error text.
            If Not String.IsNullOrEmpty(CStr(g.NewValue)) AndAlso String.Compare(CStr(g.NewValue), "MXN", True) <> 0 Then
                If fnValidaMoneda(CStr(g.NewValue)) Then
                    'Si todo esta bien
                    txtMoneda.ErrorText = String.Empty
                End If
            End If

        Catch ex As Exception
            ' The exception text is kept on the control as its error indicator in addition to the
            ' message box.
            txtMoneda.ErrorText = ex.Message
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

#End Region
#End Region

#Region "Eventos 'Megabase Autocomplement Controls'"

#Region "Eventos 'Nombre del banco'"

    ''' <summary>
    ''' The bank name and ordering account fields open their helpers on click, on the editor button
    ''' or on F4.
    ''' </summary>
    Private Sub txtNombreBanco_Click(sender As Object, e As EventArgs)
        AyudaNombreBanco()
    End Sub

    Private Sub txtNombreBanco_KeyUp(sender As Object, e As KeyEventArgs)
        ' KeyData includes modifier keys, so only F4 pressed alone opens the helper; Shift+F4 does
        ' not.
        If e.KeyData = Keys.F4 Then
            AyudaNombreBanco()
        End If
    End Sub

    Private Sub txtNombreBanco_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        AyudaNombreBanco()
    End Sub

    Private Sub txtCtaOrdenante_Click(sender As Object, e As EventArgs)
        AyudaCuentaOrdenante()
    End Sub

    Private Sub txtCtaOrdenante_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        AyudaCuentaOrdenante()
    End Sub

    Private Sub txtCtaOrdenante_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyData = Keys.F4 Then
            AyudaCuentaOrdenante()
        End If
    End Sub

    Private Sub txtNombreBanco_Enter(sender As Object, e As EventArgs)
        SetProgramMessage("")
    End Sub

    Private Sub txtNombreBanco_Leave(sender As Object, e As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

    Private Sub txtCtaOrdenante_Enter(sender As Object, e As EventArgs)
        SetProgramMessage("")
    End Sub

    Private Sub txtCtaOrdenante_Leave(sender As Object, e As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

#End Region

#Region "Eventos 'Codigo de la cuenta contable'"

    ''' <summary>
    ''' Click and button click on the account combo both open the account helper through bsCFDIPago,
    ''' under the bEnableEvents guard.
    ''' </summary>
    Private Sub cmbCuentaPago_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.bsCFDIPago.AyudaCuentasPago(sender)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Sub

    Private Sub cmbCuentaPago_Click(sender As Object, e As EventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.bsCFDIPago.AyudaCuentasPago(sender)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Sub

    ''' <summary>
    ''' When the account field loses focus, the account is looked up by its code and its
    ''' CtaBeneficiario is copied into txtCtaBeneficiario. An unknown code leaves that field
    ''' unchanged.
    ''' </summary>
    Private Sub cmbCuentaPago_LostFocus(ByVal e As Object, ByVal g As System.EventArgs)

        Me.Cursor = Cursors.WaitCursor
        Me.FormNameBarStaticItem.Caption = Me.Name
        Try
            ' No lookup is made while no account is chosen.
            If Not String.IsNullOrEmpty(cmbCuentaPago.EditValue) Then
                Dim oBbl As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CuentaContableBAL
                Dim oEty As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CuentaContableInfo

                oEty = oBbl.GetObjectById(cmbCuentaPago.EditValue)
                If oEty IsNot Nothing Then
                    txtCtaBeneficiario.EditValue = oEty.CtaBeneficiario
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default

            SetProgramMessage(String.Empty)
            ' The Finally sets bEnableEvents to True without this handler ever having cleared it.
            bEnableEvents = True
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Status-bar hint shown while the account field has focus; cmbCuentaPago_Leave clears it.
    ''' </summary>
    Private Sub cmbCuentaPago_Enter(sender As Object, e As EventArgs)
        SetProgramMessage("Seleccionar la cuenta contable con la que se efectuó el pago (Obligatorio)")
    End Sub

    ''' <summary>
    ''' The guard and wait cursor are taken before the key is checked, so every key release passes
    ''' through the Finally and clears the status message.
    ''' </summary>
    Private Sub cmbCuentaPago_KeyUp(sender As Object, e As KeyEventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If


        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try


            ' KeyCode ignores modifiers, so Shift+F4 also opens the account helper, unlike the
            ' bank name field.
            If e.KeyCode <> Keys.F4 Then
                Exit Sub
            End If

            Me.bsCFDIPago.AyudaCuentasPago(sender)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Sub

    Private Sub cmbCuentaPago_Leave(sender As Object, e As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub


    ''' <summary>
    ''' Payment-form helper handlers pass the control as sender to AyudaFormaDePago under the
    ''' bEnableEvents guard.
    ''' </summary>
    Private Sub cmbFormadePago_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Try
            AyudaFormaDePago(sender)
        Catch ex As Exception
            ' The error box shows the name of the method that threw, followed by the message, with
            ' a stop icon.
            MessageBox.Show("" & ex.TargetSite.Name & "" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub cmbFormadePago_Click(sender As Object, e As EventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Try
            AyudaFormaDePago(sender)
        Catch ex As Exception
            MessageBox.Show("" & ex.TargetSite.Name & "" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Hint shown on entering the payment-form field; cmbFormadePago_LostFocus clears it.
    ''' </summary>
    Private Sub cmbFormadePago_Enter(sender As Object, e As EventArgs)
        SetProgramMessage("Seleccionar la Clave del Forma de Pago (Obligatorio)")
    End Sub

    Private Sub cmbFormadePago_KeyUp(sender As Object, e As KeyEventArgs)

        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False
        Try
            If e.KeyCode = Keys.F4 Then

                AyudaFormaDePago(sender)

            End If

        Catch ex As Exception
            MessageBox.Show("" & ex.TargetSite.Name & "" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub


    Private Sub cmbFormadePago_LostFocus(ByVal e As Object, ByVal g As System.EventArgs)
        SetProgramMessage(String.Empty)
    End Sub


#Region "Eventos de menu 'Sistemas'"

#End Region


#End Region

End Class
