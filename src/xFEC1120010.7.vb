Partial Public Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Validación y cálculos del pago"

    ''' <summary>
    ''' Valida el pago antes de aceptarlo: fecha, forma de pago, moneda y tipo de cambio, y el importe
    ''' pagado de cada documento (mayor a cero y no mayor a su saldo anterior). Muestra el primer
    ''' error y devuelve False.
    ''' </summary>
    Private Function mmx() As Boolean
        Dim Mensaje As String = Nothing
        Dim Control As Control = Nothing
        Dim FechaPago As Date
        Dim TipoCambio As Double

        If String.IsNullOrEmpty(Me.FechaDePagoDateEdit.Text) Then
            Mensaje = "Es necesario especificar una 'Fecha de Pago'." : Control = Me.FechaDePagoDateEdit
        ElseIf Not Date.TryParse(Me.FechaDePagoDateEdit.Text, FechaPago) Then
            Mensaje = String.Format("La Fecha de Pago : {0} no es válida.", Me.FechaDePagoDateEdit.Text) : Control = Me.FechaDePagoDateEdit
        ElseIf FechaPago > Today.AddDays(1) Then
            Mensaje = String.Format("La Fecha Pago : {0} no se encuentra disponible, Para Generar Pago la fecha Limite es es {1}", Me.FechaDePagoDateEdit.Text, Now.ToString("dd/MM/yyyy")) : Control = Me.FechaDePagoDateEdit
        ElseIf String.IsNullOrEmpty(Me.FormaDePagoTextEdit.Text) Then
            Mensaje = "Es necesario seleccionar una 'Forma de Pago'." : Control = Me.FormaDePagoTextEdit
        ElseIf String.IsNullOrEmpty(Me.MonedaTextEdit.Text) Then
            Mensaje = "Es necesario especificar una 'Moneda'." : Control = Me.MonedaTextEdit
        ElseIf String.Compare(Me.MonedaTextEdit.Text, "MXN", True) <> 0 AndAlso
               (Not Double.TryParse(Me.TipoCambioTextEdit.Text, TipoCambio) OrElse TipoCambio <= 0) Then
            Mensaje = String.Format("Es necesario especificar un 'Tipo de Cambio' válido para la moneda {0}.", Me.MonedaTextEdit.Text) : Control = Me.TipoCambioTextEdit
        ElseIf cpz IsNot Nothing Then
            Mensaje = cpz
        End If

        If Mensaje Is Nothing Then
            For i As Integer = 0 To Me.GridView5.DataRowCount - 1
                Dim row As DataRow = Me.GridView5.GetDataRow(i)
                Dim Pagado As Double
                Dim SaldoAnt As Double
                Double.TryParse(CStr(row("ImpPagado")), Pagado)
                Double.TryParse(CStr(row("ImpSaldoAnt")), SaldoAnt)
                If Pagado <= 0 Then
                    Mensaje = String.Format("El documento con Serie: {0} Folio: {1} no tiene asignado un importe.", row("Serie"), row("Folio"))
                ElseIf Math.Round(Pagado, 6) > Math.Round(SaldoAnt, 6) Then
                    Mensaje = String.Format("El Importe Pagado debe de ser menor al Actual Saldo (Serie: {0} Folio: {1}).", row("Serie"), row("Folio"))
                End If
                If Mensaje IsNot Nothing Then
                    Me.GridView5.FocusedRowHandle = i
                    Exit For
                End If
            Next
        End If

        If Mensaje Is Nothing AndAlso Convert.ToDouble(If(Me.MontoCalcEdit.EditValue, 0)) <= 0 Then
            Mensaje = "Es necesario especificar un 'Monto'." : Control = Me.MontoCalcEdit
        End If

        If Mensaje Is Nothing Then Return True

        If Control IsNot Nothing Then Control.Focus()
        MessageBox.Show(Mensaje, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False
    End Function

    ''' <summary>
    ''' El texto de un valor o del control que lo tiene, sin espacios; Nothing da cadena vacía.
    ''' </summary>
    Private Function cqi(ByVal Valor As Object) As String
        If TypeOf Valor Is Control Then Valor = CType(Valor, Control).Text
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return String.Empty
        Return CStr(Valor).Trim()
    End Function

    ''' <summary>
    ''' Recalcula el Monto del pago: la suma de los importes pagados de los documentos, cada uno en
    ''' la moneda del pago (dividido entre su tipo de cambio cuando lo tiene), redondeada a los
    ''' decimales de la moneda.
    ''' </summary>
    Private Sub cqj()
        If Me.GridView5 Is Nothing OrElse Me.Monedas Is Nothing Then Return
        Dim Suma As Double = 0
        For i As Integer = 0 To Me.GridView5.DataRowCount - 1
            Dim row As DataRow = Me.GridView5.GetDataRow(i)
            Dim Pagado As Double
            Dim TipoCambio As Double
            Double.TryParse(CStr(row("ImpPagado")), Pagado)
            If Not Double.TryParse(CStr(row("TipoCambioDR")), TipoCambio) OrElse TipoCambio <= 0 Then TipoCambio = 1
            Suma += Pagado / TipoCambio
        Next
        Me.MontoCalcEdit.EditValue = Math.Round(Suma, Decimales(Me.MonedaTextEdit.Text))
    End Sub

    ''' <summary>
    ''' Ayuda (F4) de la cuenta ordenante.
    ''' </summary>
    Private Sub cql()
        LoadAyudaDetail(Me.CtaOrdenanteTextEdit)
    End Sub

    ''' <summary>
    ''' Ayuda (F4) de la cuenta beneficiaria: las cuentas de pago del catálogo de cuentas.
    ''' </summary>
    Private Sub cqm()
        Me.cpy.AyudaCuentasPago(Me.CtaBeneficarioTextEdit)
    End Sub

    ''' <summary>
    ''' Valida que la moneda pueda usarse con la configuración del Sistema Financiero leída al cargar.
    ''' </summary>
    Private Function mmz(ByVal vMoneda As Object) As Boolean
        Me.moCFDIConfig = Me.cqa
        Return SelectCuentaPorPagarValido(If(vMoneda Is Nothing, String.Empty, CStr(vMoneda)))
    End Function

    ''' <summary>
    ''' Abre la ayuda de las cuentas de pago (cuentas bancarias) sobre el control dado.
    ''' </summary>
    Private Sub PagCuentaBeneficiarioButtonEdit_KeyDown(ByVal sender As Object)
        Me.cpy.AyudaCuentasPago(sender)
    End Sub

    ''' <summary>
    ''' Descarta el documento relacionado capturado (UUID y crédito aplicable).
    ''' </summary>
    Private Sub CancelEvent()
        UUIDRelacionado = String.Empty
        Me.IdCFDIRelacionadoTextEdit.EditValue = String.Empty
        Me.CreditoAplicableTextEdit.EditValue = String.Empty
    End Sub

#End Region

End Class
