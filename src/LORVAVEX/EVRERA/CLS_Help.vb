Namespace Global.LORVAVEX.EVRERA

    ''' <summary>
    ''' Textos generales del sistema para las pantallas.
    ''' </summary>
    Public NotInheritable Class CLS_Help

        Private Sub New()
        End Sub

        ''' <summary>
        ''' El título del sistema (el nombre de la aplicación).
        ''' </summary>
        Public Shared Function GetSystemTitle() As String
            Return PROCNASA.MOD_Constantes.SISTR_ApplicationName
        End Function

    End Class

End Namespace
