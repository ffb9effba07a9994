Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de estados del complemento de comercio exterior: el libro CCEESTADO (tabla FACTURAK_CCE_ESTADOS: CODIGO_ESTADO, DESCRIPCION).
    ''' </summary>
    Public Class cceEstado
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEESTADO", "Estados", "FACTURAK_CCE_ESTADOS", "CODIGO_ESTADO", "DESCRIPCION")
        End Sub

    End Class

End Namespace
