Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_HamptonOnQInfo

        ''' <summary>Tasa del IVA en porciento (16 es 16 %).</summary>
        Public Property IVA As Double
        ''' <summary>Serie en que se facturan los boletos y pedidos (xFEC500214, xFEC500214_33).</summary>
        Public Property SerieBoletos As String = String.Empty
        ''' <summary>Tipo de cuenta que se anota en las operaciones de boletos (ExtraNumerico2).</summary>
        Public Property TipoCuenta As Integer
        ''' <summary>1 permite editar el detalle y los datos del receptor en el editor de la factura.</summary>
        Public Property EditarDetalle As Integer
        ''' <summary>La misma operación se factura también en las bases de las otras razones sociales.</summary>
        Public Property FacturaMasDeUnaRazonSocial As Boolean
        ''' <summary>Carpeta de donde se importan las prefacturas.</summary>
        Public Property DirectorioDeEntrada As String = String.Empty
        ''' <summary>Tipo de interfaz de importación de prefacturas.</summary>
        Public Property TipoInterfaz As Integer
        ''' <summary>Imprime la factura al generarla.</summary>
        Public Property ImprimirFactura As Boolean
        ''' <summary>Cada usuario ve sólo sus prefacturas.</summary>
        Public Property PreFactPorUser As Boolean

    End Class

End Namespace
