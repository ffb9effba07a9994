Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Operación de la interfaz genérica de SQL (CLS_GenericSQLInterfaseDAO): una operación de
    ''' facturación que llega con su serie y su receptor ya creados.
    ''' </summary>
    Public Class CLS_InterfaseGenericOperationInfo
        Inherits CLS_OperacionInfo

        Public Sub New()
            Serie = New CLS_SerieInfo()
            Receptor = New CLS_ClienteInfo()
        End Sub

    End Class

End Namespace
