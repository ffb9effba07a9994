''' <summary>
''' Textos de avisos y de la ventana de espera que el complemento de pagos (xFEC1130010) lee por su
''' nombre (SysMessages.*).
''' </summary>
Friend NotInheritable Class SysMessages

    Private Sub New()
    End Sub

    Public Const InfoTitle As String = "Información"
    Public Const WarningTitle As String = "Advertencia"

    Public Const WaitGetCfdis As String = "Consultando los comprobantes..."
    Public Const WaitSavingCfdiData As String = "Guardando los datos del comprobante..."
    Public Const CreatingOperation As String = "Creando la operación..."
    Public Const SaveAccountingData As String = "Guardando la póliza contable..."
    Public Const PadByOperation As String = "Guardando los pagos de la operación..."

    Public Const ErrMsgInvalidYear As String = "El año no es válido."
    Public Const ErrMsgInvalidMonth As String = "El mes no es válido."
    Public Const ErrMsgNotDocRel As String = "Una de las facturas seleccionadas ya no tiene saldo en los complementos de pago."
    Public Const RowSelectMsg As String = "Seleccione un complemento de pago, o todos para eliminarlos."
    Public Const SelectCompPayments As String = "Seleccione un complemento de pago."
    Public Const WarningSelectInvoices As String = "Seleccione las facturas que paga el complemento."
    Public Const SelectCompDocRel As String = "Agregue las facturas que paga el complemento."
    Public Const NotCompPayments As String = "No hay complementos de pago."

    ''' <summary>{0}: la póliza del pago; {1}: serie y folio del recibo.</summary>
    Public Const WarningRecepcionPagoEmitted As String = "Se emitió el recibo de pago {1}. Póliza: {0}."

End Class
