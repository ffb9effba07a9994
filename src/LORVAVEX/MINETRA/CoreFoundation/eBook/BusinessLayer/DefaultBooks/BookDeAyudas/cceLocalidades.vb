Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de localidades del complemento de comercio exterior: el libro CCELOCALIDADES (tabla FACTURAK_CCE_LOCALIDADES: CODIGO_LOCALIDAD, DESCRIPCION).
    ''' </summary>
    Public Class cceLocalidades
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCELOCALIDADES", "Localidades", "FACTURAK_CCE_LOCALIDADES", "CODIGO_LOCALIDAD", "DESCRIPCION")
        End Sub

    End Class

End Namespace
