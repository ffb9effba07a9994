Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Operación que registra un tipo de comprobante (CLS_TipoComprobanteInfo.TipoOperacion).
    ''' </summary>
    ''' <remarks>
    ''' Ninguna no se emite (solo inicia la cancelación) y PreFactura es el tipo con que se
    ''' capturan las operaciones nuevas antes de emitirlas.
    ''' </remarks>
    Public Enum TipoOperacion As Integer
        Ninguna = 0
        Ingreso = 1
        NotasCredito = 2
        PreFactura = 3
    End Enum

End Namespace
