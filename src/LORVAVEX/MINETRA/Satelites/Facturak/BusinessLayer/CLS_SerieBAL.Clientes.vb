Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_SerieBAL

        ''' <summary>
        ''' Conexión a la base de las series; vacía, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String = String.Empty

    End Class

End Namespace
