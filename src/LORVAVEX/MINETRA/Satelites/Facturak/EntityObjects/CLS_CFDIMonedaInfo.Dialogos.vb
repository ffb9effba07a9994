Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_CFDIMonedaInfo

        ''' <summary>
        ''' La clave de la moneda (como CodigoCFD).
        ''' </summary>
        Public ReadOnly Property Moneda As String
            Get
                Return Clave
            End Get
        End Property

        ''' <summary>
        ''' Fin de la vigencia de la moneda en el catálogo; sin fin, la fecha máxima.
        ''' </summary>
        Public Property FechaFin As Date = Date.MaxValue

    End Class

End Namespace
