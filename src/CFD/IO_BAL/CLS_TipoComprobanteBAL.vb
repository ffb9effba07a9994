Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.CFD.IO_BAL

    ''' <summary>
    ''' Los tipos de comprobante con el nombre que les da la biblioteca de CFD (CFD.IO_CLS).
    ''' </summary>
    Public Class CLS_TipoComprobanteBAL
        Inherits LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_TipoComprobanteBAL

        Public Shadows Function GetTipoComprobante(ByVal Id As Integer) As CFD.IO_CLS.CLS_TipoComprobanteInfo
            Return FirstOrNothing(Of CFD.IO_CLS.CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE Id = @Id", "Id", Id))
        End Function

        Public Shadows Function GetTiposComprobante() As List(Of CFD.IO_CLS.CLS_TipoComprobanteInfo)
            Return ToList(Of CFD.IO_CLS.CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id"))
        End Function

    End Class

    ''' <summary>
    ''' La empresa que opera el sistema, con el nombre de la biblioteca de CFD.
    ''' </summary>
    Public Class CLS_CompaniaBAL
        Inherits LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
    End Class

End Namespace
