Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Mercancías del complemento de comercio exterior: el libro BookName (tabla TableName); IdComprobante es el renglón de comercio exterior al que pertenece cada una.
    ''' </summary>
    Public Class CLS_MercanciaBAL

        Public Const BookName As String = "MERCANCIAS"
        Public Const TableName As String = "FACTURAK_MERCANCIAS"

    End Class

End Namespace
