Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Importación de CFDI desde archivos XML: lee los XML de la carpeta de entrada, los valida,
    ''' guarda cada comprobante válido y nuevo (CLS_ComprobanteBAL) y mueve su archivo a la carpeta
    ''' de procesados. ImportCFDXMLTable lleva un renglón por archivo con su resultado.
    ''' </summary>
    Public Class CLS_ImportCFDBAL

#Region "Propiedades"

        ''' <summary>
        ''' Un renglón por archivo leído (columnas de ColumnName y las del envío de resultados).
        ''' </summary>
        Public ReadOnly Property ImportCFDXMLTable As DataTable

        ''' <summary>
        ''' Sentido de los comprobantes que se importan; da el prefijo del archivo procesado.
        ''' </summary>
        Public Property CFDDirection As CLS_ComprobanteInfo.eCFDDirection

        ''' <summary>
        ''' Carpeta a la que se mueven los archivos procesados.
        ''' </summary>
        Public Property ProcessedDirectory As String

#End Region

#Region "Constructores"

        ''' <summary>
        ''' Comprobantes recibidos, con la carpeta de procesados de la configuración general.
        ''' </summary>
        Public Sub New()
            Me.New(CLS_ComprobanteInfo.eCFDDirection.Received, If(gGeneralConfig Is Nothing, String.Empty, gGeneralConfig.ImportedDirectory))
        End Sub

        Public Sub New(ByVal CFDDirection As CLS_ComprobanteInfo.eCFDDirection, ByVal ProcessedDirectory As String)
            Me.CFDDirection = CFDDirection
            Me.ProcessedDirectory = ProcessedDirectory
            _ImportCFDXMLTable = CreateImportTable()
        End Sub

        Private Shared Function CreateImportTable() As DataTable
            Dim dt As New DataTable("ImportCFDXML")
            dt.Columns.Add("TransactionID", GetType(Integer))
            dt.Columns.Add(ColumnName.sArhivo, GetType(String))
            dt.Columns.Add("XMLPath", GetType(String))
            dt.Columns.Add("Import", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("Result", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("ResultDate", GetType(DateTime))
            dt.Columns.Add("IsValid", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("Exist", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("UUID", GetType(String))
            dt.Columns.Add("ProviderID", GetType(String))
            dt.Columns.Add("ProviderEmail", GetType(String))
            dt.Columns.Add("ProviderBody", GetType(String))
            dt.Columns.Add("Clave", GetType(String))
            dt.Columns.Add("Emisor", GetType(String))
            dt.Columns.Add("CfdiFolio", GetType(String))
            dt.Columns.Add("IssueDate", GetType(String))
            dt.Columns.Add("Total", GetType(Decimal))
            dt.Columns.Add("CurrencyCode", GetType(String))
            dt.Columns.Add("VoucherType", GetType(String))
            For Each name As String In {ColumnName.cVersionSAT, ColumnName.sTipoComprobante, ColumnName.cVersion, ColumnName.cVersionTimbrado,
                                        ColumnName.cSerie, ColumnName.cFolio, ColumnName.dFecha, ColumnName.cLugarExpedicion, ColumnName.cRfc,
                                        ColumnName.cRazonSocial, ColumnName.cRfcReceptor, ColumnName.cNombreReceptor, ColumnName.sDetalleValidacion,
                                        ColumnName.sDetalleXML, ColumnName.sMetodoPago, ColumnName.sBanco, ColumnName.sCuenta}
                dt.Columns.Add(name, GetType(String))
            Next
            For Each name As String In {ColumnName.uiImportado, ColumnName.uiGenerarPDF, ColumnName.uiEnviarEmail, ColumnName.uiTimbrar}
                dt.Columns.Add(name, GetType(Boolean)).DefaultValue = False
            Next
            For Each name As String In {ColumnName.cRegistrosProcesados, ColumnName.cRegistrosImportados, ColumnName.cRegistrosError,
                                        ColumnName.cRegistrosSinFolio, ColumnName.cRegistrosSinConcepto, ColumnName.uiDetalleId}
                dt.Columns.Add(name, GetType(Integer)).DefaultValue = 0
            Next
            AddValidationColumns(dt)
            Return dt
        End Function

#End Region

#Region "Carga"

        ''' <summary>
        ''' Agrega a ImportCFDXMLTable un renglón por cada archivo XML de la carpeta, con los datos
        ''' del comprobante. Sin carpeta se usa la de entrada de la configuración
        ''' (gGeneralConfig.ImportInputDirectory, o gSystemConfig.InputDirectory).
        ''' </summary>
        Public Sub LoadFilesFromDirectory(ByVal InputDirectory As String)
            If String.IsNullOrWhiteSpace(InputDirectory) AndAlso gGeneralConfig IsNot Nothing Then InputDirectory = gGeneralConfig.ImportInputDirectory
            If String.IsNullOrWhiteSpace(InputDirectory) AndAlso gSystemConfig IsNot Nothing Then InputDirectory = gSystemConfig.InputDirectory
            If String.IsNullOrWhiteSpace(InputDirectory) OrElse Not Directory.Exists(InputDirectory) Then
                Throw New DirectoryNotFoundException(String.Format("No existe la carpeta de importación: {0}", InputDirectory))
            End If

            Dim files As IEnumerable(Of FileInfo) = New DirectoryInfo(InputDirectory).GetFiles("*.xml")
            If gInterfaseBetaConfig IsNot Nothing AndAlso gInterfaseBetaConfig.OrdenarProcesadosPor = EntityObjects.Interfaces.CLS_InterfaseBetaConfigInfo.eOrdenarProcesadosPor.Fecha Then
                files = files.OrderBy(Function(f) f.LastWriteTime)
            Else
                files = files.OrderBy(Function(f) f.Name, StringComparer.OrdinalIgnoreCase)
            End If

            Dim nextId As Integer = 1
            If ImportCFDXMLTable.Rows.Count > 0 Then nextId = ImportCFDXMLTable.Rows.Cast(Of DataRow)().Max(Function(r) Math.Abs(CInt(r("TransactionID")))) + 1

            For Each file As FileInfo In files
                If ImportCFDXMLTable.Select(String.Format("XMLPath = '{0}'", file.FullName.Replace("'", "''"))).Length > 0 Then Continue For
                Dim row As DataRow = ImportCFDXMLTable.NewRow()
                row("TransactionID") = nextId
                row(ColumnName.sArhivo) = Path.GetFileNameWithoutExtension(file.Name)
                row("XMLPath") = file.FullName
                row(XXML_FILE_NAME) = file.Name
                Try
                    FillFromXml(row, ReadXml(file.FullName))
                Catch ex As Exception
                    row(ColumnName.sDetalleValidacion) = String.Format("XML mal formado: {0}", ex.Message)
                End Try
                ImportCFDXMLTable.Rows.Add(row)
                nextId += 1
            Next
        End Sub

        Private Shared Function ReadXml(ByVal XmlPath As String) As XmlDocument
            Dim doc As New XmlDocument()
            doc.Load(XmlPath)
            Return doc
        End Function

        Private Shared Sub FillFromXml(ByVal row As DataRow, ByVal doc As XmlDocument)
            Dim root As XmlElement = doc.DocumentElement
            Dim emisor As XmlElement = FirstElement(root, "Emisor")
            Dim receptor As XmlElement = FirstElement(root, "Receptor")
            Dim timbre As XmlElement = FirstElement(root, "TimbreFiscalDigital")
            row(ColumnName.cVersion) = Attr(root, "Version")
            row(ColumnName.cVersionSAT) = root.NamespaceURI
            row(ColumnName.cVersionTimbrado) = Attr(timbre, "Version")
            row(ColumnName.sTipoComprobante) = Attr(root, "TipoDeComprobante")
            row(ColumnName.cSerie) = Attr(root, "Serie")
            row(ColumnName.cFolio) = Attr(root, "Folio")
            row(ColumnName.dFecha) = Attr(root, "Fecha")
            row(ColumnName.cLugarExpedicion) = Attr(root, "LugarExpedicion")
            row(ColumnName.sMetodoPago) = Attr(root, "MetodoPago")
            row(ColumnName.cRfc) = Attr(emisor, "Rfc")
            row(ColumnName.cRazonSocial) = Attr(emisor, "Nombre")
            row(ColumnName.cRfcReceptor) = Attr(receptor, "Rfc")
            row(ColumnName.cNombreReceptor) = Attr(receptor, "Nombre")
            row("UUID") = Attr(timbre, "UUID")
            row("ProviderID") = row(ColumnName.cRfc)
            row("Emisor") = row(ColumnName.cRfc)
            row("CfdiFolio") = String.Concat(row(ColumnName.cSerie), row(ColumnName.cFolio))
            row("IssueDate") = row(ColumnName.dFecha)
            row("CurrencyCode") = Attr(root, "Moneda")
            row("VoucherType") = row(ColumnName.sTipoComprobante)
            Dim total As Decimal
            If Decimal.TryParse(Attr(root, "Total"), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, total) Then row("Total") = total
        End Sub

        ''' <summary>
        ''' Serie, Folio, Fecha, UUID, RFC del emisor y Total del XML, en una tabla de un renglón.
        ''' </summary>
        Public Function GetXmlData(ByVal XmlPath As String) As DataTable
            Dim dt As DataTable = ImportCFDXMLTable.Clone()
            Dim row As DataRow = dt.NewRow()
            row(ColumnName.sArhivo) = Path.GetFileNameWithoutExtension(XmlPath)
            row("XMLPath") = XmlPath
            FillFromXml(row, ReadXml(XmlPath))
            dt.Rows.Add(row)
            Return dt
        End Function

#End Region

#Region "Validación"

        ''' <summary>
        ''' Valida cada archivo aún no importado: XML bien formado, comprobante CFDI 3.2, 3.3 o 4.0
        ''' del SAT, con RFC de emisor y receptor y timbre fiscal (UUID). Marca IsValid y Exist
        ''' (el UUID ya está guardado) y deja el motivo en DetalleValidacion.
        ''' </summary>
        Public Sub ValidateSATRequirements()
            Dim comprobanteBAL As New CLS_ComprobanteBAL()
            For Each row As DataRow In ImportCFDXMLTable.Rows
                If CBool(row("Import")) Then Continue For
                Dim errores As New List(Of String)
                Try
                    Dim doc As XmlDocument = ReadXml(CStr(row("XMLPath")))
                    Dim root As XmlElement = doc.DocumentElement
                    FillFromXml(row, doc)
                    If root.LocalName <> "Comprobante" OrElse Not root.NamespaceURI.StartsWith("http://www.sat.gob.mx/cfd/", StringComparison.OrdinalIgnoreCase) Then
                        errores.Add("El archivo no es un comprobante fiscal del SAT")
                    Else
                        If Not {"3.2", "3.3", "4.0"}.Contains(Attr(root, "Version")) Then errores.Add(String.Format("Versión de CFDI no válida: {0}", Attr(root, "Version")))
                        If String.IsNullOrEmpty(Attr(FirstElement(root, "Emisor"), "Rfc")) Then errores.Add("Falta el RFC del emisor")
                        If String.IsNullOrEmpty(Attr(FirstElement(root, "Receptor"), "Rfc")) Then errores.Add("Falta el RFC del receptor")
                        If String.IsNullOrEmpty(Attr(FirstElement(root, "TimbreFiscalDigital"), "UUID")) Then errores.Add("El comprobante no está timbrado (falta el UUID)")
                    End If
                Catch ex As Exception
                    errores.Add(String.Format("XML mal formado: {0}", ex.Message))
                End Try

                row("IsValid") = errores.Count = 0
                row("Exist") = False
                If errores.Count = 0 AndAlso comprobanteBAL.GetComprobanteByUUID(CStr(row("UUID"))) IsNot Nothing Then
                    row("Exist") = True
                    errores.Add("El comprobante ya existe")
                End If
                row(ColumnName.sDetalleValidacion) = If(errores.Count = 0, "Válido", String.Join("; ", errores))
            Next
        End Sub

