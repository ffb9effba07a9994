' Holds one concept of an operation. CLS_OperacionBAL writes each writable String, Decimal or
' Integer property except Id to a FACTURAK_OPERACIONES_DETALLE column of the same name, adds the
' owning OperacionId, and reads the columns back by name.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Concepto (renglón) de una operación de facturación.
    ''' </summary>
    Public Class CLS_OperacionDetalleInfo

        ''' <summary>
        ''' Read from the row but never written. Each save deletes the concepts and inserts them
        ''' again, so a concept's Id is not carried over.
        ''' </summary>
        Public Property Id As Integer
        ''' <summary>
        ''' When a column is null, the read keeps this empty default, and the empty text is stored
        ''' as text rather than null.
        ''' </summary>
        Public Property Codigo As String = String.Empty
        Public Property Identificacion As String = String.Empty
        Public Property ClaveProdServ As String = String.Empty
        Public Property ClaveUnidad As String = String.Empty
        Public Property Unidades As String = String.Empty
        Public Property Descripcion As String = String.Empty
        Public Property Cantidad As Decimal
        Public Property ValorUnitario As Decimal
        Public Property Importe As Decimal
        Public Property DescuentoImporte As Decimal
        Public Property IvaPorciento As Decimal
        Public Property IvaImporte As Decimal
        Public Property IepsImporte As Decimal
        Public Property IVARetImporte As Decimal
        Public Property ISRRetImporte As Decimal
        Public Property ExtraNumerico2 As Decimal
        Public Property ExtraNumerico3 As Decimal
        Public Property ExtraNumerico4 As Decimal
        Public Property ExtraNumerico10 As Decimal
        Public Property Observaciones8 As String = String.Empty
        Public Property Observaciones9 As String = String.Empty
        Public Property Observaciones10 As String = String.Empty

    End Class

End Namespace
