Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Comprobante de recepción de pagos (CFDI con el complemento de pagos 2.0).
    ''' </summary>
    Partial Public Class CLS_RecepcionPagosBAL

        ''' <summary>
        ''' El nodo pago20:Pagos (complemento de recepción de pagos 2.0) de los pagos dados.
        ''' </summary>
        Public Function ConvertPagotoCFDPago(ByVal PagosList As List(Of CLS_Pago)) As XElement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de pago de la operación con el complemento
        ''' de pagos; devuelve el comprobante guardado.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary2(ByVal Operacion As CLS_OperacionInfo, ByVal Pagos As XElement, ByVal Addenda As CLS_AddendaInfo, Optional ByVal ComprobanteRelacionado As CLS_ComprobanteInfo = Nothing) As CLS_ComprobanteInfo
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
