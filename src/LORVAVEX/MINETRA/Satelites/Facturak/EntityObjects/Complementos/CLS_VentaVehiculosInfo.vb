Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Complemento de venta de vehículos de una operación: el documento (Id, su HDRId) del libro de
    ''' venta de vehículos que lleva la operación OperacionId del libro BookId.
    ''' </summary>
    Public Class CLS_VentaVehiculosInfo

        Public Property Id As Integer
        Public Property BookId As Integer
        Public Property OperacionId As Integer

    End Class

End Namespace
