Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

#Region "Libros"

        ''' <summary>Libro de los encabezados del complemento de pagos de una operación (xFEC1020010).</summary>
        Public Const BookName As String = "CFDI_DOCTO_ENCABEZADO_RP"
        ''' <summary>Libro de los comprobantes de pago de un encabezado (xFEC1020010, xFEC1030010).</summary>
        Public Const BookName2 As String = "CFDI_DOCTO_COMPROBANTE_PAGOS"
        ''' <summary>Libro de los pagos de un comprobante de pago (xFEC1040010, xFEC1050010).</summary>
        Public Const BookName3 As String = "CFDI_DOCTO_PAGOS_RP"
        ''' <summary>Libro de los complementos de un comprobante de pago (xFEC1060010, xFEC1070010).</summary>
        Public Const BookName4 As String = "CFDI_DOCTO_COMPLEMENTO_RP"
        ''' <summary>Libro de los usuarios de un complemento (xFEC1080010, xFEC1090010).</summary>
        Public Const BookName5 As String = "CFDI_DOCTO_USUARIOS_RP"
        ''' <summary>Libro de las sucursales de un complemento (xFEC1100010, xFEC1110010).</summary>
        Public Const BookName6 As String = "CFDI_DOCTO_SUCURSALES_RP"

#End Region

#Region "Comprobante de pago"

        ''' <summary>
        ''' La operación de un comprobante de pago (tipo P) para el receptor dado, expedida en el
        ''' código postal dado (o en la sucursal, cuando se da), de la serie dada o, vacía, de la
        ''' primera serie de pagos; UUIDRelacionado es el CFDI que sustituye, con su tipo de relación.
        ''' </summary>
        Public Function CreateOperacionPago(ByVal CodigoPostal As String, ByVal Rfc As String, ByVal RazonSocial As String, ByVal ResidenciaFiscal As String, ByVal NumRegIdTrib As String,
                                            ByVal UUIDRelacionado As String, ByVal TipoRelacion As String, ByVal Sucursal As CLS_SurcursalInfo, ByVal Serie As String) As CLS_OperacionInfo
            Dim SerieBAL As New CLS_SerieBAL
            Dim SerieInfo As CLS_SerieInfo = If(String.IsNullOrWhiteSpace(Serie), Nothing, SerieBAL.GetSeriesBySerie(Serie.Trim()))
            If SerieInfo Is Nothing Then
                Dim SeriesPago As DataTable = SerieBAL.GetSeriesPAG()
                If SeriesPago.Rows.Count = 0 Then Throw New InvalidOperationException("No hay una serie de recepción de pagos.")
                SerieInfo = SerieBAL.GetSeriesBySerie(CStr(SeriesPago.Rows(0)("Serie")))
            End If
            Return New CLS_OperacionInfo With {
                .Serie = SerieInfo, .FolioSerie = SerieInfo.Serie, .BookId = SerieInfo.BookId,
                .ExpedidoEn = If(Sucursal, New CLS_SurcursalInfo With {.CodigoPostal = If(CodigoPostal, String.Empty)}),
                .Receptor = New CLS_ClienteInfo With {.Rfc = If(Rfc, String.Empty), .RazonSocial = If(RazonSocial, String.Empty)},
                .RFC = If(Rfc, String.Empty), .ResidenciaFiscal = If(ResidenciaFiscal, String.Empty), .NumRegIdTrib = If(NumRegIdTrib, String.Empty),
                .UsoCFDI = "CP01", .Moneda = "XXX", .InvoiceDate = DateTime.Now,
                .UUIDCFDIRelacionado = If(UUIDRelacionado, String.Empty),
                .TipoRelacionCFDIRelacionado = If(String.IsNullOrEmpty(UUIDRelacionado), String.Empty, If(String.IsNullOrEmpty(TipoRelacion), "04", TipoRelacion))}
        End Function

        ''' <summary>
        ''' Los pagos (con sus documentos relacionados) del complemento de pagos del CFDI dado; los
        ''' atributos del XML pasan a las propiedades del mismo nombre.
        ''' </summary>
        Public Function GetListPagosFromXML(ByVal CFDXML As String) As List(Of CLS_Pago)
            Dim Pagos As New List(Of CLS_Pago)
            If String.IsNullOrWhiteSpace(CFDXML) Then Return Pagos
            For Each Nodo As XElement In XDocument.Parse(CFDXML).Descendants().Where(Function(e) e.Name.LocalName = "Pago")
                Dim Pago As CLS_Pago = LeerAtributos(Of CLS_Pago)(Nodo)
                For Each Docto As XElement In Nodo.Elements().Where(Function(e) e.Name.LocalName = "DoctoRelacionado")
                    Dim Documento As CLS_DoctoRelacionado = LeerAtributos(Of CLS_DoctoRelacionado)(Docto)
                    If Docto.Attribute("EquivalenciaDR") IsNot Nothing Then Documento.TipoCambioDR = CStr(Docto.Attribute("EquivalenciaDR"))
                    Pago.Documentos.Add(Documento)
                Next
                Pagos.Add(Pago)
            Next
            Return Pagos
        End Function

        Private Shared Function LeerAtributos(Of T As New)(ByVal Nodo As XElement) As T
            Dim Item As New T
            For Each Atributo As XAttribute In Nodo.Attributes()
                Dim Prop As PropertyInfo = GetType(T).GetProperty(Atributo.Name.LocalName)
                If Prop IsNot Nothing AndAlso Prop.PropertyType Is GetType(String) AndAlso Prop.CanWrite Then Prop.SetValue(Item, Atributo.Value)
            Next
            Return Item
        End Function

        ''' <summary>
        ''' Los comprobantes de pago (tipo P) no cancelados con fecha entre Desde y Hasta (días
        ''' completos), con las columnas que lee la pantalla de pagos por timbrar (XFEC1000110);
        ''' "Orden SAT" empieza en falso.
        ''' </summary>
        Public Function GetComprobantesPagoByFechas(ByVal Desde As DateTime, ByVal Hasta As DateTime) As DataTable
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                Using cmd As New NpgsqlCommand("SELECT Id, ComprobanteBookId AS ""Serie"", COALESCE(FolioSeries, '') AS filfolioserie, COALESCE(UUID, '') AS ""Folio Fiscal"", " &
                                               "FolioNumber AS folio, false AS ""Orden SAT"", COALESCE(CertificateSerialNumber, '') AS ""FolioFiscal"", " &
                                               "COALESCE(InvoiceDate, FechaTimbrado) AS ""Fecha Comprobante"", FechaTimbrado AS ""Fecha Factura"", ReceptorRfc, ReceptorName, Total " &
                                               "FROM FACTURAK_COMPROBANTES WHERE CFDXML LIKE '%TipoDeComprobante=""P""%' AND NOT IsCancelled " &
                                               "AND InvoiceDate >= @Desde AND InvoiceDate < @Hasta ORDER BY InvoiceDate, Id", cn)
                    cmd.Parameters.AddWithValue("Desde", Desde.Date)
                    cmd.Parameters.AddWithValue("Hasta", Hasta.Date.AddDays(1))
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            For Each Columna As DataColumn In dt.Columns
                Columna.ReadOnly = False
            Next
            Return dt
        End Function

#End Region

    End Class

End Namespace
