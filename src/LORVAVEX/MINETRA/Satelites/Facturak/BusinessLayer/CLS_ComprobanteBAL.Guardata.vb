Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_ComprobanteBAL

        ''' <summary>
        ''' Guarda en el archivo (tabla GCOMPROBANTE), en la transacción dada, los datos del CFDI de
        ''' un comprobante del archivo.
        ''' </summary>
        Public Function Save(ByVal gComprobanteInfo As CLS_gComprobanteInfo, ByVal SQLCmd As CLS_SqlCommandWithTransaction) As Integer
            gComprobanteInfo.ID = Business.CLS_GuardataTable.Save(SQLCmd.Command, "GCOMPROBANTE", gComprobanteInfo, gComprobanteInfo.ID)
            Return gComprobanteInfo.ID
        End Function

    End Class

End Namespace
