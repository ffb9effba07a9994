Imports System.IO

Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    Partial Public Class CLS_Excel

        ''' <summary>
        ''' Escribe la tabla en el archivo FileName (lo reemplaza si existe).
        ''' </summary>
        Public Shared Sub Save2ExcelFile(ByVal Table As DataTable, ByVal FileName As String)
            Dim Folder As String = Path.GetDirectoryName(Path.GetFullPath(FileName))
            Dim Name As String = Path.GetFileNameWithoutExtension(FileName)
            Save2ExcelFile(Table, Folder, Name)
            Dim Written As String = Path.Combine(Folder, Name & ".xls")
            If Not String.Equals(Written, Path.GetFullPath(FileName), StringComparison.OrdinalIgnoreCase) Then
                File.Copy(Written, FileName, True)
                File.Delete(Written)
            End If
        End Sub

        ''' <summary>
        ''' Abre el archivo con el programa que el sistema le asocia.
        ''' </summary>
        Public Shared Sub OpenExcelFile(ByVal FileName As String)
            Process.Start(New ProcessStartInfo(FileName) With {.UseShellExecute = True})
        End Sub

    End Class

End Namespace
