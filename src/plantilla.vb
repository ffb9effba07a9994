''' <summary>
''' Recurso plantilla: el texto de la plantilla de Excel para la importación de conceptos. La
''' plantilla no está entre los archivos del programa: es un recurso en blanco.
''' </summary>
Friend NotInheritable Class plantilla

    Private Sub New()
    End Sub

    Friend Shared ReadOnly Property plantilla As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
