Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' La empresa que opera el sistema (tabla EBOOK_COMPANIA).
    ''' </summary>
    Public Class CLS_CompaniaInfo

        ''' <summary>
        ''' Número del documento de la empresa; 0 mientras no está registrada.
        ''' </summary>
        Public Property Id As Integer
        Public Property Rfc As String = String.Empty
        Public Property RazonSocial As String = String.Empty
        Public Property NombreComercial As String = String.Empty
        Public Property Email As String = String.Empty

    End Class

End Namespace
