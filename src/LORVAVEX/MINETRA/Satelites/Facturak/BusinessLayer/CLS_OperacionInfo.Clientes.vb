Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_OperacionInfo

        ''' <summary>
        ''' Impuestos trasladados de la operación.
        ''' </summary>
        Public Property Impuestos As New List(Of CLS_ImpuestoInfo)

    End Class

End Namespace
