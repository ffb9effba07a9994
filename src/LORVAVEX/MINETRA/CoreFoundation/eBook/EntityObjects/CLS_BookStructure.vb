Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Estructura de un libro que el programa da de alta cuando no existe: su definición y las
    ''' columnas (texto) de su tabla de encabezados, además de HDRId.
    ''' </summary>
    Public Class CLS_BookStructure
        Inherits CLS_BookInfo

        Public Property Fields As New List(Of String)

    End Class

End Namespace
