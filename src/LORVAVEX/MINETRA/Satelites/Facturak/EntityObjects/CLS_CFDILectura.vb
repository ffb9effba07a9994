' Reads the common header of a CFD or CFDI into a version class. Each Comprobante in the version
' namespaces inherits CLS_CFDILectura(Of itself), so its shared Deserialize or LoadFromFile loads
' the XML and hands it to Leer, which creates that type and fills the shared properties. Payment
' form and method are kept in Friend properties that each version class exposes under its own
' attribute spelling. Amounts go through CLS_CFDIDocumento.Number and parties through its
' ReadParte.
Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Lectura de un CFD o CFDI por los nombres locales de sus nodos y atributos (sin distinguir
    ''' mayúsculas ni el espacio de nombres de su versión): serie, folio, fecha, importes, emisor,
    ''' receptor, forma y método de pago y los impuestos del comprobante.
    ''' </summary>
    Public MustInherit Class CLS_CFDILectura

        ''' <summary>
        ''' Starts with empty arrays, which remain when the document has no Impuestos node.
        ''' </summary>
        Public Property Impuestos As New CLS_CFDIImpuestos()

        ''' <summary>
        ''' The New constraint lets Leer create the concrete version class; every value read here is
        ''' independent of that class.
        ''' </summary>
        Protected Shared Function Leer(Of T As {CLS_CFDILectura, New})(ByVal Doc As XmlDocument) As T
            Dim cfdi As New T()
            Dim root As XmlElement = Doc.DocumentElement
            ' This Attr takes whichever listed name appears first in the element's attribute
            ' order, not in the order of the names, so a version class reads both spellings.
            cfdi.FormaDePagoXml = Attr(root, "FormaPago", "formaDePago")
            cfdi.MetodoDePagoXml = Attr(root, "MetodoPago", "metodoDePago")
            cfdi.Serie = Attr(root, "Serie")
            cfdi.Folio = Attr(root, "Folio")
            ' Kept as the raw text of the attribute; no date parsing is done here.
            cfdi.Fecha = Attr(root, "Fecha")
            cfdi.SubTotal = CLS_CFDIDocumento.Number(Attr(root, "SubTotal"))
            cfdi.Total = CLS_CFDIDocumento.Number(Attr(root, "Total"))
            ' Hijo returns Nothing when the node is missing, and ReadParte then gives an empty
            ' Parte.
            cfdi.Emisor = CLS_CFDIDocumento.ReadParte(Hijo(root, "Emisor"))
            cfdi.Receptor = CLS_CFDIDocumento.ReadParte(Hijo(root, "Receptor"))
            ' Only the first direct Impuestos child is read; a concept's own Impuestos are not
            ' reached from here.
            Dim nodo As XmlElement = Hijo(root, "Impuestos")
            If nodo IsNot Nothing Then
                Dim traslados As New List(Of CLS_CFDIImpuesto)
                Dim retenciones As New List(Of CLS_CFDIImpuesto)
                ' All descendants are scanned, so Traslado and Retencion are found under their
                ' container nodes; no rate is read, and the Impuesto code stays as written ("IVA"
                ' or "002").
                For Each e As XmlElement In nodo.GetElementsByTagName("*").OfType(Of XmlElement)()
                    If e.LocalName = "Traslado" Then traslados.Add(New CLS_CFDIImpuesto With {.Impuesto = Attr(e, "Impuesto"), .Importe = CLS_CFDIDocumento.Number(Attr(e, "Importe"))})
                    If e.LocalName = "Retencion" Then retenciones.Add(New CLS_CFDIImpuesto With {.Impuesto = Attr(e, "Impuesto"), .Importe = CLS_CFDIDocumento.Number(Attr(e, "Importe"))})
                Next
                ' The lists replace the default arrays only when an Impuestos node exists, leaving
                ' empty arrays if it has no entries.
                cfdi.Impuestos.Traslados = traslados.ToArray()
                cfdi.Impuestos.Retenciones = retenciones.ToArray()
            End If
            Return cfdi
        End Function

        Protected Shared Function FromXml(ByVal Xml As String) As XmlDocument
            Dim doc As New XmlDocument()
            ' The text is trimmed because LoadXml rejects whitespace before the XML declaration; a
            ' Nothing argument fails at Trim.
            doc.LoadXml(Xml.Trim())
            Return doc
        End Function

        Protected Shared Function FromFile(ByVal FileName As String) As XmlDocument
            Dim doc As New XmlDocument()
            doc.Load(FileName)
            Return doc
        End Function

        ''' <summary>
        ''' Set by Leer and exposed by each version class under its own name.
        ''' </summary>
        Friend Property FormaDePagoXml As String
        Friend Property MetodoDePagoXml As String

        Public Property Serie As String
        Public Property Folio As String
        Public Property Fecha As String
        Public Property SubTotal As Decimal
        Public Property Total As Decimal
        Public Property Emisor As New CLS_CFDIDocumento.Parte()
        Public Property Receptor As New CLS_CFDIDocumento.Parte()

        Private Shared Function Hijo(ByVal e As XmlElement, ByVal Name As String) As XmlElement
            Return e.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(x) x.LocalName = Name)
        End Function

        Private Shared Function Attr(ByVal e As XmlElement, ByVal ParamArray Names() As String) As String
            ' Matches any of the names ignoring case; a missing attribute gives String.Empty,
            ' never Nothing.
            Dim a As XmlAttribute = e.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) Names.Contains(x.LocalName, StringComparer.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

    End Class

    ''' <summary>La lectura de un comprobante de una versión (T), de su texto XML o de su archivo.</summary>
    Public MustInherit Class CLS_CFDILectura(Of T As {CLS_CFDILectura, New})
        Inherits CLS_CFDILectura

        ''' <summary>
        ''' T is the version class itself, so cfdv3_3.Comprobante.Deserialize returns a
        ''' cfdv3_3.Comprobante.
        ''' </summary>
        Public Shared Function Deserialize(ByVal Xml As String) As T
            Return Leer(Of T)(FromXml(Xml))
        End Function

        Public Shared Function LoadFromFile(ByVal FileName As String) As T
            Return Leer(Of T)(FromFile(FileName))
        End Function

    End Class

    ''' <summary>Impuestos del comprobante: cada traslado y cada retención, con su impuesto e importe.</summary>
    Public Class CLS_CFDIImpuestos
        Public Property Traslados As CLS_CFDIImpuesto() = {}
        Public Property Retenciones As CLS_CFDIImpuesto() = {}
    End Class

    ''' <summary>Un traslado o una retención: la clave del impuesto y su importe.</summary>
    Public Class CLS_CFDIImpuesto
        Public Property Impuesto As String
        Public Property Importe As Decimal
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3_3

    ''' <summary>CFDI 3.3 (y posteriores, que usan los mismos nombres).</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura(Of Comprobante)

        ''' <summary>
        ''' The same value as formaDePago in cfdv3_2; the reader accepts either spelling whichever
        ''' class is used.
        ''' </summary>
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

    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3_2

    ''' <summary>CFDI 3.2.</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura(Of Comprobante)

        ''' <summary>
        ''' Lowercase names match the 3.2 attribute spelling but return the value read from either
        ''' spelling.
        ''' </summary>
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

    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv2

    ''' <summary>CFD 2.0.</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura(Of Comprobante)
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv2_2

    ''' <summary>CFD 2.2.</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura(Of Comprobante)
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3

    ''' <summary>CFDI 3.0.</summary>
    Public Class Comprobante
        Inherits CLS_CFDILectura(Of Comprobante)
    End Class

End Namespace
