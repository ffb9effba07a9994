Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Emisor registrado en el PAC: sus datos y si quedó registrado en el ambiente productivo.
    ''' </summary>
    Public Class CLS_ConfiguracionPacInfo

        Public Property EmisorRfc As String = String.Empty
        Public Property EmisorNombre As String = String.Empty
        Public Property EmisorEmail As String = String.Empty
        Public Property IsRegistered As Boolean

    End Class

End Namespace
