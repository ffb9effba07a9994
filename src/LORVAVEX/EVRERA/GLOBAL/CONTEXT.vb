Namespace Global.LORVAVEX.EVRERA.[GLOBAL]

    ''' <summary>
    ''' Contexto de los mensajes: los nombres con que el sistema llama a sus documentos.
    ''' </summary>
    Public NotInheritable Class CONTEXT

        Public Shared ReadOnly Property CONFIG As New CLS_ContextConfig

        Private Sub New()
        End Sub

    End Class

    Public Class CLS_ContextConfig
        ''' <summary>Nombre de un CFDI de retenciones en los mensajes.</summary>
        Public Property RetencionSingular As String = "Retención Electrónica"
    End Class

End Namespace
