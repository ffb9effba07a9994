Imports System.IO
Imports System.Xml.Serialization

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Lee y guarda la configuración de la interfaz de importación en su archivo XML.
    ''' </summary>
    ''' <remarks>
    ''' Un nombre de archivo sin ruta se toma de la carpeta de la aplicación.
    ''' </remarks>
    Public Class CLS_ConfiguracionBAL

        Public Const DefaultFileName As String = "ConfiguracionInterfase.xml"

        Private ReadOnly _fileName As String

        Public Sub New()
            Me.New(DefaultFileName)
        End Sub

        Public Sub New(ByVal FileName As String)
            _fileName = If(Path.IsPathRooted(FileName), FileName, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, FileName))
        End Sub

        ''' <summary>
        ''' La configuración guardada, o Nothing cuando no hay archivo.
        ''' </summary>
        Public Function LoadConfiguracionInterfase() As CLS_ConfiguracionInfo
            If Not File.Exists(_fileName) Then Return Nothing
            Using reader As New StreamReader(_fileName)
                Return CType(New XmlSerializer(GetType(CLS_ConfiguracionInfo)).Deserialize(reader), CLS_ConfiguracionInfo)
            End Using
        End Function

        Public Sub Save(ByVal Info As CLS_ConfiguracionInfo)
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            Using writer As New StreamWriter(_fileName)
                Call New XmlSerializer(GetType(CLS_ConfiguracionInfo)).Serialize(writer, Info)
            End Using
        End Sub

    End Class

End Namespace
