Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Tipos de comprobante (tabla FACTURAK_TIPOSCOMPROBANTE).
    ''' </summary>
    Public Class CLS_TipoComprobanteBAL

        ''' <summary>
        ''' El tipo con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetTipoComprobante(ByVal Id As Integer) As CLS_TipoComprobanteInfo
            Return FirstOrNothing(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Todos los tipos, por Id.
        ''' </summary>
        Public Function GetTiposComprobante() As List(Of CLS_TipoComprobanteInfo)
            Return ToList(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id"))
        End Function

        ''' <summary>
        ''' Los tipos que se pueden emitir: todos menos los de operación Ninguna.
        ''' </summary>
        Public Function GetTiposComprobanteParaEmision() As List(Of CLS_TipoComprobanteInfo)
            Return ToList(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE TipoOperacion <> @Ninguna ORDER BY Id",
                                                            "Ninguna", TipoOperacion.Ninguna))
        End Function

        ''' <summary>
        ''' Tabla de tipos con sus columnas TipoComprobanteId y Nombre.
        ''' </summary>
        Public Function GetTiposComprobanteTable() As DataTable
            Return Query("SELECT Id AS TipoComprobanteId, Descripcion AS Nombre, TipoCfd, TipoOperacion FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id")
        End Function

    End Class

End Namespace
