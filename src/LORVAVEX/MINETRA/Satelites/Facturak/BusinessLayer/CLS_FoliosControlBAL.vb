Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Saldo de folios: los que se descargan de la licencia (tabla FACTURAK_FOLIOSCONTROL) y los timbrados.
    ''' </summary>
    Partial Public Class CLS_FoliosControlBAL

        ''' <summary>
        ''' El saldo de folios: los descargados de la licencia (FoliosComprados), los timbrados
        ''' (FolioConsumidos) y los comprobantes timbrados con su Folio, Estatus y EmpresaRFC.
        ''' </summary>
        Public Function GetEntityObject() As CLS_FoliosControlInfo
            Dim saldo As New CLS_FoliosControlInfo With {
                .FoliosComprados = CLng(Scalar("SELECT COALESCE(SUM(Folios), 0) FROM FACTURAK_FOLIOSCONTROL")),
                .Folios = Query("SELECT FolioSeries || FolioNumber AS Folio, CASE WHEN IsCancelled THEN 'Cancelado' ELSE 'Vigente' END AS Estatus, EmisorRFC AS EmpresaRFC " &
                                "FROM FACTURAK_COMPROBANTES WHERE COALESCE(UUID, '') <> '' ORDER BY Id")}
            saldo.FolioConsumidos = saldo.Folios.Rows.Count
            Return saldo
        End Function

        ''' <summary>
        ''' Registra un movimiento de folios de la licencia: positivo los que se descargan, negativo
        ''' los que se devuelven.
        ''' </summary>
        Public Sub AddFolios(ByVal Folios As Integer)
            Execute("INSERT INTO FACTURAK_FOLIOSCONTROL (Folios) VALUES (@Folios)", "Folios", Folios)
        End Sub

    End Class

End Namespace
