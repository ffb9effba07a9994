' Edits a payment held in Pago together with a grid of related documents, and on save copies the
' header editors and every grid row into Pago, then closes with an OK result. Edits to the paid
' amount in the grid are checked against the outstanding balance and rounded to the row currency's
' decimals, and each cell change or grid focus change recomputes the paid total. The currency and
' exchange-rate editors push their values into the grid, and leaving the payment-form editor shows
' or hides the exchange-rate columns. Most handlers share the bEnableEvents flag: they clear it
' before working and restore it in Finally, so events raised in the meantime skip their bodies.
' Option Strict Off lets the grid's Object cell values be compared and subtracted directly.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.SupportCode
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Connections
Imports LORVAVEX.MINETRA.PresentationLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.UpdateManager
Imports LORVAVEX.MINETRA.UpdateManager.ClientUpdateManager
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.BussinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.modCatalogos
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class xFEC1120010gsm
	Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Propiedades"
#End Region

	''' <summary>
	''' Runs only when bEnableEvents is set and ValidaCampos passes. It fills Pago's header fields
	''' first and then rebuilds Pago.Documents from the grid. If any conversion throws, the message
	''' is shown and the form stays open, and Pago may already hold the header values assigned
	''' before the failure.
	''' </summary>
	Private Sub btnGrabar_ItemClick(byVal e As Object, byVal g As DevExpress.XtraBars.ItemClickEventArgs)

		Dim dr As DataRow
		Dim Doctorelacionado As CLS_DoctoRelacionado
		Dim i As Integer
		' A new list is built on every save, so Pago.Documentos is replaced as a whole rather than
		' appended to.
		Dim listDoctorelacionado As New List(Of CLS_DoctoRelacionado)

		If bEnableEvents Then
			bEnableEvents = False

			Cursor = Cursors.WaitCursor

			Try
				RibbonControl.Focus() 'Para que grabe lo último modificado

				If ValidaCampos() Then
					Decimales(txtMonedaP.Text)

					Pago.CuentaPago = CStr(txtCuentaPago.EditValue)
					Pago.FechaPago = txtFechaPago.Text
					Pago.FormaDePagoP = txtFormaDePagoP.Text
					Pago.MonedaP = txtMonedaP.Text
					Pago.TipoCambioP = txtTipoCambioP.Text

					' The exchange rate is first stored as typed, then reformatted to six decimals
					' when it is not empty; for example "17.5" becomes "17.500000", with
					' separators taken from the regional settings.
					If txtTipoCambioP.Text <> String.Empty Then
						Pago.TipoCambioP = FormatNumber(Convert.ToDouble(txtTipoCambioP.Text), 6, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
					End If

					Pago.Monto = CStr(txtMonto.EditValue)
					Pago.NumOperacion = txtNumOperacion.Text
					Pago.RfcEmisorCtaOrd = txtRfcEmisorCtaOrd.Text
					Pago.NomBancoOrdExt = txtNomBancoOrdExt.Text
					Pago.CtaOrdenante = txtCtaOrdenante.Text
					Pago.RfcEmisorCtaBen = txtRfcEmisorCtaBen.Text
					Pago.CtaBeneficiario = txtCtaBeneficiario.Text
					Pago.TipoCadPago = txtTipoCadPago.Text
					Pago.CertPago = txtCertPago.Text
					Pago.CadPago = txtCadPago.Text
					Pago.SelloPago = txtSelloPago.Text
					Pago.RFC = txtRFC.Text

					' Row handles 0 to DataRowCount-1 are the grid's data rows, so each one
					' becomes exactly one CLS_DoctoRelacionado, added in grid order.
					For i = 0 To grdDocumentosRelacionados.DataRowCount - 1
						Doctorelacionado = New CLS_DoctoRelacionado()
						dr = grdDocumentosRelacionados.GetDataRow(i)
						Doctorelacionado.Id = CInt(dr("Id"))
						Doctorelacionado.IdDocumento = CStr(dr("Identificador"))
						Doctorelacionado.Serie = CStr(dr("Serie"))
						Doctorelacionado.Folio = CStr(dr("Folio"))
						Doctorelacionado.MonedaDR = CStr(dr("Moneda"))

						' A non-empty exchange rate is formatted to six decimals. An MXN row
						' (case-insensitive) then gets the raw cell text back, so "usd" with
						' "18.2" stores "18.200000" while "mxn" with "1" stores "1".
						If dr("TipoCambio") <> String.Empty Then
							Doctorelacionado.TipoCambioDR = FormatNumber(Convert.ToDouble(dr("TipoCambio")), 6, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
						End If
						If String.Compare(CStr(dr("Moneda")), "MXN", True) = 0 Then
							Doctorelacionado.TipoCambioDR = CStr(dr("TipoCambio"))
						End If

						Doctorelacionado.MetodoDePagoDR = CStr(dr("MetodoPago"))
						Doctorelacionado.NumParcialidad = CStr(dr("NumParcialidad"))
						Doctorelacionado.ImpSaldoAnt = CStr(dr("ImpSaldoAnterior"))
						Doctorelacionado.ImpPagado = CStr(dr("ImporteAbono"))
						Doctorelacionado.ImpSaldoInsoluto = CStr(dr("ImpSaldoInsoluto"))
						Doctorelacionado.TipoCambioFactura = CDec(dr("TipoCambioFactura"))
						listDoctorelacionado.Add(Doctorelacionado)
					Next

					Pago.Documentos = listDoctorelacionado

					' Setting the OK result before Close tells whoever opened the form that Pago
					' now holds the entered values.
					DialogResult = DialogResult.OK

					Close()
				End If
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				' These three resets are in Finally, so they run whether validation failed, the
				' save succeeded or an exception was shown; without the flag reset every guarded
				' handler would stay disabled.
				Cursor = Cursors.Default
				SetProgramMessage(String.Empty)
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub xFEC1120010_Load(byVal e As Object, byVal g As EventArgs) Handles MyBase.Load
	End Sub

	''' <summary>
	''' Only the ImporteAbono column is checked. The error text is cleared into dau first, and each
	''' rejection writes its message to both e.ErrorText and dau.
	''' </summary>
	Private Sub grdDocumentosRelacionados_ValidateEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)

		Dim Decimales As Integer
		Dim ImportePagoAntey As Double

		If grdDocumentosRelacionados.FocusedColumn.FieldName = "ImporteAbono" Then
			dau = Nothing

			' Null, empty, zero and negative amounts are rejected before any rounding takes place.
			If e.Value Is Nothing OrElse e.Value.ToString = String.Empty OrElse e.Value <= 0 Then
				e.Valid = False
				e.ErrorText = "El importe no puede ser cero."
				dau = e.ErrorText
				Return
			End If

			Decimales = 2
			' The decimal count comes from the focused row's Moneda, which overrides the default
			' of 2 set just above.
			Decimales = Me.Decimales(CStr(grdDocumentosRelacionados.GetRowCellValue(grdDocumentosRelacionados.FocusedRowHandle, grdDocumentosRelacionados.Columns.Item("Moneda"))))

			e.Value = Math.Round(Convert.ToDouble(e.Value), Decimales)
			' The new amount and the stored outstanding balance are both rounded to the same
			' decimals before they are compared, so leftover fractional digits cannot cause a
			' false rejection.
			grdDocumentosRelacionados.SetFocusedRowCellValue(colImpSaldoInsoluto, Math.Round(Convert.ToDouble(grdDocumentosRelacionados.GetFocusedRowCellValue(colImpSaldoInsoluto)), Decimales))

			' For example, an outstanding balance of 1000.00 with 999.70 entered gives 0.30.
			ImportePagoAntey = Convert.ToDouble(grdDocumentosRelacionados.GetFocusedRowCellValue(colImpSaldoInsoluto)) - e.Value

			' An amount above the balance is always rejected. For an MXN row the remaining
			' difference must also be within 0.6 either way, so in the example 999.70 passes
			' (0.30) but 990 fails (10). Rows in other currencies accept any amount up to the
			' balance.
			If e.Value > grdDocumentosRelacionados.GetFocusedRowCellValue(colImpSaldoInsoluto) Then
				e.Valid = False
				e.ErrorText = "El importe no puede ser mayor que el saldo insoluto."
				dau = e.ErrorText
				Return
			ElseIf String.Compare(CStr(grdDocumentosRelacionados.GetFocusedRowCellValue(colMoneda)), "MXN", True) = 0 Then
				If Math.Abs(ImportePagoAntey) > 0.6 Then
					e.Valid = False
					e.ErrorText = "El saldo insoluto debe ser entre [0.00 y 1.00]"
					dau = e.ErrorText
					Return
				End If
			End If

			' Reached only when the value is accepted. The rounded remaining difference is written
			' into the ImpSaldoAnt cell of the focused row.
			grdDocumentosRelacionados.SetFocusedRowCellValue(colImpSaldoAnt, Math.Round(ImportePagoAntey, Decimales))

		End If

	End Sub

	''' <summary>
	''' The paid total is recomputed on every cell change and also when the grid gains or loses
	''' focus, keeping it in step with edits that end in either way.
	''' </summary>
	Private Sub grdDocumentosRelacionados_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
		CalculaImportePagadoTotal()
	End Sub

	Private Sub grdDocumentosRelacionados_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
		CalculaImportePagadoTotal()
	End Sub

	Private Sub grdDocumentosRelacionados_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
		CalculaImportePagadoTotal()
	End Sub

	''' <summary>
	''' Only a non-empty value other than MXN is checked. A value that ValidaMoneda accepts clears
	''' the editor's error text. The change itself is never cancelled, even when an exception is
	''' shown.
	''' </summary>
	Private Sub txtMonedaP_EditValueChanging(ByVal sender As Object, ByVal g As DevExpress.XtraEditors.Controls.ChangingEventArgs)
		If bEnableEvents Then
			bEnableEvents = False
			Try

				If Not String.IsNullOrEmpty(CStr(g.NewValue)) AndAlso String.Compare(CStr(g.NewValue), "MXN", True) <> 0 Then
					If ValidaMoneda(CStr(g.NewValue)) Then
						txtMonedaP.ErrorText = String.Empty
					End If
				End If
			Catch ex As Exception
				txtMonedaP.ErrorText = ex.Message
				MessageBox.Show(ex.Message)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	''' <summary>
	''' Validation, F4 and the editor button all push the payment currency into the grid through the
	''' same routine.
	''' </summary>
	Private Sub txtMonedaP_Validated(ByVal sender As Object, ByVal e As EventArgs)
		ActualizaControlesGrid()
	End Sub

	Private Sub txtMonedaP_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		If e.KeyData = Keys.F4 Then
			ActualizaControlesGrid()
		End If
	End Sub

	Private Sub txtMonedaP_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		ActualizaControlesGrid()
	End Sub

	''' <summary>
	''' The exchange rate reaches the grid in the same three ways as the currency does.
	''' </summary>
	Private Sub txtTipoCambioP_Validated(ByVal sender As Object, ByVal e As EventArgs)
		ActualizaTipoCambioGrid()
	End Sub

	Private Sub txtTipoCambioP_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		ActualizaTipoCambioGrid()
	End Sub

	Private Sub txtTipoCambioP_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		If e.KeyData = Keys.F4 Then
			ActualizaTipoCambioGrid()
		End If
	End Sub

	Private Sub txtCtaBeneficiario_Enter(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage("Escoja una cuenta anterior de la misma Forma de pago.")
	End Sub

	Private Sub txtCtaBeneficiario_Leave(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage(String.Empty)
	End Sub

	Private Sub txtFormaDePagoP_Enter(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage("Escoja el método de pago con el que se realizó el pago.")
	End Sub

	''' <summary>
	''' The MXN test here is an exact, case-sensitive match, unlike the case-insensitive comparisons
	''' used elsewhere.
	''' </summary>
	Private Sub txtFormaDePagoP_Leave(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage(String.Empty)

		If txtMonedaP.Text = "MXN" Then
			txtTipoCambioP.Text = String.Empty
			txtTipoCambioP.Enabled = False
		Else
			txtTipoCambioP.Focus()
			txtTipoCambioP.Enabled = True
		End If

		Dim dr As DataRow
		' Only the first grid row's currency is compared with the payment currency, and the result
		' sets the column layout for all rows.
		dr = grdDocumentosRelacionados.GetDataRow(0)

		' When the currencies match, the exchange-rate columns are hidden, that row's rate cells
		' are blanked and the paid column becomes editable. Otherwise the rate columns are shown
		' at positions 4 and 5 and the paid column is locked.
		If dr("Moneda").ToString.Trim = txtMonedaP.Text.ToString.Trim Then
			colTipoCambioDR.Visible = False
			colTipoCambioFactura.Visible = False
			dr("TipoCambio") = String.Empty
			dr("TipoCambioFactura") = String.Empty

			colImpPagado.OptionsColumn.AllowEdit = True
			colImpPagado.OptionsColumn.AllowFocus = True
			colImpPagado.OptionsColumn.ReadOnly = False

		Else
			colTipoCambioDR.Visible = True
			colTipoCambioDR.VisibleIndex = 4
			colTipoCambioDR.Width = 85
			colTipoCambioFactura.Visible = True
			colTipoCambioFactura.Visible = True
			colTipoCambioFactura.VisibleIndex = 5
			colTipoCambioFactura.Caption = "T.C. Factura"

			colImpPagado.OptionsColumn.AllowEdit = False
			colImpPagado.OptionsColumn.AllowFocus = False
			colImpPagado.OptionsColumn.ReadOnly = True
		End If
	End Sub

	Private Sub txtCuentaPago_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Cursor = Cursors.WaitCursor

			Try
				' The editor that raised the event is passed to dat.AyudaCuentasPago. The button,
				' Enter and F4 handlers share this call and the same guard.
				dat.AyudaCuentasPago(sender)
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub txtCuentaPago_Enter(ByVal sender As Object, ByVal e As EventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Cursor = Cursors.WaitCursor

			Try
				dat.AyudaCuentasPago(sender)
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub txtCtaOrdenante_Leave(ByVal sender As Object, ByVal e As EventArgs)
		Me.Cursor = Cursors.WaitCursor

		Try
			If Not String.IsNullOrEmpty(CStr(txtCuentaPago.EditValue)) Then
				' This local dat is a new CLS_CuentaContableBAL and hides the form-level dat for
				' the rest of the block.
				Dim dat As New CLS_CuentaContableBAL
				Dim data As CLS_CuentaContableInfo = DirectCast(dat.MiCuenta(txtCuentaPago.EditValue), CLS_CuentaContableInfo)
				' The beneficiary account is copied only when MiCuenta finds the selected payment
				' account; an empty account skips the lookup entirely.
				If data IsNot Nothing Then
					txtCtaBeneficiario.EditValue = data.CtaBeneficiario
				End If
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			Cursor = Cursors.Default
			SetProgramMessage(String.Empty)
			bEnableEvents = True
		End Try
	End Sub

	Private Sub txtCuentaPago_Enter_1(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage("Escoja la cuenta del cliente o proveedor.")
	End Sub

	Private Sub txtCuentaPago_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Cursor = Cursors.WaitCursor

			Try
				If e.KeyCode = Keys.F4 Then
					dat.AyudaCuentasPago(sender)
				End If
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub txtCuentaPago_Leave(ByVal sender As Object, ByVal e As EventArgs)
		SetProgramMessage(String.Empty)
	End Sub

	''' <summary>
	''' Button click, plain click and F4 all remove the document through RemoveDoctoRelacionado.
	''' Errors show the name of the failing method and the message, captioned with
	''' gs_NOMBRE_PROGRAMA.
	''' </summary>
	Private Sub BorrarDocto_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Try
				RemoveDoctoRelacionado(sender)
			Catch ex As Exception
				MessageBox.Show("Error en el evento = " & ex.TargetSite.Name & ControlChars.NewLine & "Mensaje de error = " & ex.Message, gs_NOMBRE_PROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub BorrarDocto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Try
				RemoveDoctoRelacionado(sender)
			Catch ex As Exception
				MessageBox.Show("Error en el evento = " & ex.TargetSite.Name & ControlChars.NewLine & "Mensaje de error = " & ex.Message, gs_NOMBRE_PROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub BorrarDocto_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SetProgramMessage("Borrar documento relacionado.")
	End Sub

	Private Sub BorrarDocto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		If bEnableEvents Then
			bEnableEvents = False

			Try
				If e.KeyCode = Keys.F4 Then
					RemoveDoctoRelacionado(sender)
				End If
			Catch ex As Exception
				MessageBox.Show("Error en el evento = " & ex.TargetSite.Name & ControlChars.NewLine & "Mensaje de error = " & ex.Message, gs_NOMBRE_PROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Finally
				SetProgramMessage(String.Empty)
				Cursor = Cursors.Default
				bEnableEvents = True
			End Try
		End If
	End Sub

	Private Sub BorrarDocto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SetProgramMessage(String.Empty)
	End Sub

	''' <summary>
	''' Forwards to the base class, so the handlers here can set and clear the status message
	''' through one local member.
	''' </summary>
	Protected Overloads Sub SetProgramMessage(ByVal Message As String)
		MyBase.SetProgramMessage(Message)
	End Sub
End Class