#End Region

#Region "Importación"

        ''' <summary>
        ''' Guarda cada comprobante válido y nuevo y mueve su archivo a la carpeta de procesados.
        ''' </summary>
        ''' <returns>Número de comprobantes guardados.</returns>
        Public Function ImportCFDs() As Integer
            Dim comprobanteBAL As New CLS_ComprobanteBAL()
            Dim count As Integer = 0
            For Each row As DataRow In ImportCFDXMLTable.Rows
                If CBool(row("Import")) OrElse Not CBool(row("IsValid")) OrElse CBool(row("Exist")) Then Continue For
                Try
                    ' Las pantallas que validan en el servicio no leyeron el XML: el UUID sale de él.
                    FillFromXml(row, ReadXml(CStr(row("XMLPath"))))
                    If comprobanteBAL.GetComprobanteByUUID(CStr(row("UUID"))) IsNot Nothing Then
                        row("Exist") = True
                        row(ColumnName.sDetalleValidacion) = "El comprobante ya existe"
                        Continue For
                    End If
                    Dim info As New CLS_ComprobanteInfo()
                    info.CFDXML = File.ReadAllText(CStr(row("XMLPath")))
                    comprobanteBAL.Save(info)
                    row(ColumnName.uiDetalleId) = info.Id
                    row(ColumnName.uiImportado) = True
                    row("Result") = True
                    row(ColumnName.sDetalleValidacion) = "Importado"
                    row("XMLPath") = MoveToProcessed(CStr(row("XMLPath")))
                    row("Import") = True
                    count += 1
                Catch ex As Exception
                    row("Result") = False
                    row(ColumnName.sDetalleValidacion) = String.Format("No se pudo importar: {0}", ex.Message)
                    WriteToLogWithInnerException(ex, False)
                End Try
            Next
            Return count
        End Function

        ''' <summary>
        ''' Mueve el archivo descartado a la carpeta de procesados, como {CFDDirection}_{archivo}.xml.
        ''' </summary>
        Public Sub MoveToDeleteFolder(ByVal XmlPath As String)
            MoveToProcessed(XmlPath)
        End Sub

        Private Function MoveToProcessed(ByVal XmlPath As String) As String
            If String.IsNullOrWhiteSpace(ProcessedDirectory) Then Throw New InvalidOperationException("No se ha configurado la carpeta de procesados.")
            Directory.CreateDirectory(ProcessedDirectory)
            Dim destination As String = Path.Combine(ProcessedDirectory, String.Format("{0}_{1}.xml", CFDDirection.ToString(), Path.GetFileNameWithoutExtension(XmlPath)))
            If File.Exists(destination) Then File.Delete(destination)
            File.Move(XmlPath, destination)
            Return destination
        End Function

        ''' <summary>
        ''' Acepta los cambios hechos a los renglones de ImportCFDXMLTable.
        ''' </summary>
        Public Sub Update()
            ImportCFDXMLTable.AcceptChanges()
        End Sub

        ''' <summary>
        ''' Guarda el resultado de la sesión en la carpeta de procesados
        ''' (Sesion_aaaaMMddHHmmss.xml) y acepta los cambios.
        ''' </summary>
        Public Sub SaveAndFinishSesion()
            If Not String.IsNullOrWhiteSpace(ProcessedDirectory) AndAlso ImportCFDXMLTable.Rows.Count > 0 Then
                Directory.CreateDirectory(ProcessedDirectory)
                ImportCFDXMLTable.WriteXml(Path.Combine(ProcessedDirectory, String.Format("Sesion_{0:yyyyMMddHHmmss}.xml", Now)), XmlWriteMode.WriteSchema)
            End If
            Update()
        End Sub

