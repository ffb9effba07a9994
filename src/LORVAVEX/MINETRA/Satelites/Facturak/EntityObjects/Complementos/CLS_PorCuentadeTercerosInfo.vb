Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Complemento por cuenta de terceros de un concepto (ConceptoId) de la operación OperacionId;
    ''' Id es su renglón en el libro.
    ''' </summary>
    Public Class CLS_PorCuentadeTercerosInfo

        Public Property Id As Integer
        Public Property OperacionId As Integer
        Public Property ConceptoId As Integer

    End Class

End Namespace
