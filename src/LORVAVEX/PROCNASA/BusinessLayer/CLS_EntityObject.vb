Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Persistencia de objetos de configuración.
    ''' </summary>
    Public NotInheritable Class CLS_EntityObject

        ''' <summary>
        ''' Guarda y lee las propiedades públicas de un objeto en una sección de un archivo XML
        ''' (&lt;Raiz&gt;&lt;Seccion&gt;&lt;Propiedad&gt;valor&lt;/Propiedad&gt;...).
        ''' </summary>
        ''' <remarks>
        ''' El archivo es "FileName.xml" en la carpeta dada o, sin ella, en la carpeta actual. Guardar
        ''' una sección conserva las demás secciones del archivo.
        ''' </remarks>
        Public Class EntityXml

            Private ReadOnly _path As String
            Private ReadOnly _rootName As String
            Private ReadOnly _sectionName As String

            Public Sub New(ByVal FileName As String, ByVal Folder As String, ByVal RootName As String, ByVal SectionName As String)
                Dim dir As String = If(String.IsNullOrEmpty(Folder), Environment.CurrentDirectory, Folder)
                _path = Path.Combine(dir, If(Path.HasExtension(FileName), FileName, FileName & ".xml"))
                _rootName = RootName
                _sectionName = SectionName
            End Sub

            ''' <summary>
            ''' Ruta del archivo.
            ''' </summary>
            Public ReadOnly Property FilePath As String
                Get
                    Return _path
                End Get
            End Property

            ''' <summary>
            ''' Asigna a las propiedades del objeto los valores de su sección; las que no están en
            ''' el archivo conservan su valor.
            ''' </summary>
            Public Sub Load(ByVal Entity As Object)
                If Entity Is Nothing Then Throw New ArgumentNullException(NameOf(Entity))
                If Not File.Exists(_path) Then Return
                Dim section As XElement = XDocument.Load(_path).Root.Element(_sectionName)
                If section Is Nothing Then Return
                For Each prop As PropertyInfo In Entity.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    Dim value As XElement = section.Element(prop.Name)
                    If value Is Nothing OrElse Not prop.CanWrite Then Continue For
                    Dim target As Type = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
                    prop.SetValue(Entity, Convert.ChangeType(value.Value, target, Globalization.CultureInfo.InvariantCulture))
                Next
            End Sub

            ''' <summary>
            ''' Escribe las propiedades del objeto como su sección del archivo.
            ''' </summary>
            Public Sub Save(ByVal Entity As Object)
                If Entity Is Nothing Then Throw New ArgumentNullException(NameOf(Entity))
                Dim doc As XDocument = If(File.Exists(_path), XDocument.Load(_path), New XDocument(New XElement(_rootName)))
                Dim section As XElement = doc.Root.Element(_sectionName)
                If section IsNot Nothing Then section.Remove()
                section = New XElement(_sectionName)
                For Each prop As PropertyInfo In Entity.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    If Not prop.CanRead OrElse prop.GetIndexParameters().Length > 0 Then Continue For
                    Dim value As Object = prop.GetValue(Entity)
                    section.Add(New XElement(prop.Name, Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
                Next
                doc.Root.Add(section)
                doc.Save(_path)
            End Sub

        End Class

    End Class

End Namespace
