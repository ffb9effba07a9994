Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Información aduanera de las partes del complemento por cuenta de terceros: el libro BookName (tabla TableName), por la columna NumParte.
    ''' </summary>
    Public Class CLS_AduanaTercerosBAL

        Public Const BookName As String = "ADUANATERCEROS"
        Public Const TableName As String = "FACTURAK_TERCEROS_ADUANA"

    End Class

End Namespace
