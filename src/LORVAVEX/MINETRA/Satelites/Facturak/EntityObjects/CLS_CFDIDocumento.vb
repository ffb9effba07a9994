' Parses a CFD or CFDI XML file into a plain object graph. Load reads the root attributes, then
' walks the direct children: Emisor and Receptor go through ReadParte, Concepto nodes become
' Concepto items, and every Traslado or Retencion under Impuestos becomes an Impuesto. Attributes
' are matched by local name, ignoring case and prefix. Missing numbers become 0 and missing text
' becomes empty, except Serie, Moneda and TipoDeCambio, which stay Nothing when absent. ReadParte
' and Number are shared with CLS_CFDILectura.
Imports System.Globalization
Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Un CFDI leído de su XML (versiones 3.2, 3.3 y 4.0, por los nombres locales de sus nodos y
    ''' atributos sin distinguir mayúsculas): encabezado, emisor, receptor, impuestos y conceptos.
    ''' </summary>
    ''' <remarks>
    ''' TipoComprobante es 0 para ingreso y 1 para egreso; el Impuesto de cada retención o traslado
    ''' es 0 para ISR, 1 para IVA y 2 para IEPS; la Tasa de un traslado va en porciento.
    ''' </remarks>
    Public Class CLS_CFDIDocumento

        ''' <summary>
        ''' Version, Folio, FormaPago, CondicionesDePago, MetodoDePago and MotivoDescuento are empty
        ''' when their attribute is missing; Serie, Moneda and TipoDeCambio are Nothing instead.
        ''' </summary>
        Public Property Version As String
        Public Property Serie As String
        Public Property Folio As String
        ''' <summary>
        ''' Stays DateTime.MinValue when the Fecha attribute is missing or cannot be parsed.
        ''' </summary>
        Public Property Fecha As DateTime
        Public Property FormaPago As String
        Public Property CondicionesDePago As String
        Public Property MetodoDePago As String
        Public Property MotivoDescuento As String
        Public Property Moneda As String
        Public Property TipoDeCambio As String
        ''' <summary>
        ''' These amounts are 0 when the attribute is missing or not a number.
        ''' </summary>
        Public Property Subtotal As Decimal
        Public Property Descuento As Decimal
        Public Property Total As Decimal
        Public Property TipoComprobante As Integer
        ''' <summary>
        ''' The nested objects start as new instances, so a document without Emisor, Receptor or
        ''' Impuestos still gives non-Nothing empty parts.
        ''' </summary>
        Public Property Emisor As New Parte()
        Public Property Receptor As New Parte()
        Public Property Impuestos As New ImpuestosDocumento()
        Public Property Conceptos As New List(Of Concepto)

        Public Class Parte
            Public Property Rfc As String = String.Empty
            Public Property Nombre As String = String.Empty
            ''' <summary>
            ''' Both addresses are filled only from child nodes named DomicilioFiscal or Domicilio;
            ''' with no such child they stay empty instances.
            ''' </summary>
            Public Property DomicilioFiscal As New Domicilio()
            Public Property Domicilio As New Domicilio()
        End Class

        Public Class Domicilio
            Public Property Calle As String = String.Empty
            Public Property NoExterior As String = String.Empty
            Public Property NoInterior As String = String.Empty
            Public Property Referencia As String = String.Empty
            Public Property Colonia As String = String.Empty
            Public Property Localidad As String = String.Empty
            Public Property Municipio As String = String.Empty
            Public Property Estado As String = String.Empty
            Public Property Pais As String = String.Empty
            Public Property CodigoPostal As String = String.Empty
        End Class

        Public Class ImpuestosDocumento
            Public Property Retenciones As New List(Of Impuesto)
            Public Property Traslados As New List(Of Impuesto)
        End Class

        Public Class Impuesto
            Public Property Impuesto As Integer
            ''' <summary>
            ''' In percent for both spellings; see how Load builds it.
            ''' </summary>
            Public Property Tasa As Decimal
            Public Property Importe As Decimal
        End Class

        Public Class Concepto
            Public Property Cantidad As Decimal
            ''' <summary>
            ''' Filled from the NoIdentificacion attribute.
            ''' </summary>
            Public Property Clave As String = String.Empty
            Public Property Unidad As String = String.Empty
            Public Property Descripcion As String = String.Empty
            Public Property ValorUnitario As Decimal
            Public Property Importe As Decimal
        End Class

        ''' <summary>
        ''' Lee el CFDI del archivo XML dado.
        ''' </summary>
        Public Shared Function Load(ByVal FileName As String) As CLS_CFDIDocumento
            Dim doc As New XmlDocument()
            ' The file is loaded whole; I/O and malformed-XML exceptions from XmlDocument are not
            ' caught.
            doc.Load(FileName)
            Dim root As XmlElement = doc.DocumentElement
            ' TipoComprobante is 1 for any value starting with "E" in either case ("E" or
            ' "egreso"); everything else, including an empty attribute, gives 0. FormaPago and
            ' MetodoPago try the newer name first.
            Dim cfdi As New CLS_CFDIDocumento With {
                .Version = Attr(root, "Version"), .Serie = AttrOrNothing(root, "Serie"), .Folio = Attr(root, "Folio"),
                .FormaPago = Attr(root, "FormaPago", "formaDePago"), .CondicionesDePago = Attr(root, "CondicionesDePago"),
                .MetodoDePago = Attr(root, "MetodoPago", "metodoDePago"), .MotivoDescuento = Attr(root, "motivoDescuento"),
                .Moneda = AttrOrNothing(root, "Moneda"), .TipoDeCambio = AttrOrNothing(root, "TipoCambio"),
                .Subtotal = Number(Attr(root, "SubTotal")), .Descuento = Number(Attr(root, "Descuento")), .Total = Number(Attr(root, "Total")),
                .TipoComprobante = If(Attr(root, "TipoDeComprobante").StartsWith("E", StringComparison.OrdinalIgnoreCase), 1, 0)}
            Dim fecha As DateTime
            ' Invariant culture keeps the ISO form (e.g. "2017-05-10T12:30:00") independent of the
            ' machine's locale.
            If DateTime.TryParse(Attr(root, "Fecha"), CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then cfdi.Fecha = fecha
            ' Only direct children of the root are examined; other nodes such as Complemento fall
            ' through the Select Case and are ignored.
            For Each e As XmlElement In root.ChildNodes.OfType(Of XmlElement)()
                Select Case e.LocalName
                    Case "Emisor" : cfdi.Emisor = ReadParte(e)
                    Case "Receptor" : cfdi.Receptor = ReadParte(e)
                    Case "Conceptos"
                        ' Only direct Concepto children are read, so nested nodes like a concept's
                        ' own Impuestos never reach the document totals.
                        For Each c As XmlElement In e.ChildNodes.OfType(Of XmlElement)().Where(Function(x) x.LocalName = "Concepto")
                            ' Unidad prefers "Unidad" and uses "ClaveUnidad" only when the first
                            ' is absent.
                            cfdi.Conceptos.Add(New Concepto With {.Cantidad = Number(Attr(c, "Cantidad")), .Clave = Attr(c, "NoIdentificacion"), .Unidad = Attr(c, "Unidad", "ClaveUnidad"),
                                                                  .Descripcion = Attr(c, "Descripcion"), .ValorUnitario = Number(Attr(c, "ValorUnitario")), .Importe = Number(Attr(c, "Importe"))})
                        Next
                    Case "Impuestos"
                        ' GetElementsByTagName("*") returns every descendant, so container nodes
                        ' such as Traslados are visited too, but only Traslado and Retencion
                        ' elements are kept.
                        For Each i As XmlElement In e.GetElementsByTagName("*").OfType(Of XmlElement)()
                            Dim tasa As String = Attr(i, "TasaOCuota")
                            ' TasaOCuota is a fraction and is scaled to percent: "0.160000" gives
                            ' 16; without it the older "tasa" is taken as already in percent,
                            ' "16.00" giving 16.
                            Dim impuesto As New Impuesto With {.Impuesto = ImpuestoClave(Attr(i, "Impuesto")), .Importe = Number(Attr(i, "Importe")),
                                                               .Tasa = If(tasa = String.Empty, Number(Attr(i, "tasa")), Number(tasa) * 100D)}
                            If i.LocalName = "Traslado" Then cfdi.Impuestos.Traslados.Add(impuesto)
                            If i.LocalName = "Retencion" Then cfdi.Impuestos.Retenciones.Add(impuesto)
                        Next
                End Select
            Next
            Return cfdi
        End Function

        ''' <summary>El emisor o receptor del nodo dado; sin nodo, uno vacío.</summary>
        Friend Shared Function ReadParte(ByVal e As XmlElement) As Parte
            ' A Nothing node gives an empty Parte, so callers can pass the result of a lookup that
            ' found nothing.
            If e Is Nothing Then Return New Parte()
            Dim parte As New Parte With {.Rfc = Attr(e, "Rfc"), .Nombre = Attr(e, "Nombre")}
            For Each d As XmlElement In e.ChildNodes.OfType(Of XmlElement)()
                ' An address is built for every child element from lowercase attribute names (case
                ' is ignored anyway) but is kept only for the two address node names; a repeated
                ' node leaves the last one read.
                Dim domicilio As New Domicilio With {.Calle = Attr(d, "calle"), .NoExterior = Attr(d, "noExterior"), .NoInterior = Attr(d, "noInterior"),
                                                     .Referencia = Attr(d, "referencia"), .Colonia = Attr(d, "colonia"), .Localidad = Attr(d, "localidad"),
                                                     .Municipio = Attr(d, "municipio"), .Estado = Attr(d, "estado"), .Pais = Attr(d, "pais"), .CodigoPostal = Attr(d, "codigoPostal")}
                If d.LocalName = "DomicilioFiscal" Then parte.DomicilioFiscal = domicilio
                If d.LocalName = "Domicilio" Then parte.Domicilio = domicilio
            Next
            Return parte
        End Function

        Private Shared Function ImpuestoClave(ByVal Impuesto As String) As Integer
            ' Accepts name or numeric code: "iva" or "002" give 1; any other value, "003" or an
            ' empty string included, gives 2.
            Select Case Impuesto.ToUpperInvariant()
                Case "ISR", "001" : Return 0
                Case "IVA", "002" : Return 1
                Case Else : Return 2
            End Select
        End Function

        Friend Shared Function Number(ByVal Value As String) As Decimal
            Dim d As Decimal
            ' On failure TryParse leaves d at 0, so "", Nothing or "abc" all give 0;
            ' NumberStyles.Number allows "1,234.50", giving 1234.50.
            Decimal.TryParse(Value, NumberStyles.Number, CultureInfo.InvariantCulture, d)
            Return d
        End Function

        Private Shared Function AttrOrNothing(ByVal e As XmlElement, ByVal Name As String) As String
            ' The first attribute whose local name matches ignoring case is taken, whatever its
            ' prefix.
            Dim a As XmlAttribute = e.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) String.Equals(x.LocalName, Name, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, Nothing, a.Value)
        End Function

        Private Shared Function Attr(ByVal e As XmlElement, ByVal ParamArray Names() As String) As String
            ' Names are tried in the order given and the first one present wins, even if its value
            ' is empty; with none present the result is String.Empty.
            Return If(Names.Select(Function(n) AttrOrNothing(e, n)).FirstOrDefault(Function(v) v IsNot Nothing), String.Empty)
        End Function

    End Class

End Namespace
