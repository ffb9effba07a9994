' Form code that totals the amounts of a detail grid in the header currency and rounds them to
' that currency's decimal places. It also lets the user pick a catalogue or currency from a
' lookup, filters text down to allowed characters, opens help when the form loads, and checks that
' the currency gain and loss account keys are configured. CalcularTotales depends on Decimales,
' which searches the Monedas list. ValidarCuentasMoneda depends on dlk being set beforehand.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.PROCNASA

Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Read only by ValidarCuentasMoneda, so it must hold an instance before that method runs, or
    ''' reading its account keys throws a NullReferenceException.
    ''' </summary>
    Private dlk As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo

    ''' <summary>
    ''' Walks every data row of gvDetalle. It converts each row's amount into txtMoneda's currency
    ''' by dividing by the row's exchange rate, then writes the three rounded totals to the summary
    ''' editors.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim i As Integer
        Dim row As DataRow
        Dim numDecimales As Integer
        Dim sumaImporte As Double = 0
        Dim sumaImporte3 As Double = 0
        numDecimales = 0
        Dim sumaImporte2 As Double = 0
        Dim tcImporte, tcImporte2, tcImporte3 As Double

        For i = 0 To gvDetalle.DataRowCount - 1
            row = gvDetalle.GetDataRow(i)
            If String.Compare(CStr(txtMoneda.EditValue), CStr(gvDetalle.GetRowCellValue(i, colMoneda)), True) <> 0 AndAlso String.IsNullOrEmpty(CStr(gvDetalle.GetRowCellValue(i, colTipoCambio))) Then
                gvDetalle.SetColumnError(colMoneda, "")
            Else
                gvDetalle.SetColumnError(colMoneda, String.Empty)
            End If

            ' Empty, DBNull and zero amounts are skipped; a non-numeric value makes CDbl throw.
            ' The divisor defaults to 1, so a row in the header currency, or one with a missing or
            ' non-positive rate, adds its amount unchanged. For example, 100 with a rate of 20
            ' adds 5, and with no rate it adds 100.
            If Not IsDBNull(row("")) AndAlso Not String.IsNullOrEmpty(CStr(row(""))) AndAlso Not CDbl(row("")) = 0 Then
                tcImporte = 1
                If String.Compare(CStr(gvDetalle.GetRowCellValue(i, colMoneda)), CStr(txtMoneda.EditValue), True) <> 0 AndAlso Not String.IsNullOrEmpty(CStr(gvDetalle.GetRowCellValue(i, colTipoCambio))) AndAlso CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio)) > 0 Then
                    tcImporte = CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio))
                End If
                sumaImporte += Convert.ToDouble(row("")) / tcImporte
            End If

            ' When TipoPagoClientes is zero, the second and third sums never accumulate and are
            ' shown as 0.
            If gGeneralConfig.TipoPagoClientes <> 0 Then
                If Not IsDBNull(row("")) AndAlso Not String.IsNullOrEmpty(CStr(row(""))) AndAlso Not CDbl(row("")) = 0 Then
                    tcImporte2 = 1
                    If String.Compare(CStr(gvDetalle.GetRowCellValue(i, colMoneda)), CStr(txtMoneda.EditValue), True) <> 0 AndAlso Not String.IsNullOrEmpty(CStr(gvDetalle.GetRowCellValue(i, colTipoCambio))) AndAlso CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio)) > 0 Then
                        tcImporte2 = CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio))
                    End If
                    sumaImporte2 += Convert.ToDouble(row("")) / tcImporte2
                End If

                If Not IsDBNull(row("")) AndAlso Not String.IsNullOrEmpty(CStr(row(""))) AndAlso Not CDbl(row("")) = 0 Then
                    tcImporte3 = 1
                    If String.Compare(CStr(gvDetalle.GetRowCellValue(i, colMoneda)), CStr(txtMoneda.EditValue), True) <> 0 AndAlso Not String.IsNullOrEmpty(CStr(gvDetalle.GetRowCellValue(i, colTipoCambio))) AndAlso CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio)) > 0 Then
                        tcImporte3 = CDbl(gvDetalle.GetRowCellValue(i, colTipoCambio))
                    End If
                    sumaImporte3 += Convert.ToDouble(row("")) / tcImporte3
                End If
            End If
        Next

        ' All three totals use the header currency's precision; with 2 decimals, 5.126 is shown as
        ' 5.13.
        numDecimales = Decimales(txtMoneda.Text)
        txtSumaImporte.EditValue = Math.Round(sumaImporte, numDecimales)
        txtSumaImporte3.EditValue = Math.Round(sumaImporte3, numDecimales)
        txtSumaImporte2.EditValue = Math.Round(sumaImporte2, numDecimales)
    End Sub

    ''' <summary>
    ''' Looks up the currency's decimal count in Monedas and falls back to 2 when no entry's Clave
    ''' matches.
    ''' </summary>
    Public Function Decimales(Moneda As String) As Integer
        Dim resultado As Integer = 2
        Dim monedaInfo As New CLS_CFDIMonedaInfo
        monedaInfo = Monedas.Where(Function(m) m.Clave = Moneda).FirstOrDefault()
        If monedaInfo IsNot Nothing Then
            resultado = CInt(monedaInfo.Decimales)
        End If
        Return resultado
    End Function

    Private Sub BuscarCatalogo()
        ' A Nothing selection means the lookup was dismissed, and the text box keeps its current
        ' value.
        Dim seleccion As Object = Funciones.ayudaF4x_(New CLS_BookDataset("").HeaderTable, String.Empty, "", "", "", "", "", String.Empty, String.Empty, String.Empty, String.Empty)
        If seleccion IsNot Nothing Then
            txtCatalogo.Text = CStr(seleccion(""))
        End If
    End Sub

    Private Sub BuscarMoneda()
        Dim seleccion As Object = Funciones.ayudaF4x_(New CLS_BookDataset("").HeaderTable, String.Empty, "", "", "", "", "", String.Empty, String.Empty, String.Empty, String.Empty)
        If seleccion IsNot Nothing Then
            txtMoneda.Text = CStr(seleccion(""))
        End If
    End Sub

    ''' <summary>
    ''' Builds a copy of texto that keeps only characters found in permitidos, in their original
    ''' order. Null or empty input returns String.Empty.
    ''' </summary>
    Private Function FiltrarCaracteres(texto As String) As String
        Dim i As Integer
        Dim resultado As String
        Dim caracteres As Char()
        Dim caracter As Char
        Dim permitidos As String = ""
        resultado = String.Empty
        If Not String.IsNullOrEmpty(texto) Then
            caracteres = texto.ToCharArray()
            For i = 0 To caracteres.Length - 1
                caracter = caracteres(i)
                If permitidos.Contains(CStr(caracter)) Then
                    resultado &= CStr(caracter)
                End If
            Next
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Runs on the form's Load event and uses only the first matching help entry; a null or empty
    ''' result shows nothing.
    ''' </summary>
    Private Sub MostrarAyuda(control As Object, e As EventArgs) Handles MyBase.Load
        Dim ayudas As List(Of CLS_TabEstInfo) = New CLS_HELP().FindBy(New CLS_TabEstInfo With {.Description = ""})
        If ayudas IsNot Nothing AndAlso ayudas.Count > 0 Then
            Call New CLS_PERFORMHELP(control, ayudas(0), False, String.Empty, 0).PerformHelp()
        End If
    End Sub

    ''' <summary>
    ''' Never returns False: a missing gain or loss account key throws instead. An empty moneda
    ''' skips both checks.
    ''' </summary>
    Private Function ValidarCuentasMoneda(moneda As String) As Boolean
        If Not String.IsNullOrEmpty(moneda) AndAlso String.Compare(moneda, "", True) <> 0 Then
            If String.IsNullOrEmpty(dlk.CveCtaUtilidadUSD) Then
                Throw New Exception("")
            End If
            If String.IsNullOrEmpty(dlk.CveCtaPerdidaUSD) Then
                Throw New Exception("")
            End If
        End If
        Return True
    End Function

End Class
