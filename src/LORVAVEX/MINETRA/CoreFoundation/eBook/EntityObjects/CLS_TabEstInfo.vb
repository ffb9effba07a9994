Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Una ayuda de búsqueda (tabla EBOOK_HELPS): la tabla en que se busca y hasta seis columnas
    ''' que muestra, con sus títulos. Description es el nombre con que se busca la ayuda.
    ''' </summary>
    Public Class CLS_TabEstInfo

        Public Property Id As Integer
        Public Property Description As String = String.Empty
        Public Property TableName As String = String.Empty
        Public Property Field1 As String = String.Empty
        Public Property Field2 As String = String.Empty
        Public Property Field3 As String = String.Empty
        Public Property Field4 As String = String.Empty
        Public Property Field5 As String = String.Empty
        Public Property Field6 As String = String.Empty
        Public Property Header1 As String = String.Empty
        Public Property Header2 As String = String.Empty
        Public Property Header3 As String = String.Empty
        Public Property Header4 As String = String.Empty
        Public Property Header5 As String = String.Empty
        Public Property Header6 As String = String.Empty

    End Class

End Namespace
