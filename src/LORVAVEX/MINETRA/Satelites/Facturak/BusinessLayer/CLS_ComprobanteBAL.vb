Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Guarda y lee los comprobantes fiscales (tabla FACTURAK_COMPROBANTES).
    ''' </summary>
    ''' <remarks>
    ''' Cada columna de la tabla se llama como la propiedad de CLS_ComprobanteInfo que guarda. Los
    ''' datos fiscales que faltan en el registro (UUID, versión, RFC, importes, fecha de timbrado) se
    ''' toman del XML del comprobante al guardarlo. Sin ConnectionString se usa la conexión del
    ''' sistema (CONFIG.SystemConnectionString).
    ''' </remarks>
    Public Class CLS_ComprobanteBAL

        Private Const TableName As String = "FACTURAK_COMPROBANTES"

        Private _connectionString As String

        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

#Region "Guardar"

        ''' <summary>
        ''' Guarda el comprobante: lo inserta cuando su Id es 0 o menos (y le asigna el nuevo Id) o
        ''' actualiza su renglón. Antes completa desde su XML los datos fiscales que le faltan.
        ''' </summary>
        ''' <param name="FechaComprobante">Fecha que se registra como la del comprobante;
        ''' DateTime.MinValue (Nothing, o sin darla) conserva la que tiene.</param>
        ''' <returns>El Id del comprobante.</returns>
        Public Function Save(ByVal ComprobanteInfo As CLS_ComprobanteInfo, Optional ByVal FechaComprobante As DateTime = Nothing) As Integer
            If ComprobanteInfo Is Nothing Then Throw New ArgumentNullException(NameOf(ComprobanteInfo))
            If FechaComprobante > DateTime.MinValue Then ComprobanteInfo.InvoiceDate = FechaComprobante
            CompletarValoresDesdeXML(ComprobanteInfo)

            Dim props As List(Of PropertyInfo) = StoredProperties()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    For Each prop As PropertyInfo In props
                        Dim value As Object = prop.GetValue(ComprobanteInfo)
                        If prop.PropertyType.IsEnum Then value = Convert.ToInt32(value)
                        cmd.Parameters.AddWithValue(prop.Name, If(value, DBNull.Value))
                    Next
                    If ComprobanteInfo.Id > 0 Then
                        cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE Id = @Id", TableName,
                                                        String.Join(", ", props.Select(Function(p) String.Format("{0} = @{0}", p.Name))))
                        cmd.Parameters.AddWithValue("Id", ComprobanteInfo.Id)
                        If cmd.ExecuteNonQuery() = 0 Then
                            Throw New InvalidOperationException(String.Format("No existe el comprobante {0} del libro {1}.", ComprobanteInfo.Id, ComprobanteInfo.ComprobanteBookId))
                        End If
                    Else
                        cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING Id", TableName,
                                                        String.Join(", ", props.Select(Function(p) p.Name)),
                                                        String.Join(", ", props.Select(Function(p) "@" & p.Name)))
                        ComprobanteInfo.Id = Convert.ToInt32(cmd.ExecuteScalar())
                    End If
                End Using
            End Using
            Return ComprobanteInfo.Id
        End Function

        ''' <summary>
        ''' True cuando el comprobante tiene XML y al registro le falta alguno de los datos fiscales
        ''' que se leen de él; Save los completa.
        ''' </summary>
        Public Function FaltanValoresEnComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Boolean
            If ComprobanteInfo Is Nothing OrElse String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then Return False
            With ComprobanteInfo
                Return String.IsNullOrEmpty(.UUID) OrElse String.IsNullOrEmpty(.Version) OrElse
                       String.IsNullOrEmpty(.EmisorRFC) OrElse String.IsNullOrEmpty(.ReceptorRfc) OrElse
                       .Total = 0 OrElse .FechaTimbrado = DateTime.MinValue
            End With
        End Function

#End Region

