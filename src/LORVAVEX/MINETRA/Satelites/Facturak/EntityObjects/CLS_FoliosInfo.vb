Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Autorización (aprobación) de un rango de folios de una serie.
    ''' </summary>
    Public Class CLS_FoliosInfo

        Public Property Id As Integer
        Public Property SerieId As Integer
        Public Property ApprovalNumber As Integer
        Public Property ApprovalYear As Integer
        Public Property FirstFolio As Long
        Public Property LastFolio As Long
        Public Property SerialKey As String = String.Empty
        Public Property XmlFolios As String = String.Empty

    End Class

End Namespace
