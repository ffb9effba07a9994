' A payment-receipt form that loads related invoices into a grid and checks the whole entry before
' it is saved. SetDocuments reloads gGeneralConfig and builds the grid's table. Whether the four
' tip columns exist depends on that configuration. mnc reads those columns by name and focuses
' cells by visible-column position, so both methods must agree on the same configuration and
' column order. mnc checks the header fields first, then each grid row, then the converted totals
' against the entered amount. Last come the fields dlh and dlj and the open accounting period.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.DataAccessObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.PresentationLayer.eBookWinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.MOD_General
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation

Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Must be non-empty before mnc validates anything else; otherwise mnc stops with the
    ''' receipt-emission error naming Pago.RFC.
    ''' </summary>
    Private dlh As String
    ''' <summary>
    ''' When not Nothing, its text becomes the validation error mnc throws, after the row totals
    ''' have passed.
    ''' </summary>
    Private dlj As String

    ''' <summary>
    ''' Returns True when every check passes and never returns False; each failure is thrown
    ''' instead. The Catch rethrows only the message, so callers always receive a plain Exception.
    ''' </summary>
    Private Function mnc() As Boolean
        Dim i As Integer
        Dim Fila As DataRow
        Try

            If String.IsNullOrEmpty(dlh) Then
                Throw New Exception(String.Format("El proceso de generación de facturas no terminó, error en la emisión del comprobante de RP-Recibo electrónico de pagos para el RFC del Receptor: {0}.", Pago.RFC))
            End If

            ' Each header check focuses the offending control before throwing, so the user lands
            ' on the field that failed.
            If icmbIdCuenta.EditValue Is Nothing OrElse String.IsNullOrEmpty(icmbIdCuenta.EditValue) Then
                icmbIdCuenta.Focus()
                Throw New Exception("La Cuenta de Bancos no puede estar vacío. " & Chr(13) & "Llene el campo con la Cuenta  antes de Grabar.")
            End If

            If String.IsNullOrEmpty(deFechaPago.Text) Then
                deFechaPago.Focus()
                Throw New Exception("La Fecha de Pago no puede estar vacío. " & Chr(13) & "Llene el campo con la Fecha de Pago  antes de Grabar.")
            End If

            Dim FechaPago As Date = deFechaPago.EditValue
            ' Midnight of today, so the time of day of Now plays no part in the comparison below.
            Dim FechaNow As Date = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)


            ' A payment date up to midnight tomorrow passes: with today at 00:00 as T, T+1 day
            ' 00:00 is accepted but any later moment fails.
            If FechaPago > FechaNow.AddDays(1) Then
                deFechaPago.Focus()
                Throw New Exception(String.Format("La fecha de pago {0} es mayor a la fecha del sistema {1}, y esto no se contempla en el CFDi 3.3", deFechaPago.Text, Now.ToString("dd/MM/yyyy")))
            End If

            If String.IsNullOrEmpty(txtFormaDePago.Text) Then
                txtFormaDePago.Focus()
                Throw New Exception("La Forma de Pago no puede estar vacío. " & Chr(13) & "Llene el campo con la Forma de Pago.")
            End If

            If String.IsNullOrEmpty(txtMoneda.Text) Then
                txtMoneda.Focus()
                Throw New Exception("La Moneda de Disposición no puede estar vacío. " & Chr(13) & "Llene el campo con la Moneda de Disposición.")
            End If

            If String.IsNullOrEmpty(deMonto.EditValue) Then
                deMonto.Focus()
                Throw New Exception("La Moneda no puede estar vacío. " & Chr(13) & "Llene el campo con la Moneda  antes de Grabar.")
            End If

            ' The currency code "XXX" is rejected here, so the checks after this one only ever run
            ' for other currencies.
            If txtMoneda.Text = "XXX" Then
                txtMoneda.Focus()
                Throw New Exception("El Número de Operación no puede estar vacío. " & Chr(13) & "Llene el campo con el Número de Operación  antes de Grabar.")
            End If

            ' A currency other than "XXX" requires an account number.
            If txtMoneda.Text <> "XXX" AndAlso txtNumeroCtaPago.Text = String.Empty Then
                txtNumeroCtaPago.Focus()
                Throw New Exception("El Número de Cuenta Pago no puede estar vacío. " & Chr(13) & "Llene el campo con el Número de Cuenta Pago  antes de Grabar.")
            End If

            If txtMoneda.Text = "XXX" AndAlso txtNumeroCtaPago.Text <> String.Empty Then
                txtNumeroCtaPago.Focus()
                Throw New Exception("El Número de Cuenta Pago debe estar vacío. " & Chr(13) & "Borre el Número de Cuenta Pago  antes de Grabar.")
            End If


            ' The listed forms of payment require both the beneficiary and the ordering values,
            ' each 10 to 50 characters long. Any other form silently clears both fields, so they
            ' are never kept for those forms.
            Select Case txtFormaDePago.EditValue
                Case "CHEQUE", "TRANSFERENCIA", "SCB", "CREDITO", "OTROS", "NUMERARIO", "DACION EN PAGO"
                    If String.IsNullOrEmpty(txtIdBeneficiario.EditValue) Then
                        txtIdBeneficiario.Focus()
                        Throw New Exception(String.Format("La Clave del RFC de la Cuenta que se registró en ({0}) no puede estar vacío. " & Chr(13) & "Llene el campo de la clave del RFC de la Cuenta antes de Grabar.", txtFormaDePago.EditValue))
                    End If

                    If String.IsNullOrEmpty(txtOrdenante.EditValue) Then
                        txtOrdenante.Focus()
                        Throw New Exception(String.Format("La Clave del RFC de la Cuenta propia que se registró en ({0})) no puede estar vacío. " & Chr(13) & "Llene el campo con la clave del RFC de la Cuenta propia antes de Grabar.", txtFormaDePago.EditValue))
                    End If

                    ' Runs only after the null/empty checks above, so ToString is called on a
                    ' non-empty value; lengths are counted in characters.
                    If txtIdBeneficiario.EditValue.ToString.Length < 10 OrElse txtIdBeneficiario.EditValue.ToString.Length > 50 Then
                        txtIdBeneficiario.Focus()
                        Throw New Exception("La Clave del RFC de la Cuenta propia que se registró en debe tener minimo 10 caracteres y maximo 40.")
                    End If

                    If txtOrdenante.EditValue.ToString.Length < 10 OrElse txtOrdenante.EditValue.ToString.Length > 50 Then
                        txtOrdenante.Focus()
                        Throw New Exception("La Clave del RFC de la Cuenta que se registró en debe tener minimo 10 caracteres y maximo 40.")
                    End If

                Case Else
                    txtIdBeneficiario.EditValue = String.Empty
                    txtOrdenante.EditValue = String.Empty
            End Select

            ' The initial 2 is always replaced by Decimales for the header currency; the result is
            ' the number of decimals used to round the totals below.
            Dim xTipoCambio As Integer = 2
            xTipoCambio = Decimales(txtMoneda.Text)

            Dim Pagado As Double = 0
            Dim PropinaPago As Double = 0


            Dim SaldoPago As Double

            Dim SaldoGuardar As Double

            Dim Propina As Double

            ' Stops at the first bad row. Each check focuses a cell by visible-column index, so
            ' reordering or hiding grid columns changes which cell gets focus.
            For i = 0 To Me.gvDocumentos.DataRowCount - 1

                Fila = Me.gvDocumentos.GetDataRow(i)

                If String.IsNullOrEmpty(Fila.Item("Folio")) Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(0)
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("Existen filas sin Folio")

                End If

                If String.IsNullOrEmpty(Fila.Item("Moneda")) Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(3)
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("Existen filas sin Moneda")
                End If

                If String.IsNullOrEmpty(Fila.Item("Metodo")) Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(5)
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("Existen filas sin Metodo de Pago")
                End If


                ' A row needs an exchange rate exactly when its currency differs from the header
                ' currency. With header MXN, a USD row with a blank rate fails, and so does an MXN
                ' row with rate "1".
                If (Fila.Item("Moneda") <> txtMoneda.EditValue AndAlso Fila.Item("Tipo de Cambio") = String.Empty) OrElse (Fila.Item("Moneda") = txtMoneda.EditValue AndAlso Fila.Item("Tipo de Cambio") <> String.Empty) Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(4)
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("La moneda y el Tipo de Cambio no es correcto")
                End If

                ' PPD rows must carry the installment number, the previous balance and the unpaid
                ' balance; other methods skip this check.
                If Fila.Item("Metodo") = "PPD" AndAlso (Fila.Item("Parcialidad") = String.Empty Or Fila.Item("Saldo Ant") = String.Empty Or Fila.Item("Imp Saldo Insoluto") = String.Empty) Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(6)
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("El No. de parcialidad, Saldo Anterior, Imp. Pagado e Imp. Saldo Insoluto no puede estar vacío.")
                End If


                ' With the tip columns present the paid-amount cell is visible column 9, without
                ' them column 8.
                If Convert.ToDouble(Fila.Item("Imp Pagado")) = 0 Then
                    Me.gvDocumentos.FocusedRowHandle = i
                    If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Precio_Final Then
                        Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(9)
                    Else
                        Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(8)
                    End If
                    Me.gvDocumentos.ShowEditor()
                    Throw New Exception("El Imp. Pagado no puede ser cero. Haga el ajuste en la imagen fiscal.")
                Else
                    ' Converts each row to the header currency by dividing by its rate, or by 1.0
                    ' when the rate is blank: Imp Pagado 100 at rate "20" adds 5.
                    Pagado = Pagado + Convert.ToDouble(Fila.Item("Imp Pagado")) / Convert.ToDouble(IIf(Fila.Item("Tipo de Cambio") <> String.Empty, Fila.Item("Tipo de Cambio"), "1.0"))
                End If

                If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Precio_Final Then
                    ' Runs only when the tip columns were created. A row with no tip paid but a
                    ' positive tip outstanding is rejected; otherwise its tip is converted with
                    ' the same rate division as the paid amount.
                    If Convert.ToDouble(Fila.Item("Propina Pagada")) = 0 And Convert.ToDouble(Fila.Item("Propina Insoluto")) > 0 Then
                        Me.gvDocumentos.FocusedRowHandle = i
                        Me.gvDocumentos.FocusedColumn = Me.gvDocumentos.VisibleColumns(8)
                        Me.gvDocumentos.ShowEditor()
                        Throw New Exception("Seleccione una propina.")
                    Else
                        PropinaPago = PropinaPago + Convert.ToDouble(Fila.Item("Propina Pagada")) / Convert.ToDouble(IIf(Fila.Item("Tipo de Cambio") <> String.Empty, Fila.Item("Tipo de Cambio"), "1.0"))
                    End If
                End If

            Next

            SaldoPago = Convert.ToDouble(Me.deMonto.EditValue)
            ' Both sums are rounded to the currency's decimals before the comparisons below.
            SaldoGuardar = Math.Round(Pagado, xTipoCambio)
            Propina = Math.Round(PropinaPago, xTipoCambio)

            If gvDocumentos.DataRowCount > 0 Then

                ' Allows a difference of up to 0.1. Monto 100.00 against a rounded sum of 99.95
                ' passes, but 99.85 fails. The check is skipped when the grid is empty.
                If Math.Abs(SaldoPago - SaldoGuardar) > 0.1 Then
                    Throw New Exception("El saldo y el monto es diferente.")
                End If

            End If

            If dlj IsNot Nothing Then
                Throw New Exception(dlj)
            End If
            If gvDocumentos.DataRowCount > 0 Then

                ' Math.Round without digits rounds to a whole number, so the test fails once the
                ' difference rounds to 1 or more: 0.4 rounds to 0 and passes, while 0.6 rounds to
                ' 1 and fails.
                If (Math.Round(txtTotPagosDocRelacionado.EditValue - Propina)) > 0.1 Then
                    Throw New Exception("La suma de los pagos aplicados (Facturas) es mayor al monto del pago del Recibo de pagos.")
                End If
            End If


            Dim Conf_BAL As New CLS_ProjectVariableBAL
            Conf_BAL.ConnectionString = gSinfConnectionString
            ' The open accounting month and year are read from project variables on each call,
            ' using gSinfConnectionString.
            Dim xMes As Integer = CInt(Conf_BAL.GetProjectVariable("Facturak", "Facturak", "mesContable").NumeroValue)
            Dim xAnio As Integer = CInt(Conf_BAL.GetProjectVariable("Facturak", "Facturak", "añoContable").NumeroValue)

            ' First day of the open period; only dates before it are rejected, and dates after the
            ' period are not checked here.
            Dim FechaContableI As New Date(xAnio, xMes, 1)

            ' With month 3 open, a payment dated in month 2 of the same year fails, while any day
            ' of month 3 or later passes.
            If CDate(deFechaPago.EditValue) < FechaContableI Then
                Throw New Exception(String.Format("El período contable abierto es: {0}/{1}.  Cualquier comprobante que se genere y que se encuentre fuera de éste período no podrá ser contabilizado." & Chr(13) & "Seleccione otra fecha antes de Grabar.", xMes, xAnio, deFechaPago.EditValue))

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the grid's data from the given list and refreshes gGeneralConfig, which mnc later
    ''' reads to decide whether the tip columns exist.
    ''' </summary>
    Public Sub SetDocuments(Documents As List(Of CLS_DoctoRelacionado))

        gGeneralConfig = GeneraConfigBAL.LoadGeneralConfiguracion()
        Dim OperacionInfo As New CLS_OperacionInfo
        Dim ComprobanteInfo As New CLS_ComprobanteInfo
        Dim ComprobanteDAO As New CLS_ComprobanteDAO
        Dim CuentaOperacionesDAO As New CLS_OperacionBAL
        Dim DS As New DataTable

        ' Most columns are strings, which is why mnc compares their values with String.Empty; only
        ' Id Pago and TC Factura are numeric.
        DS.Columns.Add("Id Pago", Type.GetType("System.Int32"))
        DS.Columns.Add("Folio", Type.GetType("System.String"))
        DS.Columns.Add("Serie", Type.GetType("System.String"))
        DS.Columns.Add("Id Xml", Type.GetType("System.String"))
        DS.Columns.Add("Moneda", Type.GetType("System.String"))
        DS.Columns.Add("Tipo de Cambio", Type.GetType("System.String"))
        DS.Columns.Add("Metodo", Type.GetType("System.String"))
        DS.Columns.Add("Parcialidad", Type.GetType("System.String"))
        ' The four tip columns exist only when the configuration is not Precio_Final, the same
        ' condition mnc uses before reading "Propina Pagada" and "Propina Insoluto".
        If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Precio_Final Then
            ' The column name includes a trailing space, and the assignment below must use exactly
            ' the same name.
            DS.Columns.Add("Propina Ant. ", Type.GetType("System.String"))
            DS.Columns.Add("Propina Pagada", Type.GetType("System.String"))
            DS.Columns.Add("Propina Insoluto", Type.GetType("System.String"))
            DS.Columns.Add("Propina Total", Type.GetType("System.String"))
        End If
        DS.Columns.Add("Saldo Ant", Type.GetType("System.String"))
        DS.Columns.Add("Imp Pagado", Type.GetType("System.String"))
        DS.Columns.Add("Imp Saldo Insoluto", Type.GetType("System.String"))
        DS.Columns.Add("TC Factura", Type.GetType("System.Double"))


        ' Adds one row per document, in list order. An empty list yields an empty table, which
        ' makes mnc skip its row and total checks.
        For Each DocumentRelacionado In Documents
            Dim Row = DS.NewRow
            Row("Id Pago") = DocumentRelacionado.Id
            ' The Folio column takes IdDocumento while Id Xml takes Folio, so mnc's "Folio" check
            ' actually tests IdDocumento.
            Row("Folio") = DocumentRelacionado.IdDocumento
            Row("Serie") = DocumentRelacionado.Serie
            Row("Id Xml") = DocumentRelacionado.Folio

            Row("Moneda") = DocumentRelacionado.MonedaDR
            Row("Tipo de Cambio") = DocumentRelacionado.TipoCambioDR
            Row("Metodo") = DocumentRelacionado.MetodoDePagoDR
            Row("Parcialidad") = DocumentRelacionado.NumParcialidad

            ' Must test the same condition as the column creation above, or writing the tip
            ' columns would fail on a missing column.
            If gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Precio_Final Then
                Row("Propina Ant. ") = DocumentRelacionado.PropinaAnt
                Row("Propina Pagada") = DocumentRelacionado.PropinaPagada
                Row("Propina Insoluto") = DocumentRelacionado.PropinaInsoluto
                Row("Propina Total") = DocumentRelacionado.GranTotal
            End If

            Row("Saldo Ant") = DocumentRelacionado.ImpSaldoAnt
            Row("Imp Pagado") = DocumentRelacionado.ImpPagado
            Row("Imp Saldo Insoluto") = DocumentRelacionado.ImpSaldoInsoluto
            Row("TC Factura") = DocumentRelacionado.TipoCambioFactura
            DS.Rows.Add(Row)
        Next

        ' Assigning a new table replaces the previous data source, so each call discards whatever
        ' rows the grid held before.
        Me.gcDocumentos.DataSource = DS
    End Sub
End Class
