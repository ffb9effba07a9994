Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

    ''' <summary>
    ''' Campos del encabezado de una operación en el libro de Facturak.
    ''' </summary>
    Public Class CLS_OperacionFacturakInfo

        Public Property ctlFac_ExtraNumerico3 As Decimal

    End Class

End Namespace
