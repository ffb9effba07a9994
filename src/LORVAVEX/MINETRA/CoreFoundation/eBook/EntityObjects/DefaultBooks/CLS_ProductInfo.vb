Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Producto del catálogo de productos (tabla EBOOK_PRODUCTOS) con sus claves del SAT.
    ''' </summary>
    Public Class CLS_ProductInfo

        Public Property Id As Integer
        Public Property Code As String = String.Empty
        Public Property Description As String = String.Empty
        Public Property ClaveProdServ As String = String.Empty
        Public Property ClaveUnidad As String = String.Empty

    End Class

End Namespace
