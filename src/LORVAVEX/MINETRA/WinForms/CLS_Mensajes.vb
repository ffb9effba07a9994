Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Mensajes comunes de las pantallas del marco; las pantallas importan la clase para usar sus
    ''' miembros compartidos sin calificarlos.
    ''' </summary>
    Public NotInheritable Class CLS_Mensajes

        Private Sub New()
        End Sub

    End Class

End Namespace
