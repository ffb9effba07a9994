Imports System.IO
Imports System.Reflection

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Configuración del sistema (servidor, conexiones, proyecto y licencia) que se guarda en un
    ''' archivo XML de la aplicación.
    ''' </summary>
    ''' <remarks>
    ''' Read y Save leen y escriben un elemento por cada propiedad pública de tipo texto o entero.
    ''' Un nombre de archivo sin ruta se toma de la carpeta de la aplicación.
    ''' </remarks>
    Public Class CLS_Config99

        Private ReadOnly _fileName As String

        Public Property Server As String = String.Empty
        Public Property Username As String = String.Empty
        Public Property Password As String = String.Empty
        ''' <summary>
        ''' Nombre de la base de datos del sistema.
        ''' </summary>
        Public Property DbSystem As String = String.Empty
        Public Property SystemConnectionString As String = String.Empty
        Public Property EstuderConnectionString As String = String.Empty
        Public Property PassConnectionString As String = String.Empty
        Public Property CONN_STRING_SIST As String = String.Empty
        Public Property CONN_STRING_PASS As String = String.Empty
        Public Property CONN_STRING_BOOK As String = String.Empty
        Public Property ProjectCode As Integer
        Public Property ProjectName As String = String.Empty
        Public Property ProgramCode As String = String.Empty
        Public Property LicenseCode As String = String.Empty
        Public Property LicenseSerial As String = String.Empty
        Public Property LicenseObjectId As String = String.Empty

        Public Sub New(ByVal FileName As String)
            _fileName = If(Path.IsPathRooted(FileName), FileName, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, FileName))
        End Sub

        ''' <summary>
        ''' Lee los valores del archivo; sin archivo deja los que tiene.
        ''' </summary>
        Public Sub Read()
            If Not File.Exists(_fileName) Then Return
            Dim root As XElement = XElement.Load(_fileName)
            For Each prop As PropertyInfo In SavedProperties()
                Dim node As XElement = root.Element(prop.Name)
                If node IsNot Nothing Then prop.SetValue(Me, Convert.ChangeType(node.Value, prop.PropertyType))
            Next
        End Sub

        Public Sub Save()
            Dim root As New XElement("Configuracion",
                SavedProperties().Select(Function(prop) New XElement(prop.Name, prop.GetValue(Me))))
            root.Save(_fileName)
        End Sub

        Private Function SavedProperties() As IEnumerable(Of PropertyInfo)
            Return Me.GetType().GetProperties().Where(Function(prop) prop.CanWrite AndAlso (prop.PropertyType Is GetType(String) OrElse prop.PropertyType Is GetType(Integer)))
        End Function

    End Class

End Namespace
