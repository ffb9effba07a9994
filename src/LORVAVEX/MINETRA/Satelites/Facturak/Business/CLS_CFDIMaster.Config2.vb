Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    Partial Public Class CLS_CFDIMaster

        ''' <summary>
        ''' Deja el libro de clientes listo para CFDI 3.3: la tabla de clientes del esquema ya tiene
        ''' sus campos, así que no hay nada que agregar.
        ''' </summary>
        Public Sub ActualizarBookClientesCfdi333()
        End Sub

        ''' <summary>
        ''' Deja el libro de productos listo para CFDI 3.3: la tabla de productos del esquema ya tiene
        ''' ClaveProdServ y ClaveUnidad, así que no hay nada que agregar.
        ''' </summary>
        Public Sub ActualizarBookProductosCfdi333()
        End Sub

    End Class

End Namespace
