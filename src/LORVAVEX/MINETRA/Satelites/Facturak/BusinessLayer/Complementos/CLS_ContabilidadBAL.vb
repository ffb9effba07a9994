Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Contabilidad (claves de contabilidad) de las entidades del complemento INE: el libro BookName (tabla TableName); ID_DMR es la entidad a la que pertenece cada renglón.
    ''' </summary>
    Public Class CLS_ContabilidadBAL

        Public Const BookName As String = "INECONTABILIDAD"
        Public Const TableName As String = "FACTURAK_INE_CONTABILIDAD"

    End Class

End Namespace
