Imports System.Globalization
Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CFDLib.Bussines

    ''' <summary>
    ''' Lectura de los datos de un CFDI desde su XML: atributos del comprobante y su timbre fiscal.
    ''' </summary>
    Public Class FacturaHandler

        ''' <summary>
        ''' El valor del atributo del elemento raíz del comprobante, sin distinguir mayúsculas (el
        ''' CFDI 3.2 los escribe en minúsculas); vacío cuando no lo tiene.
        ''' </summary>
        Public Function GetDocumentAttribute(ByVal Document As XmlDocument, ByVal AttributeName As String) As String
            If Document Is Nothing OrElse Document.DocumentElement Is Nothing Then Return String.Empty
            Dim a As XmlAttribute = Document.DocumentElement.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(
                Function(x) String.Equals(x.LocalName, AttributeName, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

        ''' <summary>
        ''' El timbre fiscal digital (tfd:TimbreFiscalDigital) del XML del comprobante, o Nothing
        ''' cuando el XML está vacío, mal formado o sin timbre.
        ''' </summary>
        Public Function GetTimbreFiscalDigital(ByVal CFDXML As String) As Entities.TimbreFiscalDigitalEntity
            If String.IsNullOrWhiteSpace(CFDXML) Then Return Nothing
            Dim Document As New XmlDocument()
            Try
                Document.LoadXml(CFDXML.Trim())
            Catch ex As XmlException
                Return Nothing
            End Try
            Dim Timbre As XmlElement = Document.GetElementsByTagName("*").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "TimbreFiscalDigital")
            If Timbre Is Nothing Then Return Nothing
            Dim Entity As New Entities.TimbreFiscalDigitalEntity With {.UUID = Timbre.GetAttribute("UUID")}
            DateTime.TryParse(Timbre.GetAttribute("FechaTimbrado"), CultureInfo.InvariantCulture, DateTimeStyles.None, Entity.FechaTimbrado)
            Return Entity
        End Function

    End Class

End Namespace
