Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_TipoComprobanteInfo

        ''' <summary>
        ''' Tipos de comprobante que las pantallas tratan aparte, por la operación que registran
        ''' (EntityObjects.TipoOperacion).
        ''' </summary>
        Public Enum eTipoComprobante As Integer
            eCartaPorte = TipoOperacion.Traslado
            ReciboNomina = TipoOperacion.Nomina
        End Enum

    End Class

End Namespace
