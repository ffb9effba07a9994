Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento de comercio exterior: el libro BookName (tabla TableName) guarda los renglones de cada operación, por sus columnas OperationBookID y OperationID.
    ''' </summary>
    Public Class CLS_ComercioExteriorBAL

        Public Const BookName As String = "COMERCIOEXTERIOR"
        Public Const TableName As String = "FACTURAK_COMERCIOEXTERIOR"

    End Class

End Namespace
