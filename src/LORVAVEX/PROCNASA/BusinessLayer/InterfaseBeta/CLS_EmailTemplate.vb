' Looks up one mail template by exact name through its own PostgreSQL connection and maps its four
' columns into a CLS_EmailTemplateInfo.
Imports Npgsql

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer.InterfaseBeta

    ''' <summary>
    ''' Plantillas de correo (tabla INTERFASEBETA_EMAILTEMPLATES), por nombre.
    ''' </summary>
    Public Class CLS_EmailTemplate

        ''' <summary>
        ''' La plantilla con ese nombre, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetEmailTemplate(ByVal Name As String) As CLS_EmailTemplateInfo
            ' CONFIG must already be loaded, because this reads its property directly instead of
            ' the empty-when-unset SystemConnectionString.
            Using cn As New NpgsqlConnection([GLOBAL].CONFIG.SystemConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT Id, Name, Subject, Body FROM INTERFASEBETA_EMAILTEMPLATES WHERE Name = @Name", cn)
                    cmd.Parameters.AddWithValue("Name", Name)
                    Using dr As NpgsqlDataReader = cmd.ExecuteReader()
                        ' With duplicate names, whichever row the server returns first wins, since
                        ' there is no ORDER BY.
                        If Not dr.Read() Then Return Nothing
                        ' A NULL Subject or Body makes GetString throw.
                        Return New CLS_EmailTemplateInfo With {.Id = dr.GetInt32(0), .Name = dr.GetString(1), .Subject = dr.GetString(2), .Body = dr.GetString(3)}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
