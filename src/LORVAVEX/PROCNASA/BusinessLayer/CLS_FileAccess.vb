Imports System.IO

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Lectura y escritura de archivos del sistema.
    ''' </summary>
    Public NotInheritable Class CLS_FileAccess

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Escribe los bytes en el archivo, que se crea o se reemplaza.
        ''' </summary>
        Public Shared Sub WriteFile(ByVal FileName As String, ByVal Data As Byte())
            File.WriteAllBytes(FileName, Data)
        End Sub

        ''' <summary>
        ''' Escribe el texto (UTF-8) en el archivo, que se crea o se reemplaza.
        ''' </summary>
        Public Shared Sub WriteTextFile(ByVal FileName As String, ByVal Text As String)
            File.WriteAllText(FileName, Text)
        End Sub

        Public Shared Function ReadTextFile(ByVal FileName As String) As String
            Return File.ReadAllText(FileName)
        End Function

    End Class

End Namespace
