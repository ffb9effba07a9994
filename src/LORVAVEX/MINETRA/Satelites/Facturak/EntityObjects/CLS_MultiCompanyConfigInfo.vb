Imports System.IO
Imports System.Xml.Serialization

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Configuración de varios emisores: cada emisor (clave, RFC y proyecto) y los grupos de
    ''' emisores, guardada en su archivo de configuración (MultiCompanyConfig.xml en la carpeta de la
    ''' aplicación).
    ''' </summary>
    Public Class CLS_MultiCompanyConfigInfo

        Public Shared Property FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MultiCompanyConfig.xml")

        ''' <summary>
        ''' Emisor: su clave, su RFC y el proyecto del sistema que le corresponde.
        ''' </summary>
        Public Class ProjectConfigInfo
            Public Property Code As String = String.Empty
            Public Property RFC As String = String.Empty
            Public Property ProjectId As Integer
        End Class

        ''' <summary>
        ''' Grupo de emisores, por sus claves.
        ''' </summary>
        Public Class ProjectGroupInfo
            Public Property GroupName As String = String.Empty
            Public Property ProjectsCodeList As New List(Of String)
        End Class

        Public Property ProjectsConfigList As New List(Of ProjectConfigInfo)
        Public Property ProjectsGroupsList As New List(Of ProjectGroupInfo)

        ''' <summary>
        ''' Quita el emisor con la clave dada.
        ''' </summary>
        Public Sub DeleteProyectConfig(ByVal Code As String)
            ProjectsConfigList.RemoveAll(Function(x) x.Code = Code)
        End Sub

        ''' <summary>
        ''' La configuración guardada; una vacía cuando no hay archivo.
        ''' </summary>
        Public Shared Function LoadConfig() As CLS_MultiCompanyConfigInfo
            If Not File.Exists(FileName) Then Return New CLS_MultiCompanyConfigInfo
            Using reader As New StreamReader(FileName)
                Return CType(New XmlSerializer(GetType(CLS_MultiCompanyConfigInfo)).Deserialize(reader), CLS_MultiCompanyConfigInfo)
            End Using
        End Function

        Public Shared Sub SaveConfig(ByVal Config As CLS_MultiCompanyConfigInfo)
            Using writer As New StreamWriter(FileName)
                Call New XmlSerializer(GetType(CLS_MultiCompanyConfigInfo)).Serialize(writer, Config)
            End Using
        End Sub

    End Class

End Namespace
