Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Impuesto de una operación: su tasa en porciento y su importe.
    ''' </summary>
    Public Class CLS_ImpuestoInfo

        Public Property Tasa As Decimal
        Public Property Importe As Decimal

    End Class

End Namespace
