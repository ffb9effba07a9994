' Stand-in for the PAC (proveedor autorizado de certificación): the stamping, cancellation and
' status service of the CFDI, which is not here. Written from the program's callers
' (CLS_ComprobanteBAL.Cfdi.vb); it does the work itself on this machine:
' - Timbrar checks the CFDI it receives (well-formed, a cfdi:Comprobante 3.3 or 4.0 or a
'   retenciones:Retenciones 2.0 (withholdings: FechaExp, Emisor RfcE, Receptor/Nacional RfcR,
'   Totales MontoTotOperacion), not yet
'   stamped, sealed, the certificate inside it is the one NoCertificado names and belongs to the
'   Emisor's RFC, the Sello verifies against that certificate over the original string) and refuses
'   with the reason otherwise (PACException). It then adds the tfd:TimbreFiscalDigital 1.1
'   complement: a new UUID, FechaTimbrado, its own NoCertificadoSAT and a SelloSAT made with its
'   own test key (pac.cer / pac.key beside this file, a self-made certificate, not the SAT's).
' - Cancelar and ConsultarEstado answer from the record it keeps of what it stamped; a UUID it
'   never stamped is refused.
'
' Records (the folder given to the constructor, the program's setting PACDirectory), read by the
' validation service stand-in (stubs/FacturakService) too:
'   <UUID>.xml  the stamped CFDI, UTF-8.
'   <UUID>.txt  its status, UTF-8, one "Name=Value" line each, in this order:
'                 UUID=<UUID, upper case, as in the file name>
'                 Estado=Vigente | Cancelado
'                 RfcEmisor=<Emisor Rfc>
'                 RfcReceptor=<Receptor Rfc>
'                 Total=<Total attribute of the CFDI, as written>
'                 FechaTimbrado=<yyyy-MM-ddTHH:mm:ss>
'                 FechaCancelacion=<yyyy-MM-ddTHH:mm:ss, empty while Vigente>
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.Security

Namespace PAC

    ''' <summary>
    ''' The PAC refused the request; Message is the reason.
    ''' </summary>
    Public Class PACException
        Inherits Exception

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Stamping, cancellation and status of CFDI (see the top of this file).
    ''' </summary>
    Public Class ServicioTimbrado

        Public Const RfcProvCertif As String = "PAC010101AA1"
        Public Const NoCertificadoSAT As String = "30001000000599000001"
        Private Const TfdNamespace As String = "http://www.sat.gob.mx/TimbreFiscalDigital"
        Private Const RetencionesNamespace As String = "http://www.sat.gob.mx/esquemas/retencionpago/2"
        Private Const XsiNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"
        Private Const FechaFormato As String = "yyyy-MM-ddTHH:mm:ss"

        Private ReadOnly _directorio As String

        Public Sub New(ByVal Directorio As String)
            If String.IsNullOrWhiteSpace(Directorio) Then Throw New ArgumentException("Falta la carpeta de registros del PAC (PACDirectory).")
            _directorio = Directorio
            Directory.CreateDirectory(_directorio)
        End Sub

