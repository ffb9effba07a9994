Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de municipios del complemento de comercio exterior: el libro CCEMUNICIPIO (tabla FACTURAK_CCE_MUNICIPIOS: CODIGO_MUNICIPIO, DESCRIPCION).
    ''' </summary>
    Public Class cceMunicipio
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEMUNICIPIO", "Municipios", "FACTURAK_CCE_MUNICIPIOS", "CODIGO_MUNICIPIO", "DESCRIPCION")
        End Sub

    End Class

End Namespace
