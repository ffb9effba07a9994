Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Proveedor del libro de proveedores.
    ''' </summary>
    Public Class CLS_SupplierInfo

        ''' <summary>
        ''' Tipo de persona que indica el RFC (12 caracteres la moral, 13 la física).
        ''' </summary>
        Public Enum eRFCType
            Moral = 0
            Fisica = 1
        End Enum

    End Class

End Namespace