#Region "Timbrado"

        ''' <summary>
        ''' Checks the sealed CFDI and returns it stamped; keeps the record of the stamp.
        ''' </summary>
        Public Function Timbrar(ByVal CfdiXml As String) As String
            Dim doc As XDocument
            Try
                doc = XDocument.Parse(If(CfdiXml, String.Empty).Trim())
            Catch ex As XmlException
                Throw New PACException("El CFDI no es un XML bien formado: " & ex.Message)
            End Try
            Dim root As XElement = doc.Root
            Dim cfdi As XNamespace = root.Name.Namespace
            ' A CFDI of withholdings (Retenciones 2.0) names its date, RFCs and total otherwise.
            Dim retencion As Boolean = root.Name.LocalName = "Retenciones" AndAlso cfdi = RetencionesNamespace
            If Not retencion AndAlso (root.Name.LocalName <> "Comprobante" OrElse (cfdi <> "http://www.sat.gob.mx/cfd/3" AndAlso cfdi <> "http://www.sat.gob.mx/cfd/4")) Then
                Throw New PACException("El XML no es un CFDI 3.3 o 4.0.")
            End If
            If root.Descendants().Any(Function(e) e.Name.LocalName = "TimbreFiscalDigital") Then
                Throw New PACException("El CFDI ya está timbrado.")
            End If
            Dim sello As String = CStr(root.Attribute("Sello"))
            Dim certificado As String = CStr(root.Attribute("Certificado"))
            Dim noCertificado As String = CStr(root.Attribute("NoCertificado"))
            If String.IsNullOrEmpty(certificado) OrElse String.IsNullOrEmpty(noCertificado) Then
                Throw New PACException("El CFDI no trae el certificado del emisor.")
            End If
            If String.IsNullOrEmpty(sello) Then Throw New PACException("El CFDI no está sellado.")

            Dim cert As X509Certificate2
            Try
                cert = New X509Certificate2(Convert.FromBase64String(certificado))
            Catch ex As Exception
                Throw New PACException("El certificado del CFDI no es válido.")
            End Try
            If NumeroCertificado(cert) <> noCertificado Then
                Throw New PACException("El NoCertificado no corresponde al certificado del CFDI.")
            End If
            Dim emisor As XElement = root.Element(cfdi + "Emisor")
            Dim rfcEmisor As String = If(emisor Is Nothing, String.Empty, CStr(emisor.Attribute(If(retencion, "RfcE", "Rfc"))))
            If Not cert.Subject.Contains(rfcEmisor) OrElse String.IsNullOrEmpty(rfcEmisor) Then
                Throw New PACException("El certificado no corresponde al RFC del emisor.")
            End If
            Dim fecha As DateTime
            If Not DateTime.TryParseExact(CStr(root.Attribute(If(retencion, "FechaExp", "Fecha"))), FechaFormato, CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then
                Throw New PACException("La Fecha del CFDI no es válida.")
            End If
            If fecha < cert.NotBefore OrElse fecha > cert.NotAfter Then
                Throw New PACException("El certificado no estaba vigente en la fecha del CFDI.")
            End If

            Dim verifier As ISigner = SignerUtilities.GetSigner("SHA256withRSA")
            verifier.Init(False, DotNetUtilities.FromX509Certificate(cert).GetPublicKey())
            Dim cadena As Byte() = Encoding.UTF8.GetBytes(CadenaOriginal(root))
            verifier.BlockUpdate(cadena, 0, cadena.Length)
            Dim firma As Byte()
            Try
                firma = Convert.FromBase64String(sello)
            Catch ex As FormatException
                Throw New PACException("El sello del CFDI no es válido.")
            End Try
            If Not verifier.VerifySignature(firma) Then
                Throw New PACException("El sello del CFDI no corresponde a su cadena original y certificado.")
            End If

            ' The stamp.
            Dim uuid As String = Guid.NewGuid().ToString().ToUpperInvariant()
            Dim fechaTimbrado As String = DateTime.Now.ToString(FechaFormato, CultureInfo.InvariantCulture)
            Dim tfd As XNamespace = TfdNamespace
            Dim xsi As XNamespace = XsiNamespace
            Dim timbre As New XElement(tfd + "TimbreFiscalDigital",
                                       New XAttribute(XNamespace.Xmlns + "tfd", TfdNamespace),
                                       New XAttribute(xsi + "schemaLocation", "http://www.sat.gob.mx/TimbreFiscalDigital http://www.sat.gob.mx/sitio_internet/cfd/TimbreFiscalDigital/TimbreFiscalDigitalv11.xsd"),
                                       New XAttribute("Version", "1.1"),
                                       New XAttribute("UUID", uuid),
                                       New XAttribute("FechaTimbrado", fechaTimbrado),
                                       New XAttribute("RfcProvCertif", RfcProvCertif),
                                       New XAttribute("SelloCFD", sello),
                                       New XAttribute("NoCertificadoSAT", NoCertificadoSAT))
            Dim cadenaTimbre As String = String.Format("||1.1|{0}|{1}|{2}|{3}|{4}||", uuid, fechaTimbrado, RfcProvCertif, sello, NoCertificadoSAT)
            timbre.Add(New XAttribute("SelloSAT", Firmar(cadenaTimbre)))

            Dim complemento As XElement = root.Element(cfdi + "Complemento")
            If complemento Is Nothing Then
                complemento = New XElement(cfdi + "Complemento")
                Dim addenda As XElement = root.Element(cfdi + "Addenda")
                If addenda Is Nothing Then root.Add(complemento) Else addenda.AddBeforeSelf(complemento)
            End If
            complemento.Add(timbre)

            Dim receptor As XElement = root.Element(cfdi + "Receptor")
            Dim rfcReceptor As String = If(receptor Is Nothing, String.Empty, CStr(receptor.Attribute("Rfc")))
            Dim total As String = CStr(root.Attribute("Total"))
            If retencion Then
                Dim nacional As XElement = If(receptor Is Nothing, Nothing, receptor.Element(cfdi + "Nacional"))
                rfcReceptor = If(nacional Is Nothing, String.Empty, CStr(nacional.Attribute("RfcR")))
                total = CStr(root.Element(cfdi + "Totales")?.Attribute("MontoTotOperacion"))
            End If
            Dim timbrado As String = ToXml(doc)
            File.WriteAllText(RutaXml(uuid), timbrado, New UTF8Encoding(False))
            GuardarRegistro(New Registro With {.UUID = uuid, .Estado = "Vigente", .RfcEmisor = rfcEmisor, .RfcReceptor = rfcReceptor,
                                               .Total = total, .FechaTimbrado = fechaTimbrado, .FechaCancelacion = String.Empty})
            Return timbrado
        End Function

        ''' <summary>
        ''' Original string of the CFDI: "||" and the values of its attributes joined with "|", in
        ''' document order (the order of the schema), nodes and complements included, without the
        ''' Sello and Certificado of the Comprobante, the stamp and the Addenda, each value trimmed and
        ''' its inner whitespace collapsed.
        ''' </summary>
        Private Shared Function CadenaOriginal(ByVal Root As XElement) As String
            Dim valores As New List(Of String)
            AgregarValores(Root, Root, valores)
            Return "||" & String.Join("|", valores) & "||"
        End Function

        Private Shared Sub AgregarValores(ByVal Element As XElement, ByVal Root As XElement, ByVal Valores As List(Of String))
            For Each a As XAttribute In Element.Attributes()
                If a.IsNamespaceDeclaration OrElse a.Name.Namespace = XsiNamespace Then Continue For
                If Element Is Root AndAlso (a.Name.LocalName = "Sello" OrElse a.Name.LocalName = "Certificado") Then Continue For
                Dim valor As String = String.Join(" ", a.Value.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries))
                If valor.Length > 0 Then Valores.Add(valor)
            Next
            For Each child As XElement In Element.Elements()
                If child.Name.LocalName = "Addenda" OrElse child.Name.LocalName = "TimbreFiscalDigital" Then Continue For
                AgregarValores(child, Root, Valores)
            Next
        End Sub

        ''' <summary>
        ''' The SAT's certificate number: its serial number holds the 20 digits as ASCII text.
        ''' </summary>
        Private Shared Function NumeroCertificado(ByVal Cert As X509Certificate2) As String
            Dim hex As String = Cert.SerialNumber
            Dim sb As New StringBuilder()
            For i As Integer = 0 To hex.Length - 2 Step 2
                sb.Append(ChrW(Convert.ToInt32(hex.Substring(i, 2), 16)))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' SHA-256 RSA signature, in base 64, with the PAC's test key.
        ''' </summary>
        Private Shared Function Firmar(ByVal Cadena As String) As String
            Dim llave As AsymmetricKeyParameter
            Using s As Stream = GetType(ServicioTimbrado).Assembly.GetManifestResourceStream("PAC.pac.key")
                Using ms As New MemoryStream()
                    s.CopyTo(ms)
                    llave = PrivateKeyFactory.CreateKey(ms.ToArray())
                End Using
            End Using
            Dim signer As ISigner = SignerUtilities.GetSigner("SHA256withRSA")
            signer.Init(True, llave)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(Cadena)
            signer.BlockUpdate(bytes, 0, bytes.Length)
            Return Convert.ToBase64String(signer.GenerateSignature())
        End Function

        Private Shared Function ToXml(ByVal Doc As XDocument) As String
            Using sw As New Utf8StringWriter()
                Doc.Save(sw, SaveOptions.DisableFormatting)
                Return sw.ToString()
            End Using
        End Function

        Private Class Utf8StringWriter
            Inherits StringWriter

            Public Overrides ReadOnly Property Encoding As Encoding
                Get
                    Return New UTF8Encoding(False)
                End Get
            End Property

        End Class

#End Region

#Region "Cancelación y estado"

        ''' <summary>
        ''' Cancels a CFDI this PAC stamped for the issuer; returns the acknowledgement (acuse) XML.
        ''' A CFDI already cancelled answers the acuse again with EstatusUUID 202.
        ''' </summary>
        Public Function Cancelar(ByVal RfcEmisor As String, ByVal UUID As String, ByVal Motivo As String, ByVal FolioSustitucion As String) As String
            Dim r As Registro = LeerRegistro(UUID)
            If r Is Nothing Then Throw New PACException(String.Format("El UUID {0} no fue timbrado por este PAC.", UUID))
            If Not String.Equals(r.RfcEmisor, If(RfcEmisor, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase) Then
                Throw New PACException(String.Format("El UUID {0} no pertenece al emisor {1}.", UUID, RfcEmisor))
            End If
            If String.IsNullOrWhiteSpace(Motivo) Then Throw New PACException("Falta el motivo de la cancelación.")
            If Motivo = "01" AndAlso String.IsNullOrWhiteSpace(FolioSustitucion) Then
                Throw New PACException("El motivo 01 requiere el folio fiscal que sustituye al cancelado.")
            End If
            Dim estatus As String = "201"
            If r.Estado = "Cancelado" Then
                estatus = "202"
            Else
                r.Estado = "Cancelado"
                r.FechaCancelacion = DateTime.Now.ToString(FechaFormato, CultureInfo.InvariantCulture)
                GuardarRegistro(r)
            End If
            Return New XElement("Acuse",
                                New XAttribute("Fecha", r.FechaCancelacion),
                                New XAttribute("RfcEmisor", r.RfcEmisor),
                                New XElement("Folios",
                                             New XElement("UUID", r.UUID),
                                             New XElement("EstatusUUID", estatus),
                                             New XElement("Motivo", Motivo))).ToString(SaveOptions.DisableFormatting)
        End Function

        ''' <summary>
        ''' Status of a CFDI as the SAT's query answers it: "Vigente" or "Cancelado" from the record;
        ''' "No Encontrado" when this PAC never stamped it or the RFCs or the total do not match.
        ''' </summary>
        Public Function ConsultarEstado(ByVal RfcEmisor As String, ByVal RfcReceptor As String, ByVal Total As Decimal, ByVal UUID As String) As String
            Dim r As Registro = LeerRegistro(UUID)
            If r Is Nothing Then Return "No Encontrado"
            Dim totalRegistro As Decimal
            Decimal.TryParse(r.Total, NumberStyles.Number, CultureInfo.InvariantCulture, totalRegistro)
            If Not String.Equals(r.RfcEmisor, If(RfcEmisor, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase) OrElse
               Not String.Equals(r.RfcReceptor, If(RfcReceptor, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase) OrElse
               Math.Abs(totalRegistro - Total) > 0.01D Then
                Return "No Encontrado"
            End If
            Return r.Estado
        End Function

        Private Class Registro
            Public UUID, Estado, RfcEmisor, RfcReceptor, Total, FechaTimbrado, FechaCancelacion As String
        End Class

        Private Function RutaXml(ByVal UUID As String) As String
            Return Path.Combine(_directorio, UUID.ToUpperInvariant() & ".xml")
        End Function

        Private Function RutaRegistro(ByVal UUID As String) As String
            Return Path.Combine(_directorio, UUID.ToUpperInvariant() & ".txt")
        End Function

        Private Function LeerRegistro(ByVal UUID As String) As Registro
            If String.IsNullOrWhiteSpace(UUID) OrElse UUID.Trim().IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return Nothing
            Dim ruta As String = RutaRegistro(UUID.Trim())
            If Not File.Exists(ruta) Then Return Nothing
            Dim valores As Dictionary(Of String, String) = File.ReadAllLines(ruta, Encoding.UTF8).
                Where(Function(l) l.Contains("=")).
                ToDictionary(Function(l) l.Substring(0, l.IndexOf("="c)), Function(l) l.Substring(l.IndexOf("="c) + 1))
            Dim v = Function(k As String) If(valores.ContainsKey(k), valores(k), String.Empty)
            Return New Registro With {.UUID = v("UUID"), .Estado = v("Estado"), .RfcEmisor = v("RfcEmisor"), .RfcReceptor = v("RfcReceptor"),
                                      .Total = v("Total"), .FechaTimbrado = v("FechaTimbrado"), .FechaCancelacion = v("FechaCancelacion")}
        End Function

        Private Sub GuardarRegistro(ByVal r As Registro)
            File.WriteAllLines(RutaRegistro(r.UUID), {
                "UUID=" & r.UUID, "Estado=" & r.Estado, "RfcEmisor=" & r.RfcEmisor, "RfcReceptor=" & r.RfcReceptor,
                "Total=" & r.Total, "FechaTimbrado=" & r.FechaTimbrado, "FechaCancelacion=" & r.FechaCancelacion}, New UTF8Encoding(False))
        End Sub

#End Region

    End Class

End Namespace
