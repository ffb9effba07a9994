Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Cancelación de CFDI ante el SAT. Aquí sólo el texto del estatus de cancelación que las
    ''' pantallas de emitidos muestran junto al código; las demás partes añaden sus miembros en
    ''' sus propias piezas (CLS_CancelacionCFDI.&lt;Parte&gt;.vb).
    ''' </summary>
    Partial Public Class CLS_CancelacionCFDI

        ''' <summary>
        ''' Texto legible del estatus de cancelación de un comprobante.
        ''' </summary>
        Public Shared Function GetEstatusCancelacion(ByVal Estatus As CLS_ComprobanteInfo.eEstatusCancelacion) As String
            Select Case Estatus
                Case CLS_ComprobanteInfo.eEstatusCancelacion.Ninguno
                    Return "Sin solicitud"
                Case CLS_ComprobanteInfo.eEstatusCancelacion.enviado
                    Return "Solicitud enviada"
                Case CLS_ComprobanteInfo.eEstatusCancelacion.Cancelado
                    Return "Cancelado"
                Case Else
                    Return CInt(Estatus).ToString()
            End Select
        End Function

    End Class

End Namespace
