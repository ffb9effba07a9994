Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Npgsql
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Security

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Sello y timbrado de los CFDI, su cancelación y estado ante el SAT (por medio del PAC), nuevo
    ''' sello y parámetros del código QR de los comprobantes.
    ''' </summary>
    ''' <remarks>
    ''' El PAC se encuentra en la carpeta de registros del ajuste PACDirectory.
    ''' </remarks>
    Partial Public Class CLS_ComprobanteBAL

        Private Const FechaCfdi As String = "yyyy-MM-ddTHH:mm:ss"
        Private Const XsiNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"

        Private Shared ReadOnly OrdenComprobante As String() = {"Version", "Serie", "Folio", "Fecha", "Sello", "FormaPago", "NoCertificado", "Certificado", "CondicionesDePago",
                                                                "SubTotal", "Descuento", "Moneda", "TipoCambio", "Total", "TipoDeComprobante", "Exportacion", "MetodoPago",
                                                                "LugarExpedicion", "Confirmacion"}

        Private Shared _canceloDocumento As Boolean

        ''' <summary>
        ''' Si la última cancelación pedida se hizo (o el documento ya estaba cancelado).
        ''' </summary>
        Public Shared ReadOnly Property CanceloDocumento As Boolean
            Get
                Return _canceloDocumento
            End Get
        End Property

        Public Shared Sub SetCanceloDocumento(ByVal Value As Boolean)
            _canceloDocumento = Value
        End Sub

        ''' <summary>
        ''' El correo que se envía es la solicitud de cancelación del comprobante.
        ''' </summary>
        Public Property EsSolicitudCancelacion As Boolean

#Region "Sello y timbrado"

        ''' <summary>
        ''' El servicio de timbrado y cancelación del PAC.
        ''' </summary>
        Friend Shared Function PAC() As Global.PAC.ServicioTimbrado
            Return New Global.PAC.ServicioTimbrado(ConfigurationManager.AppSettings("PACDirectory"))
        End Function

        ''' <summary>
        ''' El certificado de sello digital activo y vigente en la fecha del comprobante; lanza una
        ''' excepción cuando no lo hay.
        ''' </summary>
        Friend Shared Function CertificadoVigente(ByVal Fecha As DateTime) As CLS_CertificadoInfo
            Dim Certificado As CLS_CertificadoInfo = New CLS_CertificadoBAL().GetCertificadoActivo(Fecha)
            If Certificado Is Nothing OrElse Certificado.Certificate Is Nothing OrElse Certificado.PrivateKey Is Nothing Then
                Throw New InvalidOperationException("No hay un certificado de sello digital activo para sellar el comprobante.")
            End If
            If Certificado.ValidTo < Fecha Then
                Throw New InvalidOperationException(String.Format("El certificado de sello digital {0} venció el {1:d}.", Certificado.SerialNumber, Certificado.ValidTo))
            End If
            Return Certificado
        End Function

        ''' <summary>
        ''' Sella el CFDI con el certificado: escribe NoCertificado y Certificado (del .cer) y el Sello,
        ''' la firma SHA-256 RSA de su cadena original con la llave privada. Devuelve la cadena original.
        ''' </summary>
        Friend Shared Function Sellar(ByVal Documento As XDocument, ByVal Certificado As CLS_CertificadoInfo) As String
            Dim Root As XElement = Documento.Root
            Root.SetAttributeValue("NoCertificado", Certificado.SerialNumber)
            Root.SetAttributeValue("Certificado", Convert.ToBase64String(Certificado.Certificate))
            Root.SetAttributeValue("Sello", String.Empty)
            ' Los atributos del comprobante en el orden del esquema, que es el de la cadena original.
            Root.ReplaceAttributes(Root.Attributes().OrderBy(Function(a) If(a.IsNamespaceDeclaration OrElse a.Name.Namespace <> XNamespace.None, -1, Array.IndexOf(OrdenComprobante, a.Name.LocalName))).ToList())
            Dim Cadena As String = CadenaOriginal(Root)
            Dim Llave As AsymmetricKeyParameter = LlavePrivada(Certificado)
            Dim Signer As ISigner = SignerUtilities.GetSigner("SHA256withRSA")
            Signer.Init(True, Llave)
            Dim Bytes As Byte() = Encoding.UTF8.GetBytes(Cadena)
            Signer.BlockUpdate(Bytes, 0, Bytes.Length)
            Root.SetAttributeValue("Sello", Convert.ToBase64String(Signer.GenerateSignature()))
            Return Cadena
        End Function

        ''' <summary>
        ''' La llave privada del certificado: .key del SAT (PKCS#8 cifrada con la contraseña) o .pfx.
        ''' </summary>
        Private Shared Function LlavePrivada(ByVal Certificado As CLS_CertificadoInfo) As AsymmetricKeyParameter
            Dim Password As Char() = If(Certificado.Password, String.Empty).ToCharArray()
            Try
                Return PrivateKeyFactory.DecryptKey(Password, Certificado.PrivateKey)
            Catch
                Using stream As New MemoryStream(Certificado.PrivateKey)
                    Dim pfx As New Org.BouncyCastle.Pkcs.Pkcs12Store(stream, Password)
                    Dim aliasName As String = pfx.Aliases.Cast(Of String)().First(Function(a) pfx.IsKeyEntry(a))
                    Return pfx.GetKey(aliasName).Key
                End Using
            End Try
        End Function

        ''' <summary>
        ''' Cadena original del CFDI: "||" y los valores de sus atributos separados por "|", en el
        ''' orden del documento (el del esquema), con sus nodos y complementos, sin el Sello y el
        ''' Certificado del comprobante, el timbre ni la Addenda; cada valor sin espacios al inicio ni
        ''' al final y con sus espacios internos reducidos a uno.
        ''' </summary>
        Friend Shared Function CadenaOriginal(ByVal Root As XElement) As String
            Dim Valores As New List(Of String)
            AgregarValores(Root, Root, Valores)
            Return "||" & String.Join("|", Valores) & "||"
        End Function

        Private Shared Sub AgregarValores(ByVal Element As XElement, ByVal Root As XElement, ByVal Valores As List(Of String))
            For Each a As XAttribute In Element.Attributes()
                If a.IsNamespaceDeclaration OrElse a.Name.Namespace = XsiNamespace Then Continue For
                If Element Is Root AndAlso (a.Name.LocalName = "Sello" OrElse a.Name.LocalName = "Certificado") Then Continue For
                Dim Valor As String = String.Join(" ", a.Value.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries))
                If Valor.Length > 0 Then Valores.Add(Valor)
            Next
            For Each Child As XElement In Element.Elements()
                If Child.Name.LocalName = "Addenda" OrElse Child.Name.LocalName = "TimbreFiscalDigital" Then Continue For
                AgregarValores(Child, Root, Valores)
            Next
        End Sub

        ''' <summary>
        ''' Sella el CFDI con el certificado, lo timbra en el PAC y lo deja en el comprobante
        ''' (CFDXML, cadena original, sello y número de certificado). El PAC lanza una excepción con el
        ''' motivo cuando lo rechaza.
        ''' </summary>
        Friend Shared Sub SellarYTimbrar(ByVal Documento As XDocument, ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Certificado As CLS_CertificadoInfo)
            ComprobanteInfo.OriginalString = Sellar(Documento, Certificado)
            ComprobanteInfo.CertificateSerialNumber = Certificado.SerialNumber
            ComprobanteInfo.DigitalSeal = CStr(Documento.Root.Attribute("Sello"))
            ComprobanteInfo.CFDXML = PAC().Timbrar(ToXml(Documento))
        End Sub

        ''' <summary>
        ''' El documento como texto XML con su declaración UTF-8, sin sangría.
        ''' </summary>
        Friend Shared Function ToXml(ByVal Documento As XDocument) As String
            Using sw As New Utf8StringWriter()
                Documento.Save(sw, SaveOptions.DisableFormatting)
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

#Region "Cancelación"

        ''' <summary>
        ''' Cancela el comprobante: lo marca cancelado y pide su cancelación al SAT por medio del PAC
        ''' (CancelaCFDIRetry); con Pregunta (quien llama ya pidió confirmación) muestra el motivo de un
        ''' rechazo. Devuelve más de 0 cuando quedó cancelado ante el SAT (o cuando, sin timbre, solo se
        ''' cancela en el sistema).
        ''' </summary>
        Public Function CancelaComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Pregunta As Boolean) As Integer
            If ComprobanteInfo Is Nothing OrElse ComprobanteInfo.Id <= 0 Then Return 0
            If Not ComprobanteInfo.IsCancelled Then
                ComprobanteInfo.IsCancelled = True
                ComprobanteInfo.CancelledOn = DateTime.Now
                Save(ComprobanteInfo)
                SetOperacionCancelada(ComprobanteInfo)
            End If
            If String.IsNullOrEmpty(ComprobanteInfo.UUID) Then
                SetCanceloDocumento(True)
                Return 1
            End If
            Return CancelaCFDIRetry(ComprobanteInfo, Pregunta)
        End Function

        ''' <summary>
        ''' Pide (o vuelve a pedir) al SAT, por medio del PAC, la cancelación del comprobante timbrado
        ''' y guarda el acuse y su estado. Devuelve 1 cuando el SAT lo cancela; 0 sin UUID o cuando el
        ''' PAC lo rechaza (con Pregunta se muestra el motivo).
        ''' </summary>
        Public Function CancelaCFDIRetry(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Pregunta As Boolean) As Integer
            If ComprobanteInfo Is Nothing OrElse String.IsNullOrEmpty(ComprobanteInfo.UUID) Then Return 0
            Dim Acuse As String
            Try
                Acuse = PAC().Cancelar(ComprobanteInfo.EmisorRFC, ComprobanteInfo.UUID, "02", String.Empty)
            Catch ex As Global.PAC.PACException
                If Pregunta Then MessageBox.Show(ex.Message, "Cancelar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End Try
            With ComprobanteInfo
                If Not .IsCancelled Then .CancelledOn = DateTime.Now
                .IsCancelled = True
                .isCancelledSAT = True
                .CancelledOnSAT = DateTime.Now
                .AcuseCancelado = Acuse
                .EstatusSAT = "Cancelado"
                .EstatusCancelacion = CLS_ComprobanteInfo.eEstatusCancelacion.Cancelado
            End With
            Save(ComprobanteInfo)
            SetOperacionCancelada(ComprobanteInfo)
            SetCanceloDocumento(True)
            Return 1
        End Function

        ''' <summary>
        ''' Cancela un comprobante importado como los generados (CancelaComprobante sin preguntar).
        ''' </summary>
        Public Function CancelaComprobanteImportado(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Return CancelaComprobante(ComprobanteInfo, False)
        End Function

        ''' <summary>
        ''' Marca cancelada la operación de la que nace el comprobante.
        ''' </summary>
        Private Sub SetOperacionCancelada(ByVal ComprobanteInfo As CLS_ComprobanteInfo)
            If ComprobanteInfo.OperationId <= 0 Then Return
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_OPERACIONES SET IsCancelled = true, IsCancelledonSAT = @SAT WHERE Id = @Id AND BookId = @BookId", cn)
                    cmd.Parameters.AddWithValue("SAT", ComprobanteInfo.isCancelledSAT)
                    cmd.Parameters.AddWithValue("Id", ComprobanteInfo.OperationId)
                    cmd.Parameters.AddWithValue("BookId", ComprobanteInfo.OperationBookId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

#End Region

#Region "Estado ante el SAT"

        ''' <summary>
        ''' Estado del CFDI ante el SAT, por medio del PAC: "Vigente", "Cancelado" o "No Encontrado".
        ''' </summary>
        Public Function EstatusAnteSAT(ByVal RfcEmisor As String, ByVal RfcReceptor As String, ByVal Total As Double, ByVal UUID As String) As String
            Return PAC().ConsultarEstado(RfcEmisor, RfcReceptor, CDec(Total), UUID)
        End Function

        ''' <summary>
        ''' Guarda el estado de cancelación del comprobante (local y ante el SAT, sus fechas y
        ''' EstatusSAT) en su registro, buscado por UUID; devuelve los renglones cambiados.
        ''' </summary>
        Public Function SetComprobanteVigente(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            If ComprobanteInfo Is Nothing OrElse String.IsNullOrWhiteSpace(ComprobanteInfo.UUID) Then Return 0
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("UPDATE FACTURAK_COMPROBANTES SET IsCancelled = @IsCancelled, CancelledOn = @CancelledOn, isCancelledSAT = @isCancelledSAT, " &
                                               "CancelledOnSAT = @CancelledOnSAT, EstatusSAT = @EstatusSAT WHERE UPPER(UUID) = UPPER(@UUID)", cn)
                    cmd.Parameters.AddWithValue("IsCancelled", ComprobanteInfo.IsCancelled)
                    cmd.Parameters.AddWithValue("CancelledOn", ComprobanteInfo.CancelledOn)
                    cmd.Parameters.AddWithValue("isCancelledSAT", ComprobanteInfo.isCancelledSAT)
                    cmd.Parameters.AddWithValue("CancelledOnSAT", ComprobanteInfo.CancelledOnSAT)
                    cmd.Parameters.AddWithValue("EstatusSAT", If(ComprobanteInfo.EstatusSAT, String.Empty))
                    cmd.Parameters.AddWithValue("UUID", ComprobanteInfo.UUID.Trim())
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' SetComprobanteVigente de un comprobante emitido.
        ''' </summary>
        Public Function SetComprobanteEmitidoVigente(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            Return SetComprobanteVigente(ComprobanteInfo)
        End Function

#End Region

#Region "Nuevo sello"

        ''' <summary>
        ''' Vuelve a sellar y timbrar un comprobante que no se timbró: con el certificado vigente y la
        ''' fecha actual, y guarda el XML timbrado. Lanza una excepción si ya tiene timbre o si el PAC
        ''' lo rechaza. Devuelve el Id del comprobante.
        ''' </summary>
        Public Function ResignComprobante(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
            If ComprobanteInfo Is Nothing OrElse String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then
                Throw New InvalidOperationException("El comprobante no tiene XML que sellar.")
            End If
            If Not String.IsNullOrEmpty(ComprobanteInfo.UUID) Then
                Throw New InvalidOperationException(String.Format("El comprobante {0} {1} ya está timbrado.", ComprobanteInfo.FolioSeries, ComprobanteInfo.FolioNumber))
            End If
            Dim Documento As XDocument = XDocument.Parse(ComprobanteInfo.CFDXML.Trim())
            Dim Addenda As XElement = Documento.Root.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "Addenda")
            If Addenda IsNot Nothing Then Addenda.Remove()
            Dim Fecha As DateTime = DateTime.Now
            Documento.Root.SetAttributeValue("Fecha", Fecha.ToString(FechaCfdi, CultureInfo.InvariantCulture))
            SellarYTimbrar(Documento, ComprobanteInfo, CertificadoVigente(Fecha))
            If Addenda IsNot Nothing Then
                Dim Timbrado As XDocument = XDocument.Parse(ComprobanteInfo.CFDXML)
                Timbrado.Root.Add(Addenda)
                ComprobanteInfo.CFDXML = ToXml(Timbrado)
            End If
            ComprobanteInfo.InvoiceDate = DateTime.MinValue
            ComprobanteInfo.FechaTimbrado = DateTime.MinValue
            Return Save(ComprobanteInfo)
        End Function

#End Region

#Region "Nota de crédito"

        ''' <summary>
        ''' Genera la nota de crédito de la operación facturada por el importe de su ExtraNumerico8:
        ''' un comprobante de egreso de la misma serie y receptor, relacionado (tipo 01) con el CFDI de
        ''' la operación; la imprime (con PrintNotSend) y la envía como la factura. Devuelve la nota
        ''' timbrada, o Nothing cuando no hay importe.
        ''' </summary>
        Public Function GeneraNotaCredito(ByVal Operacion As CLS_OperacionInfo, ByVal PrintNotSend As Boolean, ByVal Configuracion As Object) As CLS_ComprobanteInfo
            If Operacion Is Nothing OrElse Operacion.ExtraNumerico8 = 0 Then Return Nothing
            Dim Importe As Decimal = Math.Abs(Operacion.ExtraNumerico8)
            Dim Tasa As Decimal = If(Operacion.TasaIva > 1, Operacion.TasaIva / 100D, Operacion.TasaIva)
            Dim Nota As New CLS_OperacionInfo With {
                .BookId = Operacion.BookId, .Serie = Operacion.Serie, .FolioSerie = Operacion.FolioSerie,
                .Receptor = Operacion.Receptor, .Sucursal = Operacion.Sucursal, .ExpedidoEn = Operacion.ExpedidoEn,
                .TipoComprobante = New CLS_TipoComprobanteInfo With {.TipoCfd = TypeCFD.Egreso, .TipoOperacion = TipoOperacion.NotaCredito},
                .UsoCFDI = "G02", .FormaPago = Operacion.FormaPago, .MetodoPago = "PUE", .Moneda = Operacion.Moneda, .Paridad = Operacion.Paridad,
                .ResidenciaFiscal = Operacion.ResidenciaFiscal, .NumRegIdTrib = Operacion.NumRegIdTrib,
                .TipoRelacionCFDIRelacionado = "01", .UUIDCFDIRelacionado = Operacion.UUID, .InvoiceDate = DateTime.Now}
            Nota.Detalle.Add(New CLS_OperacionDetalleInfo With {
                .ClaveProdServ = "84111506", .ClaveUnidad = "ACT", .Descripcion = "Nota de crédito", .Cantidad = 1,
                .ValorUnitario = Importe, .Importe = Importe, .IvaPorciento = Tasa * 100D, .IvaImporte = Math.Round(Importe * Tasa, 2)})
            Dim OperacionBAL As New CLS_OperacionBAL With {.ConnectionString = ConnectionString}
            Dim NotaCredito As CLS_ComprobanteInfo = OperacionBAL.GenerarComprobante(Nota, Nothing, Nothing, Nothing, True, False)
            PrintAndSendByMail(NotaCredito, PrintNotSend, True)
            Return NotaCredito
        End Function

#End Region

#Region "Código QR"

        ''' <summary>
        ''' Parámetros del código QR del CFDI en el reporte: QRCode, la dirección de verificación del
        ''' SAT (id, re, rr, tt y fe, los últimos 8 caracteres del sello) y sus partes UUID, RfcEmisor,
        ''' RfcReceptor y Total.
        ''' </summary>
        Public Sub LoadQRCodeParameters(ByVal Report As ReportDocument, ByVal ComprobanteInfo As CLS_ComprobanteInfo)
            If Report Is Nothing OrElse ComprobanteInfo Is Nothing Then Return
            Dim Sello As String = If(ComprobanteInfo.DigitalSeal, String.Empty)
            If Sello.Length = 0 AndAlso Not String.IsNullOrWhiteSpace(ComprobanteInfo.CFDXML) Then
                Try
                    Sello = If(CStr(XDocument.Parse(ComprobanteInfo.CFDXML.Trim()).Root.Attribute("Sello")), String.Empty)
                Catch ex As Xml.XmlException
                End Try
            End If
            Dim Total As String = ComprobanteInfo.Total.ToString("0.######", CultureInfo.InvariantCulture)
            Dim QRCode As String = String.Format("https://verificacfdi.facturaelectronica.sat.gob.mx/default.aspx?id={0}&re={1}&rr={2}&tt={3}&fe={4}",
                                                 ComprobanteInfo.UUID, ComprobanteInfo.EmisorRFC, ComprobanteInfo.ReceptorRfc, Total,
                                                 If(Sello.Length > 8, Sello.Substring(Sello.Length - 8), Sello))
            Report.SetParameterValue("QRCode", QRCode)
            Report.SetParameterValue("UUID", If(ComprobanteInfo.UUID, String.Empty))
            Report.SetParameterValue("RfcEmisor", If(ComprobanteInfo.EmisorRFC, String.Empty))
            Report.SetParameterValue("RfcReceptor", If(ComprobanteInfo.ReceptorRfc, String.Empty))
            Report.SetParameterValue("Total", Total)
        End Sub

#End Region

    End Class

End Namespace
