Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    ''' <summary>
    ''' Diálogos para abrir y guardar archivos.
    ''' </summary>
    Public Class CLS_FileAccess

        ''' <summary>
        ''' Pide al usuario un archivo para abrir.
        ''' </summary>
        ''' <param name="Title">Título del diálogo.</param>
        ''' <param name="Filter">Filtro de tipos de archivo ("Descripción|*.ext|...").</param>
        ''' <param name="FileName">Nombre de archivo propuesto.</param>
        ''' <returns>La ruta elegida, o cadena vacía si el usuario cancela.</returns>
        Public Shared Function PerformOpenFileDialog(ByVal Title As String, ByVal Filter As String, ByVal FileName As String) As String
            Dim files As String() = PerformOpenFileDialog(Title, Filter, FileName, False)
            Return If(files.Length > 0, files(0), String.Empty)
        End Function

        ''' <summary>
        ''' Pide al usuario uno o varios archivos para abrir.
        ''' </summary>
        ''' <returns>Las rutas elegidas; un arreglo vacío si el usuario cancela.</returns>
        Public Shared Function PerformOpenFileDialog(ByVal Title As String, ByVal Filter As String, ByVal FileName As String, ByVal MultiSelect As Boolean) As String()
            Using dlg As New OpenFileDialog()
                dlg.Title = Title
                dlg.Filter = Filter
                dlg.FileName = FileName
                dlg.Multiselect = MultiSelect
                dlg.CheckFileExists = True
                If dlg.ShowDialog() = DialogResult.OK Then
                    Return dlg.FileNames
                End If
            End Using
            Return New String() {}
        End Function

        ''' <summary>
        ''' Pide al usuario el nombre de un archivo para guardar.
        ''' </summary>
        ''' <returns>La ruta elegida, o cadena vacía si el usuario cancela.</returns>
        Public Shared Function PerformSaveFileDialog(ByVal Title As String, ByVal Filter As String, ByVal FileName As String) As String
            Using dlg As New SaveFileDialog()
                dlg.Title = Title
                dlg.Filter = Filter
                dlg.FileName = FileName
                dlg.OverwritePrompt = True
                If dlg.ShowDialog() = DialogResult.OK Then
                    Return dlg.FileName
                End If
            End Using
            Return String.Empty
        End Function

    End Class

End Namespace
