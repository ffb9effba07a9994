Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ' El libro de códigos postales es uno de los catálogos de ayuda de comercio exterior.
    Partial Public Class cceCodigosPostales
        Inherits CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCECODIGOSPOSTALES", "Códigos postales", "FACTURAK_CCE_CODIGOSPOSTALES", "CODIGO_POSTAL", "ESTADO")
        End Sub

    End Class

End Namespace
