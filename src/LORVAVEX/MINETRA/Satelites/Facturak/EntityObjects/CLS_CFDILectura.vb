Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Lectura de un CFDI por los nombres locales de sus nodos y atributos (sin distinguir
    ''' mayúsculas ni el espacio de nombres de su versión): forma y método de pago y los impuestos
    ''' del comprobante.
    ''' </summary>
    Public MustInherit Class CLS_CFDILectura

        Public Property Impuestos As New CLS_CFDIImpuestos()

        Protected Shared Function Leer(Of T As {CLS_CFDILectura, New})(ByVal Doc As XmlDocument) As T
            Dim cfdi As New T()
            Dim root As XmlElement = Doc.DocumentElement
            cfdi.FormaDePagoXml = Attr(root, "FormaPago", "formaDePago")
            cfdi.MetodoDePagoXml = Attr(root, "MetodoPago", "metodoDePago")
            Dim nodo As XmlElement = root.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Impuestos")
            If nodo IsNot Nothing Then
                For Each e As XmlElement In nodo.GetElementsByTagName("*").OfType(Of XmlElement)()
                    If e.LocalName = "Traslado" Then cfdi.Impuestos.Traslados.Add(Attr(e, "Impuesto"))
                    If e.LocalName = "Retencion" Then cfdi.Impuestos.Retenciones.Add(Attr(e, "Impuesto"))
                Next
            End If
            Return cfdi
        End Function

        Protected Shared Function FromXml(ByVal Xml As String) As XmlDocument
            Dim doc As New XmlDocument()
            doc.LoadXml(Xml.Trim())
            Return doc
        End Function

        Protected Shared Function FromFile(ByVal FileName As String) As XmlDocument
            Dim doc As New XmlDocument()
            doc.Load(FileName)
            Return doc
        End Function

        Friend Property FormaDePagoXml As String
        Friend Property MetodoDePagoXml As String

        Private Shared Function Attr(ByVal e As XmlElement, ByVal ParamArray Names() As String) As String
            Dim a As XmlAttribute = e.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) Names.Contains(x.LocalName, StringComparer.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

    End Class

    ''' <summary>Impuestos del comprobante: el impuesto de cada traslado y de cada retención.</summary>
    Public Class CLS_CFDIImpuestos
        Public ReadOnly Property Traslados As New List(Of String)
        Public ReadOnly Property Retenciones As New List(Of String)
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3_3

    ''' <summary>CFDI 3.3 (y posteriores, que usan los mismos nombres).</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura

        Public ReadOnly Property FormaPago As String
            Get
                Return FormaDePagoXml
            End Get
        End Property

        Public ReadOnly Property MetodoPago As String
            Get
                Return MetodoDePagoXml
            End Get
        End Property

        Public Shared Function Deserialize(ByVal Xml As String) As Comprobante
            Return Leer(Of Comprobante)(FromXml(Xml))
        End Function

        Public Shared Function LoadFromFile(ByVal FileName As String) As Comprobante
            Return Leer(Of Comprobante)(FromFile(FileName))
        End Function

    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3_2

    ''' <summary>CFDI 3.2.</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura

        Public ReadOnly Property formaDePago As String
            Get
                Return FormaDePagoXml
            End Get
        End Property

        Public ReadOnly Property metodoDePago As String
            Get
                Return MetodoDePagoXml
            End Get
        End Property

        Public Shared Function Deserialize(ByVal Xml As String) As Comprobante
            Return Leer(Of Comprobante)(FromXml(Xml))
        End Function

        Public Shared Function LoadFromFile(ByVal FileName As String) As Comprobante
            Return Leer(Of Comprobante)(FromFile(FileName))
        End Function

    End Class

End Namespace
