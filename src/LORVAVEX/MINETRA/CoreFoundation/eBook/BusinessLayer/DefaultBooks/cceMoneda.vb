Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Catálogo de monedas del complemento de comercio exterior: el libro CCEMONEDA (tabla FACTURAK_CCE_MONEDAS: CODIGO_MONEDA, DESCRIPCION).
    ''' </summary>
    Public Class cceMoneda
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEMONEDA", "Monedas", "FACTURAK_CCE_MONEDAS", "CODIGO_MONEDA", "DESCRIPCION")
        End Sub

    End Class

End Namespace
