Partial Public Class xFEC1120110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Validación, totales y ayudas del pago"

    ''' <summary>
    ''' Valida el pago antes de aceptarlo (mnc), con el grupo de cuentas del cliente leído al cargar
    ''' y el último importe rechazado en el detalle.
    ''' </summary>
    Private Function fnValidaCampos() As Boolean
        dlh = _GrupoCuentaContableCliente
        dlj = sErrorDR
        Return mnc()
    End Function

    ''' <summary>
    ''' Valida que la moneda pueda usarse con la configuración contable leída al cargar.
    ''' </summary>
    Private Function fnValidaMoneda(ByVal Moneda As String) As Boolean
        dlk = _GeneralConfigInfo
        Return ValidarCuentasMoneda(Moneda)
    End Function

    ''' <summary>
    ''' La cuenta sin los ceros a la izquierda; Nothing da cadena vacía.
    ''' </summary>
    Private Function CuentaContable_Quita_Ceros_Izq(ByVal Cuenta As String) As String
        Return If(Cuenta, String.Empty).Trim().TrimStart("0"c)
    End Function

    ''' <summary>
    ''' El tipo de cambio sólo se captura para monedas distintas de MXN (o con pago en dólares);
    ''' en MXN queda vacío.
    ''' </summary>
    Private Sub SetTipoCambio(ByVal Moneda As String)
        Dim Extranjera As Boolean = Not String.IsNullOrEmpty(Moneda) AndAlso String.Compare(Moneda, "MXN", True) <> 0
        txtTipoDeCambio.Enabled = Extranjera OrElse chkPagoDolares.Checked
        If Not txtTipoDeCambio.Enabled Then txtTipoDeCambio.Text = String.Empty
    End Sub

    Private Sub chkPagoDolares_CheckedChanged()
        SetTipoCambio(CStr(txtMoneda.EditValue))
    End Sub

    ''' <summary>
    ''' Suma los importes pagados (y las propinas) de los documentos, cada uno en la moneda del
    ''' pago, en el monto y los totales del pago.
    ''' </summary>
    Private Sub Totales()
        If grvDocRel Is Nothing OrElse Monedas Is Nothing Then Return
        Dim Tabla As DataTable = TryCast(gcDocumentos.DataSource, DataTable)
        If Tabla Is Nothing Then Return
        Dim Importe As Double = 0
        Dim Propina As Double = 0
        For i As Integer = 0 To grvDocRel.DataRowCount - 1
            Dim row As DataRow = grvDocRel.GetDataRow(i)
            Dim TipoCambio As Double
            If Not Double.TryParse(CStr(row("Tipo de Cambio")), TipoCambio) OrElse TipoCambio <= 0 Then TipoCambio = 1
            Dim Valor As Double
            If Double.TryParse(CStr(row("Imp Pagado")), Valor) Then Importe += Valor / TipoCambio
            If Tabla.Columns.Contains("Propina Pagada") AndAlso Double.TryParse(CStr(row("Propina Pagada")), Valor) Then Propina += Valor / TipoCambio
        Next
        Dim Redondeo As Integer = Decimales(txtMoneda.Text)
        deMonto.EditValue = Math.Round(Importe, Redondeo)
        txtMonto.EditValue = Math.Round(Importe, Redondeo)
        txtTotalPropina.EditValue = Math.Round(Propina, Redondeo)
        txtGranTotalPagos.EditValue = Math.Round(Importe + Propina, Redondeo)
    End Sub

    Private Sub AyudaNombreBanco()
        MostrarAyuda(txtNombreBanco, EventArgs.Empty)
    End Sub

    Private Sub AyudaCuentaOrdenante()
        _RecepcionPagos.AyudaCuentasPago(txtCtaOrdenante)
    End Sub

    Private Sub AyudaFormaDePago(ByVal sender As Object)
        MostrarAyuda(sender, EventArgs.Empty)
    End Sub

#End Region

End Class
