' Builds the SAT Pagos 2.0 complement node for a CFDI of type P from CLS_Pago objects, and passes
' it to CLS_OperacionBAL to generate and store the receipt. ConvertPagotoCFDPago walks each
' payment and its related documents. It writes amounts through Importe, which parses with Numero
' in invariant culture and formats to two decimals. Blank optional values are dropped through
' Opcional. While building the Pago elements it adds up the total in pesos, and that total becomes
' the Totales element placed before them.
Imports System.Globalization
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Comprobante de recepción de pagos: CFDI 4.0 de tipo P con el complemento de pagos 2.0.
    ''' </summary>
    Partial Public Class CLS_RecepcionPagosBAL

        Private Const Pagos20Namespace As String = "http://www.sat.gob.mx/Pagos20"

        ''' <summary>
        ''' El nodo pago20:Pagos (complemento de recepción de pagos 2.0) de los pagos dados, con sus
        ''' documentos relacionados y el total de los pagos en pesos (Totales).
        ''' </summary>
        Public Function ConvertPagotoCFDPago(ByVal PagosList As List(Of CLS_Pago)) As XElement
            ' A null or empty list throws, so the Pagos node always holds at least one Pago.
            If PagosList Is Nothing OrElse PagosList.Count = 0 Then Throw New ArgumentException("No hay pagos que convertir.")
            Dim pago20 As XNamespace = Pagos20Namespace
            Dim xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
            Dim MontoTotal As Decimal = 0
            Dim Pagos As New List(Of XElement)
            For Each Pago As CLS_Pago In PagosList
                ' Payments in MXN, or with a blank rate, are written with TipoCambioP "1" whatever
                ' rate they carry.
                Dim TipoCambio As String = If(String.IsNullOrWhiteSpace(Pago.TipoCambioP) OrElse Pago.MonedaP = "MXN", "1", Pago.TipoCambioP.Trim())
                ' Each payment adds Monto times its rate. For example, Monto "100.50" at rate
                ' "17.25" adds 1733.625. An unparsable value counts as 0.
                MontoTotal += Numero(Pago.Monto) * Numero(TipoCambio)
                ' Opcional returns Nothing for blank values, and XElement ignores Nothing content,
                ' so those attributes are simply left out. A payment with no Documentos list gets
                ' no DoctoRelacionado children. EquivalenciaDR comes from TipoCambioDR and
                ' NumParcialidad defaults to "1". ObjetoImpDR is always "01".
                Pagos.Add(New XElement(pago20 + "Pago",
                                       New XAttribute("FechaPago", Pago.FechaPago),
                                       New XAttribute("FormaDePagoP", Pago.FormaDePagoP),
                                       New XAttribute("MonedaP", If(String.IsNullOrWhiteSpace(Pago.MonedaP), "MXN", Pago.MonedaP)),
                                       New XAttribute("TipoCambioP", TipoCambio),
                                       New XAttribute("Monto", Importe(Pago.Monto)),
                                       Opcional("NumOperacion", Pago.NumOperacion),
                                       Opcional("RfcEmisorCtaOrd", Pago.RfcEmisorCtaOrd),
                                       Opcional("NomBancoOrdExt", Pago.NomBancoOrdExt),
                                       Opcional("CtaOrdenante", Pago.CtaOrdenante),
                                       Opcional("RfcEmisorCtaBen", Pago.RfcEmisorCtaBen),
                                       Opcional("CtaBeneficiario", Pago.CtaBeneficiario),
                                       Opcional("TipoCadPago", Pago.TipoCadPago),
                                       Opcional("CertPago", Pago.CertPago),
                                       Opcional("CadPago", Pago.CadPago),
                                       Opcional("SelloPago", Pago.SelloPago),
                                       If(Pago.Documentos, New List(Of CLS_DoctoRelacionado)).Select(
                                           Function(d) New XElement(pago20 + "DoctoRelacionado",
                                                                    New XAttribute("IdDocumento", d.IdDocumento),
                                                                    Opcional("Serie", d.Serie),
                                                                    Opcional("Folio", d.Folio),
                                                                    New XAttribute("MonedaDR", If(String.IsNullOrWhiteSpace(d.MonedaDR), "MXN", d.MonedaDR)),
                                                                    New XAttribute("EquivalenciaDR", If(String.IsNullOrWhiteSpace(d.TipoCambioDR), "1", d.TipoCambioDR.Trim())),
                                                                    New XAttribute("NumParcialidad", If(String.IsNullOrWhiteSpace(d.NumParcialidad), "1", d.NumParcialidad.Trim())),
                                                                    New XAttribute("ImpSaldoAnt", Importe(d.ImpSaldoAnt)),
                                                                    New XAttribute("ImpPagado", Importe(d.ImpPagado)),
                                                                    New XAttribute("ImpSaldoInsoluto", Importe(d.ImpSaldoInsoluto)),
                                                                    New XAttribute("ObjetoImpDR", "01")))))
            Next
            ' MontoTotalPagos uses Math.Round's default to-even rounding, while Importe rounds
            ' away from zero. For example, 1733.625 is written here as "1733.62", but Importe
            ' would give "1733.63".
            Return New XElement(pago20 + "Pagos",
                                New XAttribute(XNamespace.Xmlns + "pago20", Pagos20Namespace),
                                New XAttribute(xsi + "schemaLocation", "http://www.sat.gob.mx/Pagos20 http://www.sat.gob.mx/sitio_internet/cfd/Pagos/Pagos20.xsd"),
                                New XAttribute("Version", "2.0"),
                                New XElement(pago20 + "Totales", New XAttribute("MontoTotalPagos", Math.Round(MontoTotal, 2).ToString("0.00", CultureInfo.InvariantCulture))),
                                Pagos)
        End Function

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de pago de la operación con el complemento de
        ''' pagos (y la addenda dada); ComprobanteRelacionado, cuando se da, es el comprobante de pago
        ''' que sustituye. Devuelve el comprobante guardado.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary2(ByVal Operacion As CLS_OperacionInfo, ByVal Pagos As XElement, ByVal Addenda As CLS_AddendaInfo, Optional ByVal ComprobanteRelacionado As CLS_ComprobanteInfo = Nothing) As CLS_ComprobanteInfo
            ' A null complement is rejected before any generation starts.
            If Pagos Is Nothing Then Throw New ArgumentNullException(NameOf(Pagos))
            ' The operation layer gets this class's connection string, so the receipt is written
            ' to the same database the payments are read from.
            Dim OperacionBAL As New CLS_OperacionBAL With {.ConnectionString = ConnectionString}
            Return OperacionBAL.GenerarComprobante(Operacion, Addenda, Pagos, ComprobanteRelacionado, True, True)
        End Function

        ''' <summary>
        ''' Null is treated as empty. A failed parse leaves the result at 0 instead of throwing.
        ''' NumberStyles.Number accepts a sign and thousands separators, so "1,234.5" becomes
        ''' 1234.5.
        ''' </summary>
        Private Shared Function Numero(ByVal Valor As String) As Decimal
            Dim Resultado As Decimal
            Decimal.TryParse(If(Valor, String.Empty).Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, Resultado)
            Return Resultado
        End Function

        ''' <summary>
        ''' For example, "2.345" becomes "2.35" and "abc" becomes "0.00". The output always uses a
        ''' dot and two decimals.
        ''' </summary>
        Private Shared Function Importe(ByVal Valor As String) As String
            Return Math.Round(Numero(Valor), 2, MidpointRounding.AwayFromZero).ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' The value is trimmed before it is written. The Nothing return is what lets the caller's
        ''' XElement skip the attribute.
        ''' </summary>
        Private Shared Function Opcional(ByVal Nombre As String, ByVal Valor As String) As XAttribute
            If String.IsNullOrWhiteSpace(Valor) Then Return Nothing
            Return New XAttribute(Nombre, Valor.Trim())
        End Function

    End Class

End Namespace
