Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Catálogo de INCOTERMS del complemento de comercio exterior (AYUDA_COD_UBIGEO, DESCRIPCION): el libro m_BookName.
    ''' </summary>
    Public Class cceIncoterm

        Public ReadOnly m_BookName As String = "CCEINCOTERM"

    End Class

End Namespace
