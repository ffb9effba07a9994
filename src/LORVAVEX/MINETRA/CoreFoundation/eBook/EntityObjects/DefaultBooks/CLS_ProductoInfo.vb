Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Producto del catálogo de productos (CLS_ProductInfo) con el nombre con que lo piden las
    ''' pantallas de facturación.
    ''' </summary>
    Public Class CLS_ProductoInfo
        Inherits CLS_ProductInfo

    End Class

End Namespace
