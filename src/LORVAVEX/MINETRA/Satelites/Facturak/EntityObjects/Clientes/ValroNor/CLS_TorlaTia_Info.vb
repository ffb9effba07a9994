Imports System.IO
Imports System.Xml.Serialization

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes.ValroNor

    ''' <summary>
    ''' Configuración de la carga de facturas de clientes desde archivos de Excel (xFEC1170010),
    ''' guardada en su archivo de configuración (TorlaTiaConfig.xml en la carpeta de la aplicación).
    ''' </summary>
    Public Class CLS_TorlaTia_Info

        Public Shared Property FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TorlaTiaConfig.xml")

        ''' <summary>
        ''' Enlace de un campo del libro (FieldName) con la columna del archivo (BindingFieldName).
        ''' </summary>
        Public Class BindingField
            Public Property FieldName As String = String.Empty
            Public Property BindingFieldName As String = String.Empty
        End Class

        Public Class GeneralConfig
            Public Property InputDirectory As String = String.Empty
            ''' <summary>
            ''' Columna del archivo por la que se agrupan los renglones (clave del emisor).
            ''' </summary>
            Public Property CodeField As String = String.Empty
            ''' <summary>
            ''' Primera fila de datos del archivo; la anterior da los títulos.
            ''' </summary>
            Public Property FirstRow As Integer
            Public Property MultiCompanyGroup As String = String.Empty
            Public Property PdfSearchTextInImages As Boolean
            Public Property EnableValInterna As Boolean
            Public Property AdjustMessajes As Boolean
            Public Property BindingFieldsList As New List(Of BindingField)
        End Class

        ''' <summary>
        ''' La configuración guardada; una vacía cuando no hay archivo.
        ''' </summary>
        Public Shared Function LoadConfig() As GeneralConfig
            If Not File.Exists(FileName) Then Return New GeneralConfig
            Using reader As New StreamReader(FileName)
                Return CType(New XmlSerializer(GetType(GeneralConfig)).Deserialize(reader), GeneralConfig)
            End Using
        End Function

        Public Shared Sub SaveConfig(ByVal Config As GeneralConfig)
            Using writer As New StreamWriter(FileName)
                Call New XmlSerializer(GetType(GeneralConfig)).Serialize(writer, Config)
            End Using
        End Sub

    End Class

End Namespace
