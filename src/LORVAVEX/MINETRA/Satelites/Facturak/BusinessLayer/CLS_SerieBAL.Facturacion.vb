Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_SerieBAL

        ''' <summary>Columna de la tabla de series (GetSeriesTable) con el Id de la serie.</summary>
        Public Const CONST_idSerie As String = "Id"

    End Class

End Namespace
