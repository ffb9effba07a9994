Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas

    ''' <summary>
    ''' Catálogo de códigos postales del complemento de comercio exterior: el libro m_BookName.
    ''' </summary>
    Public Class cceCodigosPostales

        Public ReadOnly m_BookName As String = "CCECODIGOSPOSTALES"

    End Class

End Namespace
