Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Control de los folios de las series (tabla FACTURAK_FOLIOS).
    ''' </summary>
    Public Class CLS_FoliosControlBAL

    End Class

End Namespace
