' Stand-in for the cloud blob store client (BlobStorage.BlobStorage) where the SAT download service
' keeps the XML of each CFDI it lists (xFEC580010), which is not here. Written from the program's
' callers: GetBlob(connection, container, name) answers the blob's content as a stream. The blobs
' of the container "comprobantes" are named "img/<Fecha>_<Total>.xml" after the CFDI's Fecha and
' Total attributes; the CFDI themselves are those the PAC stand-in stamped (its record folder,
' setting PACDirectory, format atop stubs/PAC/ServicioTimbrado.vb), which are what the download
' service stand-in (stubs/FacturakService, GetCFDIsXFechas) lists. The connection string, a secret
' of the program, is not read. A blob that is not there fails as the store does.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Global.BlobStorage

    Public Class BlobStorage

        Public Property Directorio As String = ConfigurationManager.AppSettings("PACDirectory")

        ''' <summary>
        ''' El contenido del blob Name del contenedor Container.
        ''' </summary>
        Public Function GetBlob(ByVal ConnectionString As String, ByVal Container As String, ByVal Name As String) As Task(Of MemoryStream)
            Dim nombre As String = Path.GetFileNameWithoutExtension(If(Name, String.Empty))
            Dim separador As Integer = nombre.LastIndexOf("_"c)
            Dim total As Decimal
            If Container = "comprobantes" AndAlso separador > 0 AndAlso Not String.IsNullOrWhiteSpace(Directorio) AndAlso Directory.Exists(Directorio) AndAlso
               Decimal.TryParse(nombre.Substring(separador + 1), NumberStyles.Number, CultureInfo.InvariantCulture, total) Then
                Dim fecha As String = nombre.Substring(0, separador)
                For Each archivo As String In Directory.GetFiles(Directorio, "*.xml")
                    Dim doc As New XmlDocument()
                    doc.Load(archivo)
                    Dim valor As Decimal
                    If doc.DocumentElement.GetAttribute("Fecha") = fecha AndAlso
                       Decimal.TryParse(doc.DocumentElement.GetAttribute("Total"), NumberStyles.Number, CultureInfo.InvariantCulture, valor) AndAlso valor = total Then
                        Return Task.FromResult(New MemoryStream(File.ReadAllBytes(archivo)))
                    End If
                Next
            End If
            Throw New FileNotFoundException(String.Format("El blob {0} no existe en el contenedor {1}.", Name, Container))
        End Function

    End Class

End Namespace