#Region "Consultas"

        ''' <summary>
        ''' El comprobante con el Id y el ComprobanteBookId dados, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As CLS_ComprobanteInfo
            If ComprobanteInfo Is Nothing Then Throw New ArgumentNullException(NameOf(ComprobanteInfo))
            Return GetComprobanteByBookIdNum_Doc(ComprobanteInfo.Id, ComprobanteInfo.ComprobanteBookId)
        End Function

        ''' <summary>
        ''' El comprobante con el UUID dado; el módulo que lo pide no cambia la búsqueda.
        ''' </summary>
        Public Function GetComprobante(ByVal UUID As String, ByVal ModuleName As String) As CLS_ComprobanteInfo
            Return GetComprobanteByUUID(UUID)
        End Function

        ''' <summary>
        ''' El comprobante Num_Doc (su Id) del libro BookId, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetComprobanteByBookIdNum_Doc(ByVal Num_Doc As Integer, ByVal BookId As Integer) As CLS_ComprobanteInfo
            Return FindFirst("Id = @Id AND ComprobanteBookId = @BookId", New NpgsqlParameter("Id", Num_Doc), New NpgsqlParameter("BookId", BookId))
        End Function

        ''' <summary>
        ''' El comprobante timbrado con el UUID dado (sin distinguir mayúsculas), o Nothing.
        ''' </summary>
        Public Function GetComprobanteByUUID(ByVal UUID As String) As CLS_ComprobanteInfo
            If String.IsNullOrWhiteSpace(UUID) Then Return Nothing
            Return FindFirst("UPPER(UUID) = UPPER(@UUID)", New NpgsqlParameter("UUID", UUID.Trim()))
        End Function

        ''' <summary>
        ''' El comprobante de la serie y el folio dados, o Nothing.
        ''' </summary>
        Public Function GetComprobanteBySerieFolio(ByVal Serie As String, ByVal Folio As Integer) As CLS_ComprobanteInfo
            Return FindFirst("FolioSeries = @Serie AND FolioNumber = @Folio", New NpgsqlParameter("Serie", If(Serie, String.Empty).Trim()), New NpgsqlParameter("Folio", Folio))
        End Function

        ''' <summary>
        ''' Primer comprobante (menor Id) que cumple la condición, o Nothing.
        ''' </summary>
        Private Function FindFirst(ByVal Condition As String, ByVal ParamArray Parameters() As NpgsqlParameter) As CLS_ComprobanteInfo
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT * FROM {0} WHERE {1} ORDER BY Id LIMIT 1", TableName, Condition), cn)
                    cmd.Parameters.AddRange(Parameters)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            If dt.Rows.Count = 0 Then Return Nothing
            Return ToInfo(dt.Rows(0))
        End Function

        Private Shared Function ToInfo(ByVal row As DataRow) As CLS_ComprobanteInfo
            Dim info As New CLS_ComprobanteInfo()
            For Each prop As PropertyInfo In GetType(CLS_ComprobanteInfo).GetProperties()
                Dim col As DataColumn = row.Table.Columns(prop.Name)
                If col Is Nothing OrElse Not prop.CanWrite Then Continue For
                If IsDBNull(row(col)) Then
                    If prop.PropertyType Is GetType(String) Then prop.SetValue(info, Nothing)
                ElseIf prop.PropertyType.IsEnum Then
                    prop.SetValue(info, [Enum].ToObject(prop.PropertyType, row(col)))
                Else
                    prop.SetValue(info, Convert.ChangeType(row(col), prop.PropertyType))
                End If
            Next
            Return info
        End Function

        ''' <summary>
        ''' Propiedades que se guardan en columnas, salvo Id.
        ''' </summary>
        Private Shared Function StoredProperties() As List(Of PropertyInfo)
            Return GetType(CLS_ComprobanteInfo).GetProperties().Where(Function(p) p.CanWrite AndAlso p.Name <> "Id").ToList()
        End Function

#End Region

#Region "Reporte"

        ''' <summary>
        ''' Datos con que se imprime el comprobante: la tabla CFD con su registro, la tabla Serie con
        ''' la serie que lo emite, la tabla Cliente con su receptor (por su RFC) y las tablas que se leen de su XML (Comprobante, Emisor, Receptor,
        ''' Concepto, TimbreFiscalDigital...). Un comprobante sin XML da solo las tres primeras.
        ''' </summary>
        Public Function GetReportDataSource(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal SerieInfo As CLS_SerieInfo) As DataSet
            Dim ds As New DataSet("CFDI")
            ds.Tables.Add(ToTable("CFD", ComprobanteInfo))
            ds.Tables.Add(ToTable("Serie", SerieInfo))
            ds.Tables.Add(ToTable("Cliente", If(ComprobanteInfo Is Nothing, Nothing, New CLS_ClienteBAL().GetClienteByRfc(ComprobanteInfo.ReceptorRfc))))
            If ComprobanteInfo IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then
                Using reader As New StringReader(ComprobanteInfo.CFDXML.Trim())
                    ds.ReadXml(reader, XmlReadMode.InferSchema)
                End Using
            End If
            Return ds
        End Function

        ''' <summary>
        ''' Tabla con una columna por propiedad de texto, número, fecha o lógica del objeto y, si el
        ''' objeto no es Nothing, un renglón con sus valores.
        ''' </summary>
        Private Shared Function ToTable(Of T)(ByVal TableName As String, ByVal Entity As T) As DataTable
            Dim dt As New DataTable(TableName)
            Dim props = GetType(T).GetProperties().Where(Function(p) p.PropertyType.IsPrimitive OrElse p.PropertyType.IsEnum OrElse
                                                                     p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Decimal) OrElse
                                                                     p.PropertyType Is GetType(DateTime)).ToList()
            For Each prop As PropertyInfo In props
                dt.Columns.Add(prop.Name, If(prop.PropertyType.IsEnum, GetType(Integer), prop.PropertyType))
            Next
            If Entity IsNot Nothing Then
                dt.Rows.Add(props.Select(Function(p) If(p.GetValue(Entity), DBNull.Value)).ToArray())
            End If
            Return dt
        End Function

