Imports System.Globalization
Imports System.IO
Imports System.Text
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CFDLib.Entities.Retenciones

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' CFDI de retenciones e información de pagos 2.0 (tabla FACTURAK_RETENCIONES): su XML, sellado
    ''' con el certificado activo y timbrado por el PAC, su exportación y su cancelación ante el SAT.
    ''' </summary>
    Public Class CLS_RetencionesBAL

        Private Const RetencionesNamespace As String = "http://www.sat.gob.mx/esquemas/retencionpago/2"

        ''' <summary>Conexión de la base de datos; vacía, la del sistema.</summary>
        Public Property ConnectionString As String

        ''' <summary>
        ''' La retención con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetRetencion(ByVal Id As Integer) As RetencionesEntity
            Dim dt As DataTable = QueryOn(ConnectionString, "SELECT * FROM FACTURAK_RETENCIONES WHERE Id = @Id", "Id", Id)
            If dt.Rows.Count = 0 Then Return Nothing
            Return New RetencionesEntity With {.Retenciones = ToList(Of RetencionesEntity.RetencionesData)(dt)(0)}
        End Function

        ''' <summary>
        ''' La retención como comprobante, con su XML y su timbre, para el visor; Nothing si no existe.
        ''' </summary>
        Public Function GetComprobanteXML(ByVal Id As Integer) As CLS_ComprobanteInfo
            Dim Retencion As RetencionesEntity = GetRetencion(Id)
            If Retencion Is Nothing Then Return Nothing
            Dim r As RetencionesEntity.RetencionesData = Retencion.Retenciones
            Return New CLS_ComprobanteInfo With {.CFDXML = r.CFDXML, .UUID = r.UUID, .FolioSeries = r.Serie, .FolioNumber = r.FolioInt,
                                                 .EmisorRFC = r.RfcE, .ReceptorRfc = r.RfcR, .ReceptorName = r.NomDenRazSocR,
                                                 .Total = r.MontoTotOperacion, .InvoiceDate = r.FechaExp, .IsCancelled = r.IsCancelled}
        End Function

        ''' <summary>
        ''' Escribe el XML de la retención en la carpeta, como Serie+Folio_UUID.xml.
        ''' </summary>
        Public Sub ExportToXML(ByVal Id As Integer, ByVal Carpeta As String)
            Dim Retencion As RetencionesEntity = GetRetencion(Id)
            If Retencion Is Nothing OrElse String.IsNullOrEmpty(Retencion.Retenciones.CFDXML) Then Return
            With Retencion.Retenciones
                File.WriteAllText(Path.Combine(Carpeta, String.Format("{0}{1}_{2}.xml", .Serie, .FolioInt, .UUID)), .CFDXML, New UTF8Encoding(False))
            End With
        End Sub

        ''' <summary>
        ''' Arma el CFDI de retenciones 2.0 de la retención; con Timbrar lo sella con el certificado
        ''' activo, lo timbra por medio del PAC y guarda su UUID y su XML timbrado.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary2(ByVal Retencion As RetencionesEntity, ByVal Timbrar As Boolean) As XDocument
            If Retencion Is Nothing Then Throw New ArgumentNullException(NameOf(Retencion))
            Dim r As RetencionesEntity.RetencionesData = Retencion.Retenciones
            Dim ret As XNamespace = RetencionesNamespace
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim fecha As DateTime = New DateTime(r.FechaExp.Ticks - r.FechaExp.Ticks Mod TimeSpan.TicksPerSecond)
            Dim Documento As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing),
                New XElement(ret + "Retenciones", New XAttribute(XNamespace.Xmlns + "retenciones", RetencionesNamespace),
                    New XAttribute("Version", "2.0"), New XAttribute("FolioInt", r.FolioInt), New XAttribute("FechaExp", fecha.ToString("yyyy-MM-ddTHH:mm:ss", inv)),
                    New XAttribute("LugarExpRetenc", r.LugarExpRetenc), New XAttribute("CveRetenc", r.CveRetenc),
                    New XElement(ret + "Emisor", New XAttribute("RfcE", r.RfcE), New XAttribute("NomDenRazSocE", r.NomDenRazSocE), New XAttribute("RegimenFiscalE", r.RegimenFiscalE)),
                    New XElement(ret + "Receptor", New XAttribute("NacionalidadR", "Nacional"),
                        New XElement(ret + "Nacional", New XAttribute("RfcR", r.RfcR), New XAttribute("NomDenRazSocR", r.NomDenRazSocR), New XAttribute("DomicilioFiscalR", r.DomicilioFiscalR))),
                    New XElement(ret + "Periodo", New XAttribute("MesIni", r.MesIni), New XAttribute("MesFin", r.MesFin), New XAttribute("Ejercicio", r.Ejercicio)),
                    New XElement(ret + "Totales", New XAttribute("MontoTotOperacion", r.MontoTotOperacion.ToString("0.00", inv)), New XAttribute("MontoTotGrav", r.MontoTotGrav.ToString("0.00", inv)),
                        New XAttribute("MontoTotExent", r.MontoTotExent.ToString("0.00", inv)), New XAttribute("MontoTotRet", r.MontoTotRet.ToString("0.00", inv)))))
            If Not Timbrar Then Return Documento

            Dim Timbrado As New CLS_ComprobanteInfo
            CLS_ComprobanteBAL.SellarYTimbrar(Documento, Timbrado, CLS_ComprobanteBAL.CertificadoVigente(fecha))
            Dim Resultado As XDocument = XDocument.Parse(Timbrado.CFDXML)
            r.UUID = CStr(Resultado.Descendants().First(Function(e) e.Name.LocalName = "TimbreFiscalDigital").Attribute("UUID"))
            r.CFDXML = Timbrado.CFDXML
            QueryOn(ConnectionString, "UPDATE FACTURAK_RETENCIONES SET UUID = @UUID, CFDXML = @CFDXML WHERE Id = @Id", "UUID", r.UUID, "CFDXML", r.CFDXML, "Id", r.Id)
            Return Resultado
        End Function

        ''' <summary>
        ''' Cancela la retención timbrada ante el SAT por medio del PAC y guarda su acuse; el rechazo del
        ''' PAC se lanza con su motivo.
        ''' </summary>
        Public Sub CancelarRetencion(ByVal Retencion As RetencionesEntity)
            If Retencion Is Nothing Then Throw New Exception("No existe la retención.")
            Dim r As RetencionesEntity.RetencionesData = Retencion.Retenciones
            If String.IsNullOrEmpty(r.UUID) Then Throw New Exception(String.Format("La retención {0}-{1} no está timbrada.", r.Serie, r.FolioInt))
            r.AcuseCancelado = CLS_ComprobanteBAL.PAC().Cancelar(r.RfcE, r.UUID, "02", String.Empty)
            r.IsCancelled = True
            r.IsCancelledSAT = True
            QueryOn(ConnectionString, "UPDATE FACTURAK_RETENCIONES SET IsCancelled = true, IsCancelledSAT = true, AcuseCancelado = @Acuse WHERE Id = @Id", "Acuse", r.AcuseCancelado, "Id", r.Id)
        End Sub

    End Class

End Namespace
