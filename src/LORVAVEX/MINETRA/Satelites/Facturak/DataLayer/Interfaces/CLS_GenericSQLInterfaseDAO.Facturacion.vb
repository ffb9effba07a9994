Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Interfaces

    Partial Public Class CLS_GenericSQLInterfaseDAO

        ''' <summary>
        ''' Da de baja en la interfaz la operación de la serie con ese número de control (su
        ''' referencia), cuando se elimina su factura; devuelve los renglones cambiados.
        ''' </summary>
        Public Function UpdateEdiciones(ByVal NumeroControl As String, ByVal Serie As String) As Integer
            Return ExecuteOn("UPDATE FACTURAK_OPERACIONES SET IsCancelled = true WHERE NumeroControl = @NumeroControl AND FolioSerie = @Serie",
                             "NumeroControl", If(NumeroControl, String.Empty), "Serie", If(Serie, String.Empty))
        End Function

    End Class

End Namespace
