Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Entidades del complemento INE: el libro BookName (tabla TableName); la columna Cmpo_AgrupadorID señala el renglón INE al que pertenece cada una.
    ''' </summary>
    Public Class CLS_EntidadBAL

        Public Const BookName As String = "INEENTIDADES"
        Public Const TableName As String = "FACTURAK_INE_ENTIDADES"

        ''' <summary>
        ''' Columna con el renglón INE (su ID) al que pertenece la entidad.
        ''' </summary>
        Public Const Cmpo_AgrupadorID As String = "AgrupadorID"

    End Class

End Namespace
