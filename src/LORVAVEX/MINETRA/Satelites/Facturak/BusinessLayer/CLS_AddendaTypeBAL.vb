Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Tipo de addenda (complemento de un cliente especial) asignado al receptor de un comprobante:
    ''' su clave (columna AddendaTypeCode de FACTURAK_CLIENTES, p. ej. "ADDENDA_AACH") dice con qué
    ''' envío especial se manda el comprobante (CLS_SpecialCustomerSender).
    ''' </summary>
    Public Class CLS_AddendaTypeBAL

        ''' <summary>
        ''' La clave del tipo de addenda del receptor del comprobante (por su Id de cliente o su RFC);
        ''' vacía cuando no tiene.
        ''' </summary>
        Public Function GetAddendaTypeCode(ByVal Comprobante As CLS_ComprobanteInfo) As String
            If Comprobante Is Nothing Then Return String.Empty
            Dim dt As DataTable = Query("SELECT AddendaTypeCode FROM FACTURAK_CLIENTES WHERE AddendaTypeCode <> '' AND (Id = @Id OR (@Id = 0 AND UPPER(Rfc) = UPPER(@Rfc))) ORDER BY Id LIMIT 1",
                                        "Id", Comprobante.IDCliente, "Rfc", If(Comprobante.ReceptorRfc, String.Empty).Trim())
            Return If(dt.Rows.Count = 0, String.Empty, CStr(dt.Rows(0)(0)).Trim())
        End Function

    End Class

End Namespace
