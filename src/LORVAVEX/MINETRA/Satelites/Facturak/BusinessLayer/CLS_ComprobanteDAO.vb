Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Consultas de los comprobantes (tabla FACTURAK_COMPROBANTES) para las ayudas de los pagos.
    ''' </summary>
    Public Class CLS_ComprobanteDAO

        ''' <summary>
        ''' Los recibos de pago cancelados del cliente (por su RFC), con su fecha de pago, importe
        ''' pagado y saldo insoluto de cada documento.
        ''' </summary>
        Public Function GetAyudaPagosCancelados(ByVal Cliente As Object) As DataTable
            Return Query("SELECT c.UUID, c.FechaTimbrado, c.UUID AS FolioFiscal, p.FechaPago, d.ImpPagado AS ImportePagado, d.ImpSaldoInsoluto AS ImporteSaldoInsoluto " &
                         "FROM FACTURAK_PAGOS p JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId AND c.ComprobanteBookId = p.ComprobanteBookId " &
                         "LEFT JOIN FACTURAK_PAGOS_DOCTOS d ON d.OperacionId = p.Id " &
                         "WHERE c.IsCancelled AND upper(p.RFC) = upper(@RFC) ORDER BY c.FechaTimbrado DESC",
                         "RFC", If(Cliente Is Nothing OrElse IsDBNull(Cliente), String.Empty, CStr(Cliente)).Trim())
        End Function

    End Class

End Namespace