#End Region

#Region "XML del comprobante"

        ''' <summary>
        ''' Llena, desde el XML del comprobante (CFDI 3.2 a 4.0 y su timbre), los datos fiscales que
        ''' el registro aún no tiene. Un XML vacío o mal formado no cambia nada.
        ''' </summary>
        Private Shared Sub CompletarValoresDesdeXML(ByVal ComprobanteInfo As CLS_ComprobanteInfo)
            If String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then Return
            Dim xmlDoc As New XmlDocument()
            Try
                xmlDoc.LoadXml(ComprobanteInfo.CFDXML.Trim())
            Catch ex As XmlException
                Return
            End Try
            Dim root As XmlElement = xmlDoc.DocumentElement
            Dim emisor As XmlElement = FirstElement(root, "Emisor")
            Dim receptor As XmlElement = FirstElement(root, "Receptor")
            Dim timbre As XmlElement = FirstElement(root, "TimbreFiscalDigital")
            With ComprobanteInfo
                If String.IsNullOrEmpty(.Version) Then .Version = Attr(root, "Version")
                If String.IsNullOrEmpty(.FolioSeries) Then .FolioSeries = Attr(root, "Serie")
                If .FolioNumber = 0 Then Integer.TryParse(Attr(root, "Folio"), .FolioNumber)
                If .InvoiceDate = DateTime.MinValue Then DateTime.TryParse(Attr(root, "Fecha"), CultureInfo.InvariantCulture, DateTimeStyles.None, .InvoiceDate)
                If .SubTotal = 0 Then Decimal.TryParse(Attr(root, "SubTotal"), NumberStyles.Number, CultureInfo.InvariantCulture, .SubTotal)
                If .Total = 0 Then Decimal.TryParse(Attr(root, "Total"), NumberStyles.Number, CultureInfo.InvariantCulture, .Total)
                If String.IsNullOrEmpty(.Moneda) Then .Moneda = Attr(root, "Moneda")
                If .Paridad = 0 Then Decimal.TryParse(Attr(root, "TipoCambio"), NumberStyles.Number, CultureInfo.InvariantCulture, .Paridad)
                If String.IsNullOrEmpty(.CertificateSerialNumber) Then .CertificateSerialNumber = Attr(root, "NoCertificado")
                If String.IsNullOrEmpty(.DigitalSeal) Then .DigitalSeal = Attr(root, "Sello")
                If .Iva = 0 Then
                    Dim impuestos As XmlElement = root.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Impuestos")
                    Decimal.TryParse(Attr(impuestos, "TotalImpuestosTrasladados"), NumberStyles.Number, CultureInfo.InvariantCulture, .Iva)
                End If
                If String.IsNullOrEmpty(.EmisorRFC) Then .EmisorRFC = Attr(emisor, "Rfc")
                If String.IsNullOrEmpty(.ReceptorRfc) Then .ReceptorRfc = Attr(receptor, "Rfc")
                If String.IsNullOrEmpty(.ReceptorName) Then .ReceptorName = Attr(receptor, "Nombre")
                If String.IsNullOrEmpty(.UUID) Then .UUID = Attr(timbre, "UUID")
                If String.IsNullOrEmpty(.CertificadoSAT) Then .CertificadoSAT = Attr(timbre, "NoCertificadoSAT")
                If .FechaTimbrado = DateTime.MinValue Then DateTime.TryParse(Attr(timbre, "FechaTimbrado"), CultureInfo.InvariantCulture, DateTimeStyles.None, .FechaTimbrado)
            End With
        End Sub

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
