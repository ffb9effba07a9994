Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Lectura de los XML de los comprobantes para el archivo (Guardata): sus datos (GCOMPROBANTE) y
    ''' sus impuestos. El XML se lee del archivo cuya ruta trae la columna "XML" del renglón.
    ''' </summary>
    Public Class CLS_IoXMLBAL

        Public Shared Function CreategComprobanteObject(ByVal dr As DataRow, ByVal IdgMaestra As Integer, ByVal Version As String, ByVal Addenda As String) As CLS_gComprobanteInfo
            Dim root As XmlElement = LoadXml(dr)
            Dim emisor As XmlElement = FirstElement(root, "Emisor")
            Dim receptor As XmlElement = FirstElement(root, "Receptor")
            Return New CLS_gComprobanteInfo With {
                .IdgMaestra = IdgMaestra, .Version = Version, .Addenda = If(Addenda, String.Empty),
                .Serie = Attr(root, "Serie"), .Folio = Attr(root, "Folio"), .Fecha = Attr(root, "Fecha"),
                .TipoDeComprobante = Attr(root, "TipoDeComprobante"), .LugarExpedicion = Attr(root, "LugarExpedicion"),
                .Moneda = Attr(root, "Moneda"), .SubTotal = Attr(root, "SubTotal"), .Total = Attr(root, "Total"),
                .RfcEmisor = Attr(emisor, "Rfc"), .NombreEmisor = Attr(emisor, "Nombre"),
                .RfcReceptor = Attr(receptor, "Rfc"), .NombreReceptor = Attr(receptor, "Nombre"),
                .UUID = Attr(FirstElement(root, "TimbreFiscalDigital"), "UUID")}
        End Function

        ''' <summary>Los traslados del nodo Impuestos del comprobante (no los de sus conceptos).</summary>
        Public Shared Function ImpuestosTrasladosComprobante(ByVal dr As DataRow, ByVal IdgMaestra As Integer, ByVal Version As String) As List(Of CLS_gTrasladosInfo)
            Return Impuestos(LoadXml(dr), "Traslado").Select(Function(e) New CLS_gTrasladosInfo With {
                .IdgMaestra = IdgMaestra, .Impuesto = Attr(e, "Impuesto"), .Tasa = If(Attr(e, "TasaOCuota") <> String.Empty, Attr(e, "TasaOCuota"), Attr(e, "Tasa")), .Importe = Attr(e, "Importe")}).ToList()
        End Function

        ''' <summary>Las retenciones del nodo Impuestos del comprobante (no las de sus conceptos).</summary>
        Public Shared Function ImpuestosRetencionesComprobante(ByVal dr As DataRow, ByVal IdgMaestra As Integer, ByVal Version As String) As List(Of CLS_gRetencionesInfo)
            Return Impuestos(LoadXml(dr), "Retencion").Select(Function(e) New CLS_gRetencionesInfo With {
                .IdgMaestra = IdgMaestra, .Impuesto = Attr(e, "Impuesto"), .Importe = Attr(e, "Importe")}).ToList()
        End Function

        Private Shared Function Impuestos(ByVal root As XmlElement, ByVal Name As String) As IEnumerable(Of XmlElement)
            Dim nodo As XmlElement = root.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Impuestos")
            If nodo Is Nothing Then Return New List(Of XmlElement)
            Return nodo.GetElementsByTagName("*").OfType(Of XmlElement)().Where(Function(e) e.LocalName = Name)
        End Function

        Private Shared Function LoadXml(ByVal dr As DataRow) As XmlElement
            Dim doc As New XmlDocument()
            doc.Load(CStr(dr("XML")))
            Return doc.DocumentElement
        End Function

        Private Shared Function FirstElement(ByVal root As XmlElement, ByVal LocalName As String) As XmlElement
            Return root.GetElementsByTagName("*").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = LocalName)
        End Function

        Private Shared Function Attr(ByVal element As XmlElement, ByVal Name As String) As String
            If element Is Nothing Then Return String.Empty
            Dim a As XmlAttribute = element.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(x) String.Equals(x.LocalName, Name, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, String.Empty, a.Value)
        End Function

        ''' <summary>
        ''' Paso de los comprobantes del sistema al archivo: los lee del sistema, arma su registro
        ''' del archivo y su bitácora, guarda su PDF y marca en el sistema su estado en el archivo.
        ''' </summary>
        Public Class CLS_Interface2GuardataCore

            ''' <summary>Base de datos del archivo del último comprobante armado (FillgMaestraObject).</summary>
            Private _guardataConnectionString As String

            ''' <summary>El comprobante del sistema con el UUID dado, o Nothing.</summary>
            Protected Function GetComprobanteInfo(ByVal Origen As String, ByVal UUID As String) As CLS_ComprobanteInfo
                Return New BusinessLayer.CLS_ComprobanteBAL().GetComprobanteByUUID(UUID)
            End Function

            ''' <summary>Guarda en el sistema si el comprobante quedó cancelado en el archivo.</summary>
            Protected Sub UpdateComprobanteTable(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Origen As String, ByVal SQLCmd As CLS_SqlCommandWithTransaction)
                If ComprobanteInfo Is Nothing Then Throw New Exception("No se encontró el comprobante en el sistema.")
                Call New BusinessLayer.CLS_ComprobanteBAL().SetEstatusDeComprobanteRespectoAGuardata(ComprobanteInfo)
            End Sub

            ''' <summary>El registro del archivo del comprobante (nuevo, sin ID ni PDF).</summary>
            Protected Function FillgMaestraObject(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Origen As String, ByVal ConnectionString As String) As CLS_gMaestraInfo
                _guardataConnectionString = ConnectionString
                Dim c As CLS_ComprobanteInfo = ComprobanteInfo
                Return New CLS_gMaestraInfo With {
                    .UUID = c.UUID, .Version = c.Version, .Serie = c.FolioSeries, .Folio = CStr(c.FolioNumber), .Origen = Origen,
                    .RfcEmisor = c.EmisorRFC, .RfcReceptor = c.ReceptorRfc, .NombreReceptor = c.ReceptorName, .Moneda = c.Moneda,
                    .Subtotal = CDbl(c.SubTotal), .Iva = CDbl(c.Iva), .Total = CDbl(c.Total),
                    .FechaFacturacion = c.InvoiceDate, .FechaTimbrado = c.FechaTimbrado, .XML = c.CFDXML,
                    .Cancelado = c.IsCancelledInGuardata,
                    .Informacion = If(c.IsCancelledInGuardata, "Cancelado ante el SAT", "Vigente")}
            End Function

            ''' <summary>La entrada de bitácora de la importación del comprobante del archivo.</summary>
            Protected Function FillBitacoraObject(ByVal gMaestraInfo As CLS_gMaestraInfo) As CLS_BitacoraInfo
                Return New CLS_BitacoraInfo With {
                    .Evento = "Importar Factura", .FechaDeEvento = Now, .FechaImportacion = Now,
                    .FileName = String.Format("{0}{1}", gMaestraInfo.Serie, gMaestraInfo.Folio), .IdgMaestra = gMaestraInfo.ID,
                    .Origen = gMaestraInfo.Origen, .Usuario = If(PROCNASA.GLOBAL.gUsuario Is Nothing, String.Empty, PROCNASA.GLOBAL.gUsuario.Login),
                    .XML = gMaestraInfo.XML, .Message = "El comprobante se ha importado con Éxito"}
            End Function

            ''' <summary>Guarda el PDF del comprobante en el archivo (tabla GPDF); devuelve su Id.</summary>
            Protected Function SavePDFDocument(ByVal gMaestraInfo As CLS_gMaestraInfo, ByVal PDF As Byte()) As Integer
                Using cn As New NpgsqlConnection(_guardataConnectionString)
                    cn.Open()
                    Using cmd As New NpgsqlCommand("INSERT INTO GPDF (UUID, PDF) VALUES (@UUID, @PDF) RETURNING ID", cn)
                        cmd.Parameters.AddWithValue("UUID", gMaestraInfo.UUID)
                        cmd.Parameters.AddWithValue("PDF", If(PDF, New Byte() {}))
                        Return Convert.ToInt32(cmd.ExecuteScalar())
                    End Using
                End Using
            End Function

        End Class

    End Class

End Namespace
