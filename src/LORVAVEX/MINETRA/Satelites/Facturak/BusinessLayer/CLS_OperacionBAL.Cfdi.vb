Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Generación del CFDI de una operación: el XML (3.3 o 4.0, según la configuración general),
    ''' su sello con el certificado de la serie, su timbrado en el PAC y su registro como comprobante.
    ''' </summary>
    Partial Public Class CLS_OperacionBAL

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de la operación; devuelve el Id del
        ''' comprobante (0 cuando no se generó).
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary(ByVal Operacion As CLS_OperacionInfo, Optional ByVal Addenda As CLS_AddendaInfo = Nothing) As Integer
            Dim Comprobante As CLS_ComprobanteInfo = CreateCfdWithLorvavexLibrary2(Operacion, Addenda)
            Return If(Comprobante Is Nothing, 0, Comprobante.Id)
        End Function

        ''' <summary>
        ''' Genera, sella, timbra y guarda el comprobante de la operación y marca la operación
        ''' generada; devuelve el comprobante guardado.
        ''' </summary>
        Public Function CreateCfdWithLorvavexLibrary2(ByVal Operacion As CLS_OperacionInfo, Optional ByVal Addenda As CLS_AddendaInfo = Nothing) As CLS_ComprobanteInfo
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' El comprobante de la operación sin sello ni timbre, para su vista previa; no se guarda.
        ''' </summary>
        Public Function GetFakeComprobante(ByVal Operacion As CLS_OperacionInfo, ByVal Addenda As CLS_AddendaInfo) As CLS_ComprobanteInfo
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' El comprobante de pago de la operación, con el complemento de pagos dado, sin sello ni
        ''' timbre, para su vista previa; no se guarda.
        ''' </summary>
        Public Function GetFakeComprobantePrepago(ByVal Operacion As CLS_OperacionInfo, ByVal Pagos As XElement, ByVal Addenda As CLS_AddendaInfo) As CLS_ComprobanteInfo
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Agrega al XML del comprobante la addenda capturada para la operación.
        ''' </summary>
        Public Sub GetAddendaToCfd(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Operacion As CLS_OperacionInfo, ByVal AddendaInfo As CLS_AddendaInfo)
            Throw New NotImplementedException()
        End Sub

        ''' <summary>
        ''' Guarda en la operación que ya se generó su comprobante (IsGenerated, CfdId, CfdBookId,
        ''' folio y UUID); devuelve los renglones cambiados.
        ''' </summary>
        Public Function UpdateStatusGenerado(ByVal Operacion As CLS_OperacionInfo) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
