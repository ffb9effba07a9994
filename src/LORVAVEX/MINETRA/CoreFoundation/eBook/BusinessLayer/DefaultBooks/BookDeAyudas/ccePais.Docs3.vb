Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ' El libro de países es uno de los catálogos de ayuda de comercio exterior.
    Partial Public Class ccePais
        Inherits CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEPAIS", "Países", "FACTURAK_CCE_PAISES", "CODIGO_PAIS", "DESCRIPCION")
        End Sub

    End Class

End Namespace
