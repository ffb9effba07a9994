Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_OperacionDAO

        ''' <summary>
        ''' La operación del libro de la serie con el folio de la operación dada, o Nothing.
        ''' </summary>
        Public Function GetOperacionBySerieFolioOper(ByVal Serie As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo) As CLS_OperacionInfo
            If Operacion Is Nothing Then Return Nothing
            Dim bal As New CLS_OperacionBAL()
            Dim id As String = bal.GetOperacionByFolioNumber(Serie, CStr(Operacion.FolioNumber))
            If String.IsNullOrEmpty(id) Then Return Nothing
            Return bal.GetOperacion(Serie, CInt(id))
        End Function

    End Class

End Namespace
