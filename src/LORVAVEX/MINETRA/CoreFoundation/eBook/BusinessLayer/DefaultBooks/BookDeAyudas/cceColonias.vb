Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de colonias del complemento de comercio exterior: el libro CCECOLONIAS (tabla FACTURAK_CCE_COLONIAS: CODIGO_COLONIA, DESCRIPCION).
    ''' </summary>
    Public Class cceColonias
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCECOLONIAS", "Colonias", "FACTURAK_CCE_COLONIAS", "CODIGO_COLONIA", "DESCRIPCION")
        End Sub

    End Class

End Namespace
