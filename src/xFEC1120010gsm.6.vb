Partial Public Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Validación, cálculos y ayudas del pago"

    ''' <summary>
    ''' Título de los mensajes de error.
    ''' </summary>
    Private ReadOnly gs_NOMBRE_PROGRAMA As String = My.Application.Info.Title

    ''' <summary>
    ''' Valida el pago antes de grabarlo (mna).
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Return mna()
    End Function

    ''' <summary>
    ''' La moneda debe estar en el catálogo de monedas del CFDI.
    ''' </summary>
    Private Function ValidaMoneda(ByVal Moneda As String) As Boolean
        If Monedas Is Nothing OrElse Not Monedas.Any(Function(m) String.Compare(m.Clave, Moneda, True) = 0) Then
            Throw New Exception(String.Format("La moneda {0} no está en el catálogo de monedas.", Moneda))
        End If
        Return True
    End Function

    ''' <summary>
    ''' Recalcula los importes pagados y el total del pago (dba).
    ''' </summary>
    Private Sub CalculaImportePagadoTotal()
        dba()
    End Sub

    ''' <summary>
    ''' Ayuda (F4) de la moneda del pago (dbb).
    ''' </summary>
    Private Sub ActualizaControlesGrid()
        dbb()
    End Sub

    ''' <summary>
    ''' Ayuda (F4) del tipo de cambio del pago (dbc).
    ''' </summary>
    Private Sub ActualizaTipoCambioGrid()
        dbc()
    End Sub

    ''' <summary>
    ''' Quita el documento enfocado del pago (debe quedar al menos uno) y recalcula el total.
    ''' </summary>
    Private Sub RemoveDoctoRelacionado(ByVal sender As Object)
        If _DoctoPagoGridView.DataRowCount > 1 Then
            _DoctoPagoGridView.DeleteRow(_DoctoPagoGridView.FocusedRowHandle)
            dba()
        End If
    End Sub

    ''' <summary>
    ''' La cuenta sin espacios ni ceros a la izquierda; Nothing da cadena vacía.
    ''' </summary>
    Private Function Rellenar(ByVal Cuenta As String) As String
        Return If(Cuenta, String.Empty).Trim().TrimStart("0"c)
    End Function

    ''' <summary>
    ''' El tipo de cambio se captura sólo para monedas distintas de MXN.
    ''' </summary>
    Private Sub lcbMoneda_EditValueChanged(Optional ByVal Moneda As Object = Nothing)
        Dim Clave As String = CStr(If(Moneda, lcbMoneda.EditValue))
        lceTipoCambio.Enabled = Not String.IsNullOrEmpty(Clave) AndAlso String.Compare(Clave, "MXN", True) <> 0
    End Sub

#End Region

End Class