#End Region

#Region "Resultados"

        ''' <summary>
        ''' Deja en el renglón el resultado de un paso del proceso (Result, ResultDate y el mensaje,
        ''' tras el detalle de la validación, en DetalleValidacion); con ResultDate el renglón ya no
        ''' vuelve a notificarse en el envío.
        ''' </summary>
        ''' <param name="StepId">Paso del proceso (8: notificación al proveedor).</param>
        Public Sub SetVerificationStatus(ByVal row As DataRow, ByVal StepId As Integer, ByVal Success As Boolean, ByVal Message As String)
            row("Result") = Success
            row("ResultDate") = Now
            Dim detalle As String = If(row.IsNull(ColumnName.sDetalleValidacion), String.Empty, CStr(row(ColumnName.sDetalleValidacion)))
            row(ColumnName.sDetalleValidacion) = If(detalle.Length = 0, Message, String.Concat(detalle, "; ", Message))
        End Sub

        ''' <summary>
        ''' Tabla HTML con archivo, serie, folio, fecha, UUID y resultado de cada renglón.
        ''' </summary>
        Public Function CreateHTMLResultBody(ByVal Rows As DataRow()) As String
            Dim sb As New StringBuilder("<table border=""1""><tr><th>Archivo</th><th>Serie</th><th>Folio</th><th>Fecha</th><th>UUID</th><th>Resultado</th></tr>")
            For Each row As DataRow In Rows
                sb.Append("<tr>")
                For Each col As String In {ColumnName.sArhivo, ColumnName.cSerie, ColumnName.cFolio, ColumnName.dFecha, "UUID", ColumnName.sDetalleValidacion}
                    sb.AppendFormat("<td>{0}</td>", WebUtility.HtmlEncode(row(col).ToString()))
                Next
                sb.Append("</tr>")
            Next
            Return sb.Append("</table>").ToString()
        End Function

        ''' <summary>
        ''' Envía al administrador (direcciones separadas por ';') el resultado de la importación,
        ''' por el servidor SMTP de la configuración del cliente (CLS_ClientConfiguration).
        ''' </summary>
        ''' <param name="OnlyErrors">Sólo los renglones que no se importaron.</param>
        ''' <returns>Número de correos enviados (0 sin dirección o sin renglones).</returns>
        Public Function SendResultsToAdmin(ByVal EmailAddress As String, ByVal OnlyErrors As Boolean) As Integer
            Dim rows As DataRow() = ImportCFDXMLTable.Rows.Cast(Of DataRow)().Where(Function(r) Not OnlyErrors OrElse Not CBool(r("Result"))).ToArray()
            If String.IsNullOrWhiteSpace(EmailAddress) OrElse rows.Length = 0 Then Return 0
            Dim server As CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo = New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration().GetConfig()
            Dim recipients As List(Of String) = EmailAddress.Split(";"c).Where(Function(a) Not String.IsNullOrWhiteSpace(a)).Select(Function(a) a.Trim()).ToList()
            PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(server.SmtpServer, server.SmtpPort, server.SmtpLogin, server.SmtpPass, server.SmtpLogin, "Importación de CFDI", recipients,
                                                              String.Format("Resultado de la importación de CFDI {0:yyyy-MM-dd HH:mm}", Now), CreateHTMLResultBody(rows), False, True, Nothing, server.SmtpSSL)
            Return 1
        End Function

        ''' <summary>
        ''' Agrega a la bitácora de la aplicación el error y sus excepciones internas.
        ''' </summary>
        Public Sub WriteToLogWithInnerException(ByVal ex As Exception, ByVal WriteToConsole As Boolean)
            Dim sb As New StringBuilder()
            Dim current As Exception = ex
            While current IsNot Nothing
                sb.AppendLine(current.Message)
                current = current.InnerException
            End While
            PROCNASA.BusinessLayer.CLS_EventLog.AppendToLogFile(sb.ToString())
            If WriteToConsole Then Console.WriteLine(sb.ToString())
        End Sub

#End Region

#Region "XML"

        Private Shared Function FirstElement(ByVal root As XmlElement, ByVal LocalName As String) As XmlElement
            Return root.GetElementsByTagName("*").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = LocalName)
        End Function

        ''' <summary>
        ''' Valor del atributo sin distinguir mayúsculas (CFDI 3.2 los escribe en minúsculas), o
        ''' vacío.
        ''' </summary>
        Private Shared Function Attr(ByVal element As XmlElement, ByVal Name As String) As String
            If element Is Nothing Then Return String.Empty
            Dim a As XmlAttribute = element.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) String.Equals(x.LocalName, Name, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

#End Region

    End Class

End Namespace
