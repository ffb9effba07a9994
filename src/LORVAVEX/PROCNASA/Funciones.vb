Imports System.IO

Namespace Global.LORVAVEX.PROCNASA

    ''' <summary>
    ''' Funciones generales del sistema.
    ''' </summary>
    Public Module Funciones

        ''' <summary>
        ''' La ruta de la carpeta terminada en separador, lista para anteponerla a un nombre de
        ''' archivo; una ruta vacía queda vacía.
        ''' </summary>
        Public Function mod_path_(ByVal Ruta As String) As String
            If String.IsNullOrEmpty(Ruta) OrElse Ruta.EndsWith("\") OrElse Ruta.EndsWith("/") Then Return Ruta
            Return Ruta & Path.DirectorySeparatorChar
        End Function

    End Module

End Namespace
