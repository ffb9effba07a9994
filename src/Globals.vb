''' <summary>
''' Valores del programa que muestran sus mensajes.
''' </summary>
Public NotInheritable Class Globals

    ''' <summary>
    ''' Versión del programa, título de sus mensajes.
    ''' </summary>
    Public Shared ReadOnly Property ProductVersion As String
        Get
            Return Application.ProductVersion
        End Get
    End Property

End Class
