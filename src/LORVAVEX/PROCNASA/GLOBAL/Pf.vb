Namespace Global.LORVAVEX.PROCNASA.GLOBAL

    ''' <summary>
    ''' Parámetros de la sesión que abrió el anfitrión: la clave del módulo en que se trabaja.
    ''' </summary>
    Public NotInheritable Class Pf

        Private Sub New()
        End Sub

        Public Shared Property gCveModulo As String = String.Empty

    End Class

End Namespace
