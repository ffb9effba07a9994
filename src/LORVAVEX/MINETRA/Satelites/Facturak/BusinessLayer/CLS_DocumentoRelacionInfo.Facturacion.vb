Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_DocumentoRelacionInfo

        ''' <summary>
        ''' Importe por cobrar del documento, como lo captura la rejilla de xFEC590010: es el Monto.
        ''' </summary>
        Public Property MontoPorCobrar As Decimal
            Get
                Return Monto
            End Get
            Set(ByVal value As Decimal)
                Monto = value
            End Set
        End Property

    End Class

End Namespace
