Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects

    ''' <summary>
    ''' El sistema que abre el módulo: su nombre y el título de sus mensajes.
    ''' </summary>
    Public Class CLS_EstuderInfo
        Public Property Name As String = String.Empty
        Public Property Message As String = String.Empty
    End Class

End Namespace
