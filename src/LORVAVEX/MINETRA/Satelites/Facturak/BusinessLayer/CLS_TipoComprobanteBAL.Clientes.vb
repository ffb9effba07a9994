Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_TipoComprobanteBAL

        ''' <summary>
        ''' El tipo de comprobante con esa clave (FC factura, NC nota de crédito...), o Nothing.
        ''' </summary>
        Public Function GetTipoComprobanteByClave(ByVal Clave As String) As CLS_TipoComprobanteInfo
            Return FirstOrNothing(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE Clave = @Clave ORDER BY Id", "Clave", If(Clave, String.Empty).Trim()))
        End Function

        ''' <summary>
        ''' Los tipos de comprobante de la dirección del ejemplo (emitidos o recibidos) y, cuando su
        ''' Id es mayor que cero, con ese Id.
        ''' </summary>
        Public Function FindBy(ByVal TipoComprobante As CLS_TipoComprobanteInfo) As List(Of CLS_TipoComprobanteInfo)
            If TipoComprobante Is Nothing Then Throw New ArgumentNullException(NameOf(TipoComprobante))
            Return ToList(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE CFDDirection = @CFDDirection AND (@Id <= 0 OR Id = @Id) ORDER BY Id",
                                                            "CFDDirection", TipoComprobante.CFDDirection, "Id", TipoComprobante.Id))
        End Function

    End Class

End Namespace
