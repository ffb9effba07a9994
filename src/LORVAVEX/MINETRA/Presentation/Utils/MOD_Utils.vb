Namespace Global.LORVAVEX.MINETRA.Presentation.Utils

    ''' <summary>
    ''' Utilerías de las pantallas.
    ''' </summary>
    Public Module MOD_Utils

        ''' <summary>
        ''' Título de las pantallas: el nombre del programa y su versión.
        ''' </summary>
        Public Function GetProgramTitle() As String
            Return String.Format("{0} {1}", Application.ProductName, Application.ProductVersion)
        End Function

    End Module

End Namespace
