Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Impuestos del complemento por cuenta de terceros: el libro BookName (tabla TableName); Id_PagosOtros_Terceros es el renglón de terceros y NumParte la parte a la que pertenece cada impuesto.
    ''' </summary>
    Public Class CLS_ImpuestosTercerosBAL

        Public Const BookName As String = "IMPUESTOSTERCEROS"
        Public Const TableName As String = "FACTURAK_TERCEROS_IMPUESTOS"

    End Class

End Namespace
