Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de países del complemento de comercio exterior (CODIGO_PAIS, DESCRIPCION): el libro m_BookName.
    ''' </summary>
    Public Class ccePais

        Public ReadOnly m_BookName As String = "CCEPAIS"

    End Class

End Namespace
