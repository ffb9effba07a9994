Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Catálogo de unidades de medida del complemento de comercio exterior: el libro CCEUNIDADMEDIDA (tabla FACTURAK_CCE_UNIDADESMEDIDA: CODIGO_UNIDAD, DESCRIPCION).
    ''' </summary>
    Public Class cceUnidadMedida
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEUNIDADMEDIDA", "Unidades de medida", "FACTURAK_CCE_UNIDADESMEDIDA", "CODIGO_UNIDAD", "DESCRIPCION")
        End Sub

    End Class

End Namespace
