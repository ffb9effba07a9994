Imports System.Text
Imports System.Xml

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Lectura de documentos XML.
    ''' </summary>
    Public NotInheritable Class CLS_Xml

        Private Sub New()
        End Sub

        ''' <summary>
        ''' El texto XML del archivo. Sin nombre de codificación se lee con la que declara el
        ''' archivo; con uno (p. ej. "utf-8"), con ésa.
        ''' </summary>
        Public Shared Function GetXMLString(ByVal FileName As String, ByVal EncodingName As String) As String
            Dim doc As New XmlDocument() With {.PreserveWhitespace = True}
            If String.IsNullOrEmpty(EncodingName) Then
                doc.Load(FileName)
            Else
                doc.LoadXml(IO.File.ReadAllText(FileName, Encoding.GetEncoding(EncodingName)))
            End If
            Return doc.OuterXml
        End Function

    End Class

End Namespace
