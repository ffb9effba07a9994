' Stand-in for the Facturak web service (the maker's server that validates received CFDI against
' the SAT and keeps report templates), which is not here. Written from the program's callers
' (CLS_FacturakServiceProxy and the import screens); it does the work itself on this machine:
' - ValidateSATRequirements / ValidateSATRequirementsDetallado take the table of CFDI the screen
'   sends (one row per CFDI), find each CFDI's XML in the row (a column holding the XML text, or
'   the path of the file, or its name in RepositoryPath), and check it: well-formed, a
'   cfdi:Comprobante, its Sello verifies against its Certificado over the original string (the
'   rule of the stamping stand-in stubs/PAC: the attribute values in document order without the
'   Comprobante's Sello and Certificado, the stamp and the Addenda), and stamped by the PAC
'   stand-in: the stamp's UUID has a record in the PAC's folder (setting PACDirectory, format at
'   the top of stubs/PAC/ServicioTimbrado.vb) with the same RFCs and total, and its status there.
'   The plain call stops at the first fault; the detailed one gives every fault it finds (a bad
'   seal and the status at the SAT). Each row comes back with the CFDI's data (RFCs, names, series, folio, date,
'   totals...) in the columns the screen reads, its import status (eImportStatusCFD), IsValid and
'   the reasons.
' - GetCFDIsXFechas answers, like the SAT's download service, the CFDI the PAC stand-in stamped
'   for a receiver RFC between two dates, with their data and XML.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.FacturakService

    ''' <summary>
    ''' Estado de importación con que el servicio contesta cada comprobante; los primeros valores
    ''' siguen a los de BusinessLayer.eImportStatusCFD (las pantallas convierten el mismo índice a
    ''' ambas).
    ''' </summary>
    Public Enum eImportStatusCFD
        OK = 0
        Verificado = 1
        ConErrores = 2
        No_encontrado = 3
        CANC = 4
        VALIDA_COMPROBANTE = 5
        FilterExists = 6
    End Enum

    ''' <summary>
    ''' Servicio Facturak (ver el inicio de este archivo).
    ''' </summary>
    Public Class FacturakService

        Private Const XsiNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"

        Public Property Url As String = String.Empty

        ''' <summary>
        ''' Carpeta de registros del PAC (setting PACDirectory).
        ''' </summary>
        Public Property PACDirectory As String = ConfigurationManager.AppSettings("PACDirectory")

#Region "Validación"

        ''' <summary>
        ''' Consulta ante el SAT (el registro del PAC) cada comprobante de la tabla y la devuelve con
        ''' el resultado.
        ''' </summary>
        Public Function ValidateSATRequirements(ByVal CFDDirection As Integer, ByVal RepositoryPath As String, ByVal Status As eImportStatusCFD, ByVal ImportCFDXMLTable As DataTable) As DataTable
            Return Validate(RepositoryPath, ImportCFDXMLTable, False)
        End Function

        ''' <summary>
        ''' Valida cada comprobante de la tabla (estructura, sello y estado ante el SAT) y la devuelve
        ''' con el resultado.
        ''' </summary>
        Public Function ValidateSATRequirementsDetallado(ByVal CFDDirection As Integer, ByVal RepositoryPath As String, ByVal Status As eImportStatusCFD, ByVal ImportCFDXMLTable As DataTable) As DataTable
            Return Validate(RepositoryPath, ImportCFDXMLTable, True)
        End Function

        Private Function Validate(ByVal RepositoryPath As String, ByVal Source As DataTable, ByVal Detallado As Boolean) As DataTable
            Dim result As DataTable = Source.Copy()
            For Each row As DataRow In result.Rows
                Dim errores As New List(Of String)
                Dim xml As String = FindXml(row, RepositoryPath)
                Dim estado As eImportStatusCFD = CheckCfdi(xml, Detallado, errores)
                SetData(row, xml)
                SetResult(row, estado, errores)
            Next
            Return result
        End Function

        ''' <summary>
        ''' Revisa el XML y devuelve su estado; los motivos de rechazo quedan en Errores.
        ''' </summary>
        Private Function CheckCfdi(ByVal Xml As String, ByVal Detallado As Boolean, ByVal Errores As List(Of String)) As eImportStatusCFD
            If String.IsNullOrWhiteSpace(Xml) Then
                Errores.Add("No se encontró el XML del comprobante")
                Return eImportStatusCFD.ConErrores
            End If
            Dim doc As New XmlDocument()
            Try
                doc.LoadXml(Xml.Trim())
            Catch ex As XmlException
                Errores.Add(String.Format("XML mal formado: {0}", ex.Message))
                Return eImportStatusCFD.ConErrores
            End Try
            Dim root As XmlElement = doc.DocumentElement
            If root.LocalName <> "Comprobante" OrElse Not root.NamespaceURI.StartsWith("http://www.sat.gob.mx/cfd/", StringComparison.OrdinalIgnoreCase) Then
                Errores.Add("El archivo no es un comprobante fiscal del SAT")
                Return eImportStatusCFD.ConErrores
            End If

            ' La validación detallada sigue tras un sello inválido, para dar también el estado ante
            ' el SAT.
            Dim motivo As String = CheckSello(root)
            If motivo IsNot Nothing Then
                Errores.Add(motivo)
                If Not Detallado Then Return eImportStatusCFD.ConErrores
            End If

            Dim timbre As XmlElement = FirstElement(root, "TimbreFiscalDigital")
            Dim uuid As String = Attr(timbre, "UUID")
            If String.IsNullOrEmpty(uuid) Then
                Errores.Add("El comprobante no está timbrado (falta el UUID)")
                Return eImportStatusCFD.ConErrores
            End If
            Dim registro As Dictionary(Of String, String) = ReadPacRecord(uuid)
            If registro Is Nothing OrElse
               Not SameText(registro, "RfcEmisor", Attr(FirstElement(root, "Emisor"), "Rfc")) OrElse
               Not SameText(registro, "RfcReceptor", Attr(FirstElement(root, "Receptor"), "Rfc")) OrElse
               Not SameAmount(registro("Total"), Attr(root, "Total")) Then
                Errores.Add(String.Format("El SAT no encontró el comprobante {0}", uuid))
                Return If(Errores.Count = 1, eImportStatusCFD.No_encontrado, eImportStatusCFD.ConErrores)
            End If
            If String.Equals(registro("Estado"), "Cancelado", StringComparison.OrdinalIgnoreCase) Then
                Errores.Add(String.Format("El comprobante {0} está cancelado ante el SAT ({1})", uuid, registro("FechaCancelacion")))
                Return eImportStatusCFD.CANC
            End If
            Return If(Errores.Count = 0, eImportStatusCFD.Verificado, eImportStatusCFD.ConErrores)
        End Function

        ''' <summary>
        ''' Nothing si el sello del comprobante corresponde a su cadena original y a su certificado;
        ''' si no, el motivo.
        ''' </summary>
        Private Shared Function CheckSello(ByVal Root As XmlElement) As String
            Dim sello As String = Attr(Root, "Sello")
            Dim certificado As String = Attr(Root, "Certificado")
            If String.IsNullOrEmpty(sello) Then Return "El comprobante no está sellado"
            If String.IsNullOrEmpty(certificado) Then Return "El comprobante no trae el certificado del emisor"
            Dim cert As X509Certificate2
            Dim firma As Byte()
            Try
                cert = New X509Certificate2(Convert.FromBase64String(certificado))
            Catch ex As Exception
                Return "El certificado del comprobante no es válido"
            End Try
            Try
                firma = Convert.FromBase64String(sello)
            Catch ex As FormatException
                Return "El sello del comprobante no es válido"
            End Try
            Dim noCertificado As String = Attr(Root, "NoCertificado")
            If Not String.IsNullOrEmpty(noCertificado) AndAlso NumeroCertificado(cert) <> noCertificado Then
                Return "El NoCertificado no corresponde al certificado del comprobante"
            End If
            Dim hash As HashAlgorithmName = If(Attr(Root, "Version").StartsWith("3.2") OrElse Attr(Root, "version").StartsWith("2"), HashAlgorithmName.SHA1, HashAlgorithmName.SHA256)
            Dim cadena As Byte() = Encoding.UTF8.GetBytes(CadenaOriginal(Root))
            Using rsa As RSA = cert.GetRSAPublicKey()
                If rsa Is Nothing OrElse Not rsa.VerifyData(cadena, firma, hash, RSASignaturePadding.Pkcs1) Then
                    Return "El sello del comprobante no corresponde a su cadena original y certificado"
                End If
            End Using
            Return Nothing
        End Function

        Private Shared Function CadenaOriginal(ByVal Root As XmlElement) As String
            Dim valores As New List(Of String)
            AddValues(Root, Root, valores)
            Return "||" & String.Join("|", valores) & "||"
        End Function

        Private Shared Sub AddValues(ByVal Element As XmlElement, ByVal Root As XmlElement, ByVal Valores As List(Of String))
            For Each a As XmlAttribute In Element.Attributes
                If a.Prefix = "xmlns" OrElse a.Name = "xmlns" OrElse a.NamespaceURI = XsiNamespace Then Continue For
                If Element Is Root AndAlso (a.LocalName = "Sello" OrElse a.LocalName = "Certificado") Then Continue For
                Dim valor As String = String.Join(" ", a.Value.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries))
                If valor.Length > 0 Then Valores.Add(valor)
            Next
            For Each child As XmlElement In Element.ChildNodes.OfType(Of XmlElement)()
                If child.LocalName = "Addenda" OrElse child.LocalName = "TimbreFiscalDigital" Then Continue For
                AddValues(child, Root, Valores)
            Next
        End Sub

        ''' <summary>
        ''' Número del certificado: su número de serie lleva los 20 dígitos como texto ASCII.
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
        ''' Registro del PAC del UUID (Nombre=Valor por renglón), o Nothing si no lo timbró.
        ''' </summary>
        Private Function ReadPacRecord(ByVal UUID As String) As Dictionary(Of String, String)
            If String.IsNullOrWhiteSpace(PACDirectory) OrElse UUID.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return Nothing
            Dim ruta As String = Path.Combine(PACDirectory, UUID.Trim().ToUpperInvariant() & ".txt")
            If Not File.Exists(ruta) Then Return Nothing
            Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each linea As String In File.ReadAllLines(ruta, Encoding.UTF8).Where(Function(l) l.Contains("="))
                valores(linea.Substring(0, linea.IndexOf("="c))) = linea.Substring(linea.IndexOf("="c) + 1)
            Next
            For Each k As String In {"Estado", "RfcEmisor", "RfcReceptor", "Total", "FechaCancelacion"}
                If Not valores.ContainsKey(k) Then valores(k) = String.Empty
            Next
            Return valores
        End Function

        Private Shared Function SameText(ByVal Registro As Dictionary(Of String, String), ByVal Key As String, ByVal Value As String) As Boolean
            Return String.Equals(Registro(Key).Trim(), Value.Trim(), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function SameAmount(ByVal A As String, ByVal B As String) As Boolean
            Dim x, y As Decimal
            Return Decimal.TryParse(A, NumberStyles.Number, CultureInfo.InvariantCulture, x) AndAlso
                   Decimal.TryParse(B, NumberStyles.Number, CultureInfo.InvariantCulture, y) AndAlso Math.Abs(x - y) <= 0.01D
        End Function

        ''' <summary>
        ''' XML del comprobante del renglón: el texto de una columna que lo lleva, o el archivo
        ''' cuya ruta (o cuyo nombre dentro de RepositoryPath) lleva una columna.
        ''' </summary>
        Private Shared Function FindXml(ByVal Row As DataRow, ByVal RepositoryPath As String) As String
            Dim textos As List(Of String) = Row.Table.Columns.Cast(Of DataColumn)().
                Where(Function(c) c.DataType Is GetType(String) AndAlso Not Row.IsNull(c)).
                Select(Function(c) CStr(Row(c)).Trim()).Where(Function(v) v.Length > 0).ToList()
            Dim contenido As String = textos.FirstOrDefault(Function(v) v.StartsWith("<") AndAlso v.Contains("Comprobante"))
            If contenido IsNot Nothing Then Return contenido
            For Each v As String In textos
                If v.IndexOfAny(Path.GetInvalidPathChars()) >= 0 Then Continue For
                For Each ruta As String In {v, If(String.IsNullOrWhiteSpace(RepositoryPath), Nothing, Path.Combine(RepositoryPath, v)),
                                            If(String.IsNullOrWhiteSpace(RepositoryPath), Nothing, Path.Combine(RepositoryPath, v & ".xml"))}
                    If ruta IsNot Nothing AndAlso ruta.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) AndAlso File.Exists(ruta) Then Return File.ReadAllText(ruta)
                Next
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Deja el resultado en las columnas de resultado que trae la tabla de la pantalla.
        ''' </summary>
        Private Shared Sub SetResult(ByVal Row As DataRow, ByVal Estado As eImportStatusCFD, ByVal Errores As List(Of String))
            Dim valido As Boolean = (Estado = eImportStatusCFD.Verificado)
            Dim detalle As String = If(valido, "Válido: vigente ante el SAT", String.Join("; ", Errores))
            Dim columnas As DataColumnCollection = Row.Table.Columns
            If columnas.Contains(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE) Then Row(CLS_ImportCFDBAL.XVALIDACION_COMPROBANTE) = valido
            If columnas.Contains(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT) Then Row(CLS_ImportCFDBAL.XADMIN_NOTE_TEXT) = detalle
            If columnas.Contains(CLS_ImportCFDBAL.XIMPORTSTATUS_CFD) Then Row(CLS_ImportCFDBAL.XIMPORTSTATUS_CFD) = CInt(Estado)
            If columnas.Contains(LoteClass.ColumnsName.colValidado) Then Row(LoteClass.ColumnsName.colValidado) = If(valido, 1, 0)
            If columnas.Contains(LoteClass.ColumnsName.colRetStatus) Then
                Row(LoteClass.ColumnsName.colRetStatus) = If(valido, ValidStatus, If(Estado = eImportStatusCFD.CANC, CancelAccepted, If(Estado = eImportStatusCFD.No_encontrado, NotFoundStatus, InvalidStatus)))
            End If
        End Sub

        ''' <summary>
        ''' Datos del comprobante en las columnas de la pantalla que los llevan.
        ''' </summary>
        Private Shared Sub SetData(ByVal Row As DataRow, ByVal Xml As String)
            Dim doc As New XmlDocument()
            Try
                doc.LoadXml(If(Xml, String.Empty).Trim())
            Catch ex As XmlException
                Return
            End Try
            Dim root As XmlElement = doc.DocumentElement
            Dim emisor As XmlElement = FirstElement(root, "Emisor")
            Dim receptor As XmlElement = FirstElement(root, "Receptor")
            Dim datos As New Dictionary(Of String, String) From {
                {CLS_ImportCFDBAL.XPROVEEDOR_RFC, Attr(emisor, "Rfc")}, {CLS_ImportCFDBAL.XPROVEEDOR_NOMBRE, Attr(emisor, "Nombre")},
                {CLS_ImportCFDBAL.XCLIENTE_RFC, Attr(receptor, "Rfc")}, {CLS_ImportCFDBAL.XCLIENTE_NOMBRE, Attr(receptor, "Nombre")},
                {CLS_ImportCFDBAL.XTIPO_VERSION_CFD, Attr(root, "Version")}, {CLS_ImportCFDBAL.XTIPO_DOCUMENTO, Attr(root, "TipoDeComprobante")},
                {CLS_ImportCFDBAL.XTIPO_COMPROBANTE, Attr(root, "TipoDeComprobante")}, {CLS_ImportCFDBAL.XIDENT_FOLIO, Attr(root, "Serie")},
                {CLS_ImportCFDBAL.XFOLIO_COMPROBANTE, Attr(root, "Folio")}, {CLS_ImportCFDBAL.XFECHA_HORA_DOCUMENTO, Attr(root, "Fecha")},
                {CLS_ImportCFDBAL.XPUNTO_EMISION, Attr(root, "LugarExpedicion")}, {CLS_ImportCFDBAL.XTIPO_MONEDA, Attr(root, "Moneda")},
                {CLS_ImportCFDBAL.XTIPO_CAMBIO, Attr(root, "TipoCambio")}, {CLS_ImportCFDBAL.XCERTIFICADO_SELLO, Attr(root, "NoCertificado")},
                {CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO, Attr(root, "SubTotal")}, {CLS_ImportCFDBAL.XTOTAL_COMPROBANTE, Attr(root, "Total")},
                {CLS_ImportCFDBAL.XTOTAL_TASA_IVA, Attr(FirstElement(root, "Impuestos"), "TotalImpuestosTrasladados")},
                {"UUID", Attr(FirstElement(root, "TimbreFiscalDigital"), "UUID")},
                {LoteClass.ColumnsName.colFechaTimbrado, Attr(FirstElement(root, "TimbreFiscalDigital"), "FechaTimbrado")},
                {LoteClass.ColumnsName.colNumCertSAT, Attr(FirstElement(root, "TimbreFiscalDigital"), "NoCertificadoSAT")},
                {LoteClass.ColumnsName.colFormaPago, Attr(root, "FormaPago")}, {LoteClass.ColumnsName.colCondPago, Attr(root, "CondicionesDePago")},
                {LoteClass.ColumnsName.colDescuento, Attr(root, "Descuento")}}
            For Each dato As KeyValuePair(Of String, String) In datos
                If Not Row.Table.Columns.Contains(dato.Key) OrElse String.IsNullOrEmpty(dato.Value) Then Continue For
                Dim columna As DataColumn = Row.Table.Columns(dato.Key)
                Try
                    Row(columna) = Convert.ChangeType(dato.Value, columna.DataType, CultureInfo.InvariantCulture)
                Catch ex As FormatException
                End Try
            Next
        End Sub

        Private Shared Function FirstElement(ByVal Root As XmlElement, ByVal LocalName As String) As XmlElement
            Return Root.GetElementsByTagName("*").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = LocalName)
        End Function

        Private Shared Function Attr(ByVal Element As XmlElement, ByVal Name As String) As String
            If Element Is Nothing Then Return String.Empty
            Dim a As XmlAttribute = Element.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) String.Equals(x.LocalName, Name, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

#End Region

#Region "Descarga"

        ''' <summary>
        ''' Los CFDI timbrados (registros del PAC) recibidos por el RFC con fecha de timbrado entre
        ''' las dos fechas (días completos): un renglón cada uno con sus datos y su XML (CFDXML).
        ''' </summary>
        Public Function GetCFDIsXFechas(ByVal Rfc As String, ByVal FechaInicial As DateTime, ByVal FechaFinal As DateTime) As DataTable
            Dim dt As New DataTable("CFDIs")
            For Each name As String In {"FECHAEMISION", "NOMBRE", "RFCPROVEEDOR", "EMISORRFC", "SERIECOMPROBANTE", "FOLIOCOMPROBANTE", "EMISORDOMICILIO", "UUID", "FECHATIMBRADO", "CODIGO", "CFDXML", "TOTAL"}
                dt.Columns.Add(name, GetType(String))
            Next
            For Each name As String In {"RETENCIONIVA", "RETENCIONISR", "RETENCIONIEPS"}
                dt.Columns.Add(name, GetType(Decimal)).DefaultValue = 0D
            Next
            dt.Columns.Add("DESCARGAS", GetType(Integer)).DefaultValue = 0
            If String.IsNullOrWhiteSpace(PACDirectory) OrElse Not Directory.Exists(PACDirectory) Then Return dt

            For Each registro As String In Directory.GetFiles(PACDirectory, "*.txt")
                Dim valores As Dictionary(Of String, String) = ReadPacRecord(Path.GetFileNameWithoutExtension(registro))
                Dim timbrado As DateTime
                If valores Is Nothing OrElse Not SameText(valores, "RfcReceptor", If(Rfc, String.Empty)) OrElse
                   Not DateTime.TryParse(valores("FechaTimbrado"), CultureInfo.InvariantCulture, DateTimeStyles.None, timbrado) OrElse
                   timbrado < FechaInicial.Date OrElse timbrado >= FechaFinal.Date.AddDays(1) Then Continue For
                Dim rutaXml As String = Path.ChangeExtension(registro, ".xml")
                If Not File.Exists(rutaXml) Then Continue For
                Dim xml As String = File.ReadAllText(rutaXml)
                Dim doc As New XmlDocument()
                doc.LoadXml(xml)
                Dim root As XmlElement = doc.DocumentElement
                Dim emisor As XmlElement = FirstElement(root, "Emisor")
                Dim row As DataRow = dt.NewRow()
                row("FECHAEMISION") = Attr(root, "Fecha")
                row("NOMBRE") = Attr(emisor, "Nombre")
                row("RFCPROVEEDOR") = Attr(emisor, "Rfc")
                row("EMISORRFC") = Attr(emisor, "Rfc")
                row("SERIECOMPROBANTE") = Attr(root, "Serie")
                row("FOLIOCOMPROBANTE") = Attr(root, "Folio")
                row("CODIGO") = Attr(root, "Folio")
                row("UUID") = valores("UUID")
                row("FECHATIMBRADO") = valores("FechaTimbrado")
                row("CFDXML") = xml
                ' TOTAL is the text of the attribute: the screen joins it into the blob's name.
                row("TOTAL") = Attr(root, "Total")
                For Each retencion As XmlElement In root.GetElementsByTagName("*").OfType(Of XmlElement)().Where(Function(e) e.LocalName = "Retencion")
                    Dim columna As String = If(Attr(retencion, "Impuesto") = "002", "RETENCIONIVA", If(Attr(retencion, "Impuesto") = "001", "RETENCIONISR", If(Attr(retencion, "Impuesto") = "003", "RETENCIONIEPS", Nothing)))
                    Dim importe As Decimal
                    If columna IsNot Nothing AndAlso Decimal.TryParse(Attr(retencion, "Importe"), NumberStyles.Number, CultureInfo.InvariantCulture, importe) Then row(columna) = CDec(row(columna)) + importe
                Next
                dt.Rows.Add(row)
            Next
            Return dt
        End Function

#End Region

    End Class

End Namespace
