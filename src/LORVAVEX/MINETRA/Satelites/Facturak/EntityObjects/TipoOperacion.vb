Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Operación que registra un tipo de comprobante (CLS_TipoComprobanteInfo.TipoOperacion).
    ''' </summary>
    ''' <remarks>
    ''' Ninguna no se emite (solo inicia la cancelación) y PreFactura es el tipo con que se
    ''' capturan las operaciones nuevas antes de emitirlas. Las pantallas nombran algunas
    ''' operaciones de más de una manera; esos nombres comparten valor. Todos no es una operación:
    ''' pide los comprobantes de cualquier operación.
    ''' </remarks>
    Public Enum TipoOperacion As Integer
        Todos = -1
        Ninguna = 0
        ''' <summary>Factura de ingreso.</summary>
        Ingreso = 1
        FacturaEmitida = 1
        Venta = 1
        ''' <summary>Nota de crédito (egreso) sobre facturas.</summary>
        NotasCredito = 2
        NOTA_CREDITO = 2
        NotaCredito = 2
        NotasDeCredito = 2
        EgresosFacturas = 2
        PreFactura = 3
        Traslado = 4
        ''' <summary>Cobranza (recepción de pagos).</summary>
        Cobranza = 5
        NotaDebito = 6
        NotaPago = 7
        Donativo = 8
        Nomina = 9
        Compra = 10
        Servicio = 11
        Arrendamiento = 12
        IngresosPorFacturasAnticipos = 13
        IngresosFacturasAplicacionAnticipo = 14
        EgresosFacturasDeAnticipos = 15
        IngresosDeFacturasDeNotasDeCreditoPorDevolucion = 16
        IngresosDeFacturasDeNotasDeCreditoPorDescuento = 17
        IngresosDeFacturasDeNotasDeCredito = 18
        ''' <summary>Nota de crédito de los CFD anteriores al CFDI.</summary>
        NOTA_CREDITO_CFD = 19
    End Enum

End Namespace
