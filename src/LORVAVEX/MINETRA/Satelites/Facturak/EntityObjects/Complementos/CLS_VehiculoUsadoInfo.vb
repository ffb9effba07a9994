Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Complemento de vehículo usado de una operación: el documento (Id, su HDRId) del libro de
    ''' vehículos usados que lleva la operación OperacionId del libro BookId.
    ''' </summary>
    Public Class CLS_VehiculoUsadoInfo

        Public Property Id As Integer
        Public Property BookId As Integer
        Public Property OperacionId As Integer

    End Class

End Namespace
