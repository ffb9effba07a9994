Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_SerieBAL

        ''' <summary>
        ''' La condición que reconoce las series de notas de crédito (su tipo de comprobante es de
        ''' egreso) por el nombre del libro: (Book.NOMBRE LIKE 'serie' OR ...); vacía sin series.
        ''' </summary>
        Public Function GetSeriesNotasCreditoQueryPart() As String
            Dim Series As DataTable = Query("SELECT s.Serie FROM FACTURAK_SERIES s JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType " &
                                            "WHERE t.TipoCfd = @Egreso ORDER BY s.Serie", "Egreso", TypeCFD.NotaDeCredito)
            If Series.Rows.Count = 0 Then Return String.Empty
            Return "(" & String.Join(" OR ", Series.AsEnumerable().Select(Function(r) String.Format("Book.NOMBRE LIKE '{0}'", r("Serie").ToString().Replace("'", "''")))) & ")"
        End Function

    End Class

End Namespace
