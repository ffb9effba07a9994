Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_HamptonOnQInfo

        ''' <summary>Serie en que se guardan las operaciones importadas de texto (xFEC500210).</summary>
        Public Property Serie As String = String.Empty

    End Class

End Namespace
