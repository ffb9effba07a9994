Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_OperacionDAO

        ''' <summary>
        ''' La conexión del libro que le dan quienes la crean (las operaciones van por CLS_OperacionBAL).
        ''' </summary>
        Public Property ConnectionString As String

        ''' <summary>
        ''' Marca generada la operación (CLS_OperacionBAL.UpdateStatusGenerado); LogoFile no se usa.
        ''' </summary>
        Public Function UpdateStatusGenerado(ByVal Operacion As CLS_OperacionInfo, ByVal LogoFile As String) As Integer
            Return New CLS_OperacionBAL().UpdateStatusGenerado(Operacion)
        End Function

    End Class

End Namespace
