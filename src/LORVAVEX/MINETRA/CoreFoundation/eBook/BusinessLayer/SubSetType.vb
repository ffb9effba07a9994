Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Subconjuntos (procesos) que las pantallas buscan por tipo; cada uno se configura en
    ''' EBOOK_SUBSETS con el nombre del tipo (InternalBooks.CLS_SubSet).
    ''' </summary>
    Public Enum SubSetType
        XmlAndPdf
    End Enum

End Namespace
