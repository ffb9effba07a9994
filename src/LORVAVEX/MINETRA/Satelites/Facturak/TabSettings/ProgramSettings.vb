Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.TabSettings

    ''' <summary>
    ''' Textos generales del programa para sus mensajes.
    ''' </summary>
    Public NotInheritable Class ProgramSettings

        Private Sub New()
        End Sub

        ''' <summary>Título de los mensajes informativos del sistema.</summary>
        Public Shared ReadOnly Property SystemMessageInformation As String = "Información del Sistema"

    End Class

End Namespace
