Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento de pago con varios pagos en un solo recibo (xFEC1130010, xFEC1130011, xFEC1130012).
    ''' </summary>
    Partial Public Class CLS_RecepcionPagosBAL

        ''' <summary>
        ''' Guarda los pagos de un recibo con sus documentos relacionados en una sola transacción; cada
        ''' pago queda con su Id, con el que después se liga al comprobante timbrado (UpdatePagoGen).
        ''' </summary>
        ''' <returns>El Id del primer pago.</returns>
        Public Function SaveMulti(ByVal PagosList As List(Of CLS_Pago)) As Integer
            Return Save(PagosList)
        End Function

    End Class

End Namespace
