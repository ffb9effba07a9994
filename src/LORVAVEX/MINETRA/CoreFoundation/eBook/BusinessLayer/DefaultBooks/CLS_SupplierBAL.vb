Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Proveedores del libro de proveedores; el importador de CFDI sólo lo crea.
    ''' </summary>
    Public Class CLS_SupplierBAL
    End Class

End Namespace
