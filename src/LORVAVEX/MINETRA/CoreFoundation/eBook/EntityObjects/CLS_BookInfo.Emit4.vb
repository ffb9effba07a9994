Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    Partial Public Class CLS_BookInfo

        ''' <summary>
        ''' Libros del sistema por su clave (CLS_Book.GetBook los busca por ese número).
        ''' </summary>
        Public Enum eBookCode
            eLibroCajaChica = 0
        End Enum

    End Class

End Namespace
