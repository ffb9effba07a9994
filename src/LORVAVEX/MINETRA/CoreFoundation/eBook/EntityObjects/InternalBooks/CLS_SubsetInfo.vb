Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

    ''' <summary>
    ''' Un subconjunto (proceso) configurado en el sistema por su nombre (tabla EBOOK_SUBSETS): la
    ''' pantalla que lo ejecuta.
    ''' </summary>
    Public Class CLS_SubsetInfo

        Public Property Id As Integer
        Public Property Name As String = String.Empty
        ''' <summary>
        ''' Clase de la pantalla que abre el subconjunto.
        ''' </summary>
        Public Property FormName As String = String.Empty

    End Class

End Namespace
