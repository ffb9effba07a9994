Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects

    Partial Public Class CLS_EstuderConfigurationInfo
        ''' <summary>Nombre del remitente de los correos.</summary>
        Public Property ClientName As String = String.Empty
    End Class

End Namespace
