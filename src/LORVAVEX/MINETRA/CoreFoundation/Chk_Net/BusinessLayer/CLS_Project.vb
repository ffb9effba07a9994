Imports System.IO
Imports System.Xml.Serialization
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    ''' <summary>
    ''' Proyectos del sistema, guardados en el archivo de proyectos (Projects.xml en la carpeta de
    ''' la aplicación).
    ''' </summary>
    Public Class CLS_Project

        Public Shared Property FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Projects.xml")

        ''' <summary>
        ''' Los proyectos del archivo; una lista vacía cuando no hay archivo.
        ''' </summary>
        Public Function DeserializeProjects() As List(Of CLS_ProjectInfo)
            If Not File.Exists(FileName) Then Return New List(Of CLS_ProjectInfo)
            Using reader As New StreamReader(FileName)
                Return CType(New XmlSerializer(GetType(List(Of CLS_ProjectInfo))).Deserialize(reader), List(Of CLS_ProjectInfo))
            End Using
        End Function

        Public Sub SerializeProjects(ByVal Projects As List(Of CLS_ProjectInfo))
            Using writer As New StreamWriter(FileName)
                Call New XmlSerializer(GetType(List(Of CLS_ProjectInfo))).Serialize(writer, Projects)
            End Using
        End Sub

        ''' <summary>
        ''' El proyecto del sistema con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetProjectFromSys(ByVal ProjectId As Integer) As CLS_ProjectInfo
            Return DeserializeProjects().Find(Function(p) p.Id = ProjectId)
        End Function

    End Class

End Namespace
