Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Lee las definiciones de los formatos de reporte (tabla EBOOK_REPORTS de la base del sistema).
    ''' </summary>
    Public Class CLS_ReportBAL

        Private Const Columns As String = "Id, Name, FileName"

        ''' <summary>
        ''' El formato con ese nombre (sin distinguir mayúsculas), o Nothing cuando no existe.
        ''' </summary>
        Public Function GetReport(ByVal Name As String) As CLS_ReportInfo
            Return ReadReport("lower(Name) = lower(@Key)", If(Name, String.Empty).Trim())
        End Function

        ''' <summary>
        ''' El formato con ese Id, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetReport(ByVal Id As Integer) As CLS_ReportInfo
            Return ReadReport("Id = @Key", Id)
        End Function

        ''' <summary>
        ''' Ruta del archivo del formato con ese Id: su FileName, tomado dentro de Folder cuando no
        ''' es una ruta completa; vacía cuando el formato no existe.
        ''' </summary>
        Public Function GetRPTFilePath(ByVal Folder As String, ByVal ReportId As Integer) As String
            Dim info As CLS_ReportInfo = GetReport(ReportId)
            If info Is Nothing OrElse String.IsNullOrEmpty(info.FileName) Then Return String.Empty
            If IO.Path.IsPathRooted(info.FileName) Then Return info.FileName
            Return IO.Path.Combine(If(Folder, String.Empty), info.FileName)
        End Function

        Private Shared Function ReadReport(ByVal Where As String, ByVal Key As Object) As CLS_ReportInfo
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0} FROM EBOOK_REPORTS WHERE {1} ORDER BY Id LIMIT 1", Columns, Where), cn)
                    cmd.Parameters.AddWithValue("Key", Key)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        Return New CLS_ReportInfo With {
                            .Id = rd.GetInt32(0),
                            .Name = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                            .FileName = If(rd.IsDBNull(2), String.Empty, rd.GetString(2))}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
