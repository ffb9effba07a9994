Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento INE: el libro BookName (tabla TableName) guarda los renglones de cada operación (columna EFA_OperationID).
    ''' </summary>
    Public Class CLS_INEBAL

        Public Const BookName As String = "INE"
        Public Const TableName As String = "FACTURAK_INE"

    End Class

End Namespace
