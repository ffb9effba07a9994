Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Catálogo de entidades federativas (CatalogCode, CatalogDescription): el libro m_BookName.
    ''' </summary>
    Public Class EntidadesFederativas

        Public ReadOnly m_BookName As String = "ENTIDADESFEDERATIVAS"

    End Class

End Namespace
