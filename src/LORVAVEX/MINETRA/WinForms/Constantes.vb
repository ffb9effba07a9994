Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Textos comunes de las pantallas del marco.
    ''' </summary>
    Public NotInheritable Class Constantes

        ''' <summary>Pregunta antes de eliminar un registro.</summary>
        Public Const DeleteMessage As String = "¿Desea eliminar el registro seleccionado?"

        ''' <summary>Título de la pregunta antes de eliminar.</summary>
        Public Const DeleteTitle As String = "Eliminar registro"

        Private Sub New()
        End Sub

    End Class

End Namespace
