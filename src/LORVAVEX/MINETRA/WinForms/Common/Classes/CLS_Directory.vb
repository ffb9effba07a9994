Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    ''' <summary>
    ''' Selección de carpetas.
    ''' </summary>
    Public Class CLS_Directory

        ''' <summary>
        ''' Pide al usuario una carpeta.
        ''' </summary>
        ''' <returns>La carpeta elegida, o cadena vacía si el usuario cancela.</returns>
        Public Shared Function SelectPath() As String
            Using dlg As New FolderBrowserDialog()
                dlg.Description = "Seleccione la carpeta"
                dlg.ShowNewFolderButton = True
                If dlg.ShowDialog() = DialogResult.OK Then
                    Return dlg.SelectedPath
                End If
            End Using
            Return String.Empty
        End Function

    End Class

End Namespace
