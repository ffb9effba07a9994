' Builds a CFDI from an operation with LINQ to XML and, when asked to stamp, turns it into a saved
' comprobante. Every public entry point goes through GenerarComprobante. It fills in the
' operation's series and document type, picks the version, date, certificate and folio, and has
' ArmarCfdi build the unsigned XML. It then either returns a preview or has CLS_ComprobanteBAL
' seal, stamp and save it. After the save the operation is marked generated in
' FACTURAK_OPERACIONES, and any addenda is appended to the stored XML and saved again.
Imports System.Globalization
Imports System.Xml
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Generación del CFDI de una operación: el XML (3.3 o 4.0, según la configuración general),
    ''' su sello con el certificado vigente, su timbrado en el PAC y su registro como comprobante.
    ''' </summary>
    ''' <remarks>
    ''' Los conceptos, importes e impuestos del XML salen de los conceptos de la operación (IVA
    ''' trasladado, IVA e ISR retenidos); el emisor, del RFC de la serie (o de la empresa), la razón
    ''' social de la empresa y el régimen fiscal de la configuración general.
    ''' </remarks>
    Partial Public Class CLS_OperacionBAL

        ''' <summary>
        ''' Local time with no zone or fractional seconds, as written into the Fecha attribute.
        ''' </summary>
        Private Const FechaCfdi As String = "yyyy-MM-ddTHH:mm:ss"
        ''' <summary>
        ''' Namespace of xsi:schemaLocation, declared on the root under the xsi prefix.
        ''' </summary>
        Private Const XsiNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"

#Region "Generar el comprobante"

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de la operación; devuelve el Id del
        ''' comprobante.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary(ByVal Operacion As CLS_OperacionInfo, Optional ByVal Addenda As CLS_AddendaInfo = Nothing) As Integer
            ' Only the Id of the stamped comprobante is returned; the operation itself is still
            ' updated by the call.
            Return CreateCfdWithLorvavexLibrary2(Operacion, Addenda).Id
        End Function

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de la operación, con la addenda dada, y marca
        ''' la operación generada; devuelve el comprobante guardado. Lanza una excepción con el motivo
        ''' cuando no se puede sellar o el PAC lo rechaza.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary2(ByVal Operacion As CLS_OperacionInfo, Optional ByVal Addenda As CLS_AddendaInfo = Nothing) As CLS_ComprobanteInfo
            ' No complement, no replaced CFDI, stamping on, not a payment.
            Return GenerarComprobante(Operacion, Addenda, Nothing, Nothing, True, False)
        End Function

        ''' <summary>
        ''' El comprobante de la operación sin sello ni timbre, para su vista previa; no se guarda ni
        ''' toma folio.
        ''' </summary>
        Public Function GetFakeComprobante(ByVal Operacion As CLS_OperacionInfo, ByVal Addenda As CLS_AddendaInfo) As CLS_ComprobanteInfo
            ' With Timbrar off, nothing is sealed, saved or consumed from the series.
            Return GenerarComprobante(Operacion, Addenda, Nothing, Nothing, False, False)
        End Function

        ''' <summary>
        ''' El comprobante de pago de la operación con el complemento de pagos dado, sin sello ni
        ''' timbre, para su vista previa; no se guarda ni toma folio.
        ''' </summary>
        Public Function GetFakeComprobantePrepago(ByVal Operacion As CLS_OperacionInfo, ByVal Pagos As XElement, ByVal Addenda As CLS_AddendaInfo) As CLS_ComprobanteInfo
            ' EsPago forces CFDI 4.0 and type P, and Pagos goes inside cfdi:Complemento.
            Return GenerarComprobante(Operacion, Addenda, Pagos, Nothing, False, True)
        End Function

        ''' <summary>
        ''' Arma el CFDI de la operación y, con Timbrar, toma su folio de la serie, lo sella, lo timbra,
        ''' lo guarda como comprobante y marca la operación generada. Con EsPago es un comprobante de
        ''' pago (tipo P, CFDI 4.0) con el complemento dado; ComprobanteRelacionado, cuando se da, es el
        ''' CFDI que sustituye (relación 04).
        ''' </summary>
        Friend Function GenerarComprobante(ByVal Operacion As CLS_OperacionInfo, ByVal Addenda As CLS_AddendaInfo, ByVal Complemento As XElement,
                                           ByVal ComprobanteRelacionado As CLS_ComprobanteInfo, ByVal Timbrar As Boolean, ByVal EsPago As Boolean) As CLS_ComprobanteInfo
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            ' Series and document type are loaded only when missing and are written back into
            ' Operacion, so the caller's object comes back filled in.
            If Operacion.Serie Is Nothing AndAlso Not String.IsNullOrEmpty(Operacion.FolioSerie) Then
                Operacion.Serie = New CLS_SerieBAL().GetSeriesBySerie(Operacion.FolioSerie)
            End If
            If Operacion.TipoComprobante Is Nothing AndAlso Operacion.Serie IsNot Nothing Then
                Operacion.TipoComprobante = New CLS_TipoComprobanteBAL().GetTipoComprobante(Operacion.Serie.OperationType)
            End If
            ' Payments carry a single fixed concept, so an operation without details is accepted
            ' only for them.
            If Operacion.Detalle.Count = 0 AndAlso Not EsPago Then
                Throw New InvalidOperationException("La operación no tiene conceptos que facturar.")
            End If

            ' With no stored configuration an empty one is used; unless its CFDVersion is v33 or
            ' v40, the version check below throws.
            Dim Config As CLS_GeneralConfigInfo = New CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL() With {.ConnectionString = ConnectionString}.LoadGeneralConfiguracion()
            If Config Is Nothing Then Config = New CLS_GeneralConfigInfo()
            Dim Version As String
            ' A payment is always 4.0 whatever the configuration says; any version other than 3.3
            ' or 4.0 is refused.
            If EsPago OrElse Config.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v40 Then
                Version = "4.0"
            ElseIf Config.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v33 Then
                Version = "3.3"
            Else
                Throw New NotSupportedException(String.Format("La versión de CFD {0} de la configuración general ya no se emite.", Config.CFDVersion))
            End If

            ' An unset InvoiceDate (the DateTime default, year 1), or any date up to year 2000, is
            ' replaced by the current time.
            Dim Fecha As DateTime = If(Operacion.InvoiceDate.Year > 2000, Operacion.InvoiceDate, DateTime.Now)
            ' The certificate is looked up only when stamping, using the same date that goes into
            ' the XML.
            Dim Certificado As CLS_CertificadoInfo = If(Timbrar, CLS_ComprobanteBAL.CertificadoVigente(Fecha), Nothing)
            Dim Folio As Integer = Operacion.FolioNumber
            ' An operation that already has a folio keeps it. Otherwise stamping consumes the next
            ' folio of the series, while a preview only shows Serie.NextFolio (0 without a series)
            ' and does not advance it. The folio is settled before ArmarCfdi because it is written
            ' into the XML.
            If Folio <= 0 Then Folio = If(Timbrar, TomarFolio(Operacion.Serie), CInt(If(Operacion.Serie Is Nothing, 0, Operacion.Serie.NextFolio)))

            Dim Documento As XDocument = ArmarCfdi(Operacion, Version, Config, Fecha, Folio, Complemento, ComprobanteRelacionado, EsPago)
            ' FolioSeries is read back from the built XML, so it is empty when Opcional left the
            ' Serie attribute out. Iva is the sum of the details' IvaImporte, not the amounts
            ' derived in ArmarCfdi.
            Dim Comprobante As New CLS_ComprobanteInfo With {
                .ComprobanteBookId = Operacion.BookId, .OperationId = Operacion.Id, .OperationBookId = Operacion.BookId,
                .OperationType = If(Operacion.Serie Is Nothing, 0, Operacion.Serie.OperationType),
                .SerieId = If(Operacion.Serie Is Nothing, 0, Operacion.Serie.Id),
                .FolioSeries = If(CStr(Documento.Root.Attribute("Serie")), String.Empty), .FolioNumber = Folio,
                .IDCliente = If(Operacion.Receptor Is Nothing, Operacion.IDCliente, Operacion.Receptor.Id),
                .Email = If(Operacion.Receptor Is Nothing, String.Empty, Operacion.Receptor.Email),
                .Version = Version, .InvoiceDate = Fecha,
                .Iva = Operacion.Detalle.Sum(Function(d) d.IvaImporte)}
            ' On the preview path, LeerTotales reads the totals, RFCs and receptor name from the
            ' unsigned XML, and the addenda is appended only to the returned XML.
            If Not Timbrar Then
                Comprobante.CFDXML = CLS_ComprobanteBAL.ToXml(Documento)
                Comprobante.OriginalString = CLS_ComprobanteBAL.CadenaOriginal(Documento.Root)
                LeerTotales(Documento.Root, Comprobante)
                If Addenda IsNot Nothing Then GetAddendaToCfd(Comprobante, Operacion, Addenda)
                Return Comprobante
            End If

            ' Sealing and stamping come before the first save, so a comprobante reaches the
            ' database only after it has been stamped.
            CLS_ComprobanteBAL.SellarYTimbrar(Documento, Comprobante, Certificado)
            Dim ComprobanteBAL As New CLS_ComprobanteBAL With {.ConnectionString = ConnectionString}
            ComprobanteBAL.Save(Comprobante)

            ' The operation is updated in memory with the folio, the new comprobante and its UUID.
            ' UpdateStatusGenerado writes these to FACTURAK_OPERACIONES only for an operation that
            ' has a database Id.
            Operacion.FolioNumber = Folio
            Operacion.CfdId = Comprobante.Id
            Operacion.CfdBookId = Comprobante.ComprobanteBookId
            Operacion.UUID = Comprobante.UUID
            Operacion.Version = Version
            Operacion.IsGenerated = True
            If Operacion.Id > 0 Then UpdateStatusGenerado(Operacion)
            ' La addenda va fuera del sello; se agrega ya guardado el comprobante timbrado.
            If Addenda IsNot Nothing Then
                GetAddendaToCfd(Comprobante, Operacion, Addenda)
                ' Saved again so that the stored XML includes the addenda.
                ComprobanteBAL.Save(Comprobante)
            End If
            Return Comprobante
        End Function

        ''' <summary>
        ''' Toma el siguiente folio de la serie (y lo avanza en FACTURAK_SERIES).
        ''' </summary>
        Private Function TomarFolio(ByVal Serie As CLS_SerieInfo) As Integer
            ' A missing series, or one without a positive Id, cannot supply a folio.
            If Serie Is Nothing OrElse Serie.Id <= 0 Then Throw New InvalidOperationException("La operación no tiene una serie de la cual tomar el folio.")
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' The increment and the read happen in one statement: with NextFolio 15 it stores
                ' 16 and returns 15.
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_SERIES SET NextFolio = NextFolio + 1 WHERE Id = @Id RETURNING NextFolio - 1", cn)
                    cmd.Parameters.AddWithValue("Id", Serie.Id)
                    Dim Folio As Object = cmd.ExecuteScalar()
                    ' No returned row means there is no series with that Id.
                    If Folio Is Nothing Then Throw New InvalidOperationException(String.Format("No existe la serie {0}.", Serie.Serie))
                    ' Keeps the in-memory series in step with the table: taking folio 15 leaves
                    ' NextFolio at 16.
                    Serie.NextFolio = Convert.ToInt64(Folio) + 1
                    Return Convert.ToInt32(Folio)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Elements are looked up in the root's own namespace, so the same code reads 3.3 and 4.0
        ''' documents. Amounts are parsed with the invariant culture because Importe2 wrote them
        ''' with a dot.
        ''' </summary>
        Private Shared Sub LeerTotales(ByVal Root As XElement, ByVal Comprobante As CLS_ComprobanteInfo)
            Dim cfdi As XNamespace = Root.Name.Namespace
            Dim Emisor As XElement = Root.Element(cfdi + "Emisor")
            Dim Receptor As XElement = Root.Element(cfdi + "Receptor")
            With Comprobante
                .SubTotal = Decimal.Parse(CStr(Root.Attribute("SubTotal")), CultureInfo.InvariantCulture)
                .Total = Decimal.Parse(CStr(Root.Attribute("Total")), CultureInfo.InvariantCulture)
                .Moneda = CStr(Root.Attribute("Moneda"))
                .EmisorRFC = CStr(Emisor.Attribute("Rfc"))
                .ReceptorRfc = CStr(Receptor.Attribute("Rfc"))
                .ReceptorName = If(CStr(Receptor.Attribute("Nombre")), String.Empty)
            End With
        End Sub

#End Region

#Region "XML del CFDI"

        ''' <summary>
        ''' El CFDI de la operación, sin sello, con sus nodos y atributos en el orden del esquema.
        ''' </summary>
        Private Function ArmarCfdi(ByVal Operacion As CLS_OperacionInfo, ByVal Version As String, ByVal Config As CLS_GeneralConfigInfo, ByVal Fecha As DateTime, ByVal Folio As Integer,
                                   ByVal Complemento As XElement, ByVal ComprobanteRelacionado As CLS_ComprobanteInfo, ByVal EsPago As Boolean) As XDocument
            ' The version picks the cfdi namespace and gates every 4.0-only attribute below:
            ' ObjetoImp, Exportacion, DomicilioFiscalReceptor, RegimenFiscalReceptor and Base in
            ' the summary Traslado.
            Dim v40 As Boolean = (Version = "4.0")
            Dim cfdi As XNamespace = If(v40, "http://www.sat.gob.mx/cfd/4", "http://www.sat.gob.mx/cfd/3")
            Dim xsi As XNamespace = XsiNamespace
            Dim Compania = New CLS_CompaniaBAL().GetCompaniaInfo()
            ' Without a loaded client, the receptor is built from the operation's RFC alone.
            Dim Receptor As CLS_ClienteInfo = If(Operacion.Receptor, New CLS_ClienteInfo With {.Rfc = Operacion.RFC})
            ' Postal code for LugarExpedicion comes from the issuing address, else the branch,
            ' else the general configuration.
            Dim LugarExpedicion As String = If(Operacion.ExpedidoEn IsNot Nothing AndAlso Operacion.ExpedidoEn.CodigoPostal <> String.Empty, Operacion.ExpedidoEn.CodigoPostal,
                                            If(Operacion.Sucursal IsNot Nothing AndAlso Operacion.Sucursal.CodigoPostal <> String.Empty, Operacion.Sucursal.CodigoPostal, Config.DireccionCodigoPostal))
            ' Payments use currency XXX; other documents default to MXN.
            Dim Moneda As String = If(EsPago, "XXX", If(String.IsNullOrEmpty(Operacion.Moneda), "MXN", Operacion.Moneda))
            Dim TipoCfd As TypeCFD = If(EsPago, TypeCFD.Pago, If(Operacion.TipoComprobante Is Nothing, TypeCFD.Ingreso, Operacion.TipoComprobante.TipoCfd))
            ' Egreso, Traslado and Pago map to E, T and P; anything else, including a missing
            ' document type, is issued as I.
            Dim TipoDeComprobante As String = If(TipoCfd = TypeCFD.Egreso, "E", If(TipoCfd = TypeCFD.Traslado, "T", If(TipoCfd = TypeCFD.Pago, "P", "I")))
            Dim ConImpuestos As Boolean = (TipoDeComprobante = "I" OrElse TipoDeComprobante = "E")
            ' These are the generic RFCs for the general public and for foreign receptors. With
            ' either one, the 4.0 receptor takes the expedition postal code and regime 616.
            Dim Generico As Boolean = (Receptor.Rfc = "XAXX010101000" OrElse Receptor.Rfc = "XEXX010101000")

            ' Conceptos e impuestos.
            Dim Conceptos As New XElement(cfdi + "Conceptos")
            ' One entry per concept with IVA, later grouped by rate for the document-level
            ' Traslados.
            Dim Traslados As New List(Of Tuple(Of Decimal, Decimal, Decimal)) ' tasa, base, importe
            ' Withheld totals keyed by tax code, 001 for ISR and 002 for IVA, summed over all
            ' concepts.
            Dim Retenciones As New Dictionary(Of String, Decimal)
            Dim SubTotal As Decimal = 0, Descuento As Decimal = 0
            If EsPago Then
                ' A payment document has one fixed concept with zero value; its amounts live in
                ' the complement.
                Conceptos.Add(New XElement(cfdi + "Concepto", New XAttribute("ClaveProdServ", "84111506"), New XAttribute("Cantidad", "1"), New XAttribute("ClaveUnidad", "ACT"),
                                           New XAttribute("Descripcion", "Pago"), New XAttribute("ValorUnitario", "0"), New XAttribute("Importe", "0"),
                                           If(v40, New XAttribute("ObjetoImp", "01"), Nothing)))
            End If
            For Each d As CLS_OperacionDetalleInfo In If(EsPago, New List(Of CLS_OperacionDetalleInfo), Operacion.Detalle)
                ' A stored Importe wins; otherwise it is quantity times unit value, e.g. 3 × 12.50
                ' gives 37.50.
                Dim Importe As Decimal = If(d.Importe <> 0, d.Importe, Math.Round(d.Cantidad * d.ValorUnitario, 2))
                ' Taxes are computed on the amount after discount: Importe 100 with a discount of
                ' 10 gives Base 90.
                Dim Base As Decimal = Importe - d.DescuentoImporte
                SubTotal += Importe
                Descuento += d.DescuentoImporte
                Dim Impuestos As New XElement(cfdi + "Impuestos")
                If ConImpuestos AndAlso (d.IvaPorciento <> 0 OrElse d.IvaImporte <> 0) Then
                    ' An IvaPorciento over 1 is a percentage (16 becomes 0.16), and up to 1 it is
                    ' already a fraction (0.16 stays). At 0 the rate is derived from the amount:
                    ' IvaImporte 14.40 on Base 90 gives 0.16.
                    Dim Tasa As Decimal = If(d.IvaPorciento > 1, d.IvaPorciento / 100D, If(d.IvaPorciento > 0, d.IvaPorciento, Math.Round(d.IvaImporte / Base, 6)))
                    ' A stored IVA amount wins; otherwise it is Base times rate, e.g. 90 × 0.16 =
                    ' 14.40.
                    Dim Iva As Decimal = If(d.IvaImporte <> 0, d.IvaImporte, Math.Round(Base * Tasa, 2))
                    Traslados.Add(Tuple.Create(Tasa, Base, Iva))
                    Impuestos.Add(New XElement(cfdi + "Traslados", New XElement(cfdi + "Traslado", New XAttribute("Base", Importe2(Base)), New XAttribute("Impuesto", "002"),
                                                                                New XAttribute("TipoFactor", "Tasa"), New XAttribute("TasaOCuota", Tasa.ToString("0.000000", CultureInfo.InvariantCulture)),
                                                                                New XAttribute("Importe", Importe2(Iva)))))
                End If
                Dim RetencionesConcepto As New XElement(cfdi + "Retenciones")
                For Each Retencion In {Tuple.Create("001", d.ISRRetImporte), Tuple.Create("002", d.IVARetImporte)}
                    ' A withholding is skipped on documents without taxes, when its amount is
                    ' zero, and when Base is zero, which would leave no rate to compute.
                    If Not ConImpuestos OrElse Retencion.Item2 = 0 OrElse Base = 0 Then Continue For
                    ' The rate is worked back from the amount: 9.60 withheld on Base 90 gives
                    ' 0.106667.
                    RetencionesConcepto.Add(New XElement(cfdi + "Retencion", New XAttribute("Base", Importe2(Base)), New XAttribute("Impuesto", Retencion.Item1), New XAttribute("TipoFactor", "Tasa"),
                                                         New XAttribute("TasaOCuota", Math.Round(Retencion.Item2 / Base, 6).ToString("0.000000", CultureInfo.InvariantCulture)),
                                                         New XAttribute("Importe", Importe2(Retencion.Item2))))
                    ' Adds to the running total for this tax code, starting from 0 the first time.
                    Retenciones(Retencion.Item1) = If(Retenciones.ContainsKey(Retencion.Item1), Retenciones(Retencion.Item1), 0D) + Retencion.Item2
                Next
                If RetencionesConcepto.HasElements Then Impuestos.Add(RetencionesConcepto)
                ' Attributes follow the schema order. Opcional and the If(..., Nothing) parts drop
                ' absent attributes because LINQ to XML ignores Nothing content. ObjetoImp is 02
                ' only when the concept ended up with tax nodes.
                Conceptos.Add(New XElement(cfdi + "Concepto",
                                           New XAttribute("ClaveProdServ", If(String.IsNullOrEmpty(d.ClaveProdServ), "01010101", d.ClaveProdServ)),
                                           Opcional("NoIdentificacion", If(String.IsNullOrEmpty(d.Identificacion), d.Codigo, d.Identificacion)),
                                           New XAttribute("Cantidad", d.Cantidad.ToString("0.######", CultureInfo.InvariantCulture)),
                                           New XAttribute("ClaveUnidad", If(String.IsNullOrEmpty(d.ClaveUnidad), "H87", d.ClaveUnidad)),
                                           Opcional("Unidad", d.Unidades),
                                           New XAttribute("Descripcion", d.Descripcion),
                                           New XAttribute("ValorUnitario", d.ValorUnitario.ToString("0.00####", CultureInfo.InvariantCulture)),
                                           New XAttribute("Importe", Importe2(Importe)),
                                           If(d.DescuentoImporte <> 0, New XAttribute("Descuento", Importe2(d.DescuentoImporte)), Nothing),
                                           If(v40, New XAttribute("ObjetoImp", If(Impuestos.HasElements, "02", "01")), Nothing),
                                           If(Impuestos.HasElements, Impuestos, Nothing)))
            Next
            ' Total = SubTotal − Descuento + transferred − withheld, e.g. 100 − 10 + 14.40 − 0 =
            ' 104.40.
            Dim TotalTrasladados As Decimal = Traslados.Sum(Function(t) t.Item3)
            Dim TotalRetenidos As Decimal = Retenciones.Values.Sum()
            Dim Total As Decimal = SubTotal - Descuento + TotalTrasladados - TotalRetenidos

            ' Payments write SubTotal and Total as 0 and leave out FormaPago, CondicionesDePago
            ' and MetodoPago. TipoCambio appears only for a foreign currency with a non-zero
            ' Paridad.
            Dim Root As New XElement(cfdi + "Comprobante",
                New XAttribute(XNamespace.Xmlns + "cfdi", cfdi.NamespaceName),
                New XAttribute(XNamespace.Xmlns + "xsi", XsiNamespace),
                New XAttribute(xsi + "schemaLocation", If(v40, "http://www.sat.gob.mx/cfd/4 http://www.sat.gob.mx/sitio_internet/cfd/4/cfdv40.xsd",
                                                                "http://www.sat.gob.mx/cfd/3 http://www.sat.gob.mx/sitio_internet/cfd/3/cfdv33.xsd")),
                New XAttribute("Version", Version),
                Opcional("Serie", If(Operacion.Serie Is Nothing, Operacion.FolioSerie, Operacion.Serie.Serie).Trim()),
                New XAttribute("Folio", Folio.ToString(CultureInfo.InvariantCulture)),
                New XAttribute("Fecha", Fecha.ToString(FechaCfdi, CultureInfo.InvariantCulture)),
                If(EsPago, Nothing, Opcional("FormaPago", Operacion.FormaPago)),
                If(EsPago, Nothing, Opcional("CondicionesDePago", Operacion.CondicionesPago)),
                New XAttribute("SubTotal", If(EsPago, "0", Importe2(SubTotal))),
                If(Descuento <> 0, New XAttribute("Descuento", Importe2(Descuento)), Nothing),
                New XAttribute("Moneda", Moneda),
                If(Moneda <> "MXN" AndAlso Moneda <> "XXX" AndAlso Operacion.Paridad <> 0, New XAttribute("TipoCambio", Operacion.Paridad.ToString("0.######", CultureInfo.InvariantCulture)), Nothing),
                New XAttribute("Total", If(EsPago, "0", Importe2(Total))),
                New XAttribute("TipoDeComprobante", TipoDeComprobante),
                If(v40, New XAttribute("Exportacion", "01"), Nothing),
                If(EsPago, Nothing, Opcional("MetodoPago", Operacion.MetodoPago)),
                New XAttribute("LugarExpedicion", LugarExpedicion))

            ' Relacionados: el de la operación y, en un pago, el CFDI que sustituye.
            Dim Relaciones As New List(Of Tuple(Of String, String))
            ' UUIDCFDIRelacionado may hold several UUIDs separated by commas, semicolons or
            ' spaces, and each one gets the operation's relation type.
            If Not String.IsNullOrWhiteSpace(Operacion.TipoRelacionCFDIRelacionado) Then
                For Each uuid As String In If(Operacion.UUIDCFDIRelacionado, String.Empty).Split({","c, ";"c, " "c}, StringSplitOptions.RemoveEmptyEntries)
                    Relaciones.Add(Tuple.Create(Operacion.TipoRelacionCFDIRelacionado.Trim(), uuid))
                Next
            End If
            ' A replaced CFDI is added under relation 04.
            If ComprobanteRelacionado IsNot Nothing AndAlso Not String.IsNullOrEmpty(ComprobanteRelacionado.UUID) Then
                Relaciones.Add(Tuple.Create("04", ComprobanteRelacionado.UUID))
            End If
            ' UUIDs are grouped into one CfdiRelacionados node per relation type. Version 3.3
            ' allows a single such node, so there only the first group is written.
            For Each Grupo In Relaciones.GroupBy(Function(r) r.Item1)
                Root.Add(New XElement(cfdi + "CfdiRelacionados", New XAttribute("TipoRelacion", Grupo.Key),
                                      Grupo.Select(Function(r) New XElement(cfdi + "CfdiRelacionado", New XAttribute("UUID", r.Item2)))))
                If Not v40 Then Exit For
            Next

            ' The issuer RFC comes from the series when it has one, otherwise from the company.
            Root.Add(New XElement(cfdi + "Emisor",
                                  New XAttribute("Rfc", If(Operacion.Serie IsNot Nothing AndAlso Operacion.Serie.Rfc <> String.Empty, Operacion.Serie.Rfc, Compania.Rfc)),
                                  Opcional("Nombre", Compania.RazonSocial),
                                  New XAttribute("RegimenFiscal", Config.RegimenFiscal)))
            ' UsoCFDI for payments is CP01 (4.0) or P01 (3.3); otherwise it is the operation's,
            ' else the client's, else G03.
            Root.Add(New XElement(cfdi + "Receptor",
                                  New XAttribute("Rfc", Receptor.Rfc),
                                  Opcional("Nombre", Receptor.RazonSocial),
                                  If(v40, New XAttribute("DomicilioFiscalReceptor", If(Generico, LugarExpedicion, Receptor.DomicilioFical.CodigoPostal)), Nothing),
                                  Opcional("ResidenciaFiscal", Operacion.ResidenciaFiscal),
                                  Opcional("NumRegIdTrib", Operacion.NumRegIdTrib),
                                  If(v40 AndAlso Generico, New XAttribute("RegimenFiscalReceptor", "616"), Nothing),
                                  New XAttribute("UsoCFDI", If(EsPago, If(v40, "CP01", "P01"),
                                                               If(Not String.IsNullOrEmpty(Operacion.UsoCFDI), Operacion.UsoCFDI, If(String.IsNullOrEmpty(Receptor.UsoCFDI), "G03", Receptor.UsoCFDI))))))
            Root.Add(Conceptos)
            ' The summary Impuestos node is written only when some concept had IVA or a
            ' withholding. Retentions are ordered by tax code and transfers are grouped by rate,
            ' so two concepts at 0.16 become one Traslado with their bases and amounts summed.
            If Traslados.Count > 0 OrElse Retenciones.Count > 0 Then
                Root.Add(New XElement(cfdi + "Impuestos",
                                      If(Retenciones.Count > 0, New XAttribute("TotalImpuestosRetenidos", Importe2(TotalRetenidos)), Nothing),
                                      If(Traslados.Count > 0, New XAttribute("TotalImpuestosTrasladados", Importe2(TotalTrasladados)), Nothing),
                                      If(Retenciones.Count > 0, New XElement(cfdi + "Retenciones", Retenciones.OrderBy(Function(r) r.Key).Select(
                                          Function(r) New XElement(cfdi + "Retencion", New XAttribute("Impuesto", r.Key), New XAttribute("Importe", Importe2(r.Value))))), Nothing),
                                      If(Traslados.Count > 0, New XElement(cfdi + "Traslados", Traslados.GroupBy(Function(t) t.Item1).Select(
                                          Function(g) New XElement(cfdi + "Traslado",
                                                                   If(v40, New XAttribute("Base", Importe2(g.Sum(Function(t) t.Item2))), Nothing),
                                                                   New XAttribute("Impuesto", "002"), New XAttribute("TipoFactor", "Tasa"),
                                                                   New XAttribute("TasaOCuota", g.Key.ToString("0.000000", CultureInfo.InvariantCulture)),
                                                                   New XAttribute("Importe", Importe2(g.Sum(Function(t) t.Item3)))))), Nothing)))
            End If
            ' The complement goes last, after the summary taxes.
            If Complemento IsNot Nothing Then Root.Add(New XElement(cfdi + "Complemento", Complemento))
            Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing), Root)
        End Function

        ''' <summary>
        ''' Two decimals, rounded half away from zero, with a dot: 2.345 becomes "2.35" and 14.4
        ''' becomes "14.40".
        ''' </summary>
        Private Shared Function Importe2(ByVal Valor As Decimal) As String
            Return Math.Round(Valor, 2, MidpointRounding.AwayFromZero).ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' El atributo con su valor sin espacios al inicio ni al final, o Nothing cuando está vacío.
        ''' </summary>
        Private Shared Function Opcional(ByVal Nombre As String, ByVal Valor As String) As XAttribute
            ' Empty or blank values give Nothing, which the XElement constructors skip, so the
            ' attribute is left out.
            If String.IsNullOrWhiteSpace(Valor) Then Return Nothing
            Return New XAttribute(Nombre, Valor.Trim())
        End Function

#End Region

#Region "Addenda y estado"

        ''' <summary>
        ''' Agrega al XML del comprobante (fuera del sello, después del timbre) la addenda capturada
        ''' para la operación en el libro de la addenda: en cfdi:Addenda, un elemento con el nombre del
        ''' libro por cada documento de la operación (BookId y OperacionId de la operación), con sus
        ''' campos llenos como atributos.
        ''' </summary>
        Public Sub GetAddendaToCfd(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Operacion As CLS_OperacionInfo, ByVal AddendaInfo As CLS_AddendaInfo)
            ' There is nothing to do without an addenda, a comprobante or its XML. The same holds
            ' below when the addenda book has no header table or no rows for the operation.
            If ComprobanteInfo Is Nothing OrElse AddendaInfo Is Nothing OrElse String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then Return
            Dim Libro = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(AddendaInfo.AddendaBookId)
            If Libro Is Nothing OrElse String.IsNullOrEmpty(Libro.HeaderTableName) Then Return
            ' Rows are matched on the operation's BookId and Id, or on the comprobante's operation
            ' fields when no operation is given.
            Dim Documentos As DataTable = Query(String.Format("SELECT * FROM {0} WHERE BookId = @BookId AND OperacionId = @OperacionId", Libro.HeaderTableName),
                                                New NpgsqlParameter("BookId", If(Operacion Is Nothing, ComprobanteInfo.OperationBookId, Operacion.BookId)),
                                                New NpgsqlParameter("OperacionId", If(Operacion Is Nothing, ComprobanteInfo.OperationId, Operacion.Id)))
            If Documentos.Rows.Count = 0 Then Return
            Dim Documento As XDocument = XDocument.Parse(ComprobanteInfo.CFDXML.Trim())
            Dim cfdi As XNamespace = Documento.Root.Name.Namespace
            ' An existing cfdi:Addenda is reused, so calling this again appends more elements to
            ' it instead of creating a second node.
            Dim Nodo As XElement = Documento.Root.Element(cfdi + "Addenda")
            If Nodo Is Nothing Then
                Nodo = New XElement(cfdi + "Addenda")
                Documento.Root.Add(Nodo)
            End If
            For Each Row As DataRow In Documentos.Rows
                ' EncodeLocalName turns the book and column names into valid XML names. Null
                ' columns and the key columns hdrid, bookid and operacionid are left out, and
                ' values are written with the invariant culture.
                Nodo.Add(New XElement(XmlConvert.EncodeLocalName(Libro.Name),
                                      Documentos.Columns.Cast(Of DataColumn)().
                                          Where(Function(c) Not IsDBNull(Row(c)) AndAlso Array.IndexOf({"hdrid", "bookid", "operacionid"}, c.ColumnName.ToLowerInvariant()) < 0).
                                          Select(Function(c) New XAttribute(XmlConvert.EncodeLocalName(c.ColumnName), Convert.ToString(Row(c), CultureInfo.InvariantCulture)))))
            Next
            ' Only the XML in memory changes; saving it is up to the caller, as GenerarComprobante
            ' does.
            ComprobanteInfo.CFDXML = CLS_ComprobanteBAL.ToXml(Documento)
        End Sub

        ''' <summary>
        ''' Guarda en la operación su estado de generada y el comprobante que se generó de ella
        ''' (IsGenerated, CfdId, CfdBookId, folio y UUID); devuelve los renglones cambiados.
        ''' </summary>
        Public Function UpdateStatusGenerado(ByVal Operacion As CLS_OperacionInfo) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' The row is matched on both Id and BookId, and the returned count is 0 when no
                ' operation matches.
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_OPERACIONES SET IsGenerated = @IsGenerated, CfdId = @CfdId, CfdBookId = @CfdBookId, " &
                                               "FolioNumber = @FolioNumber, UUID = @UUID WHERE Id = @Id AND BookId = @BookId", cn)
                    cmd.Parameters.AddWithValue("IsGenerated", Operacion.IsGenerated)
                    cmd.Parameters.AddWithValue("CfdId", Operacion.CfdId)
                    cmd.Parameters.AddWithValue("CfdBookId", Operacion.CfdBookId)
                    cmd.Parameters.AddWithValue("FolioNumber", Operacion.FolioNumber)
                    ' A null UUID is written as an empty string.
                    cmd.Parameters.AddWithValue("UUID", If(Operacion.UUID, String.Empty))
                    cmd.Parameters.AddWithValue("Id", Operacion.Id)
                    cmd.Parameters.AddWithValue("BookId", Operacion.BookId)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

#End Region

    End Class

End Namespace
