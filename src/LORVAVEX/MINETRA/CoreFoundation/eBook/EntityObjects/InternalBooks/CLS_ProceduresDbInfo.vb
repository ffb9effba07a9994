Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

    ''' <summary>
    ''' Un procedimiento de la base de datos registrado en un grupo (tabla EBOOK_PROCEDURES).
    ''' </summary>
    Public Class CLS_ProceduresDbInfo

        Public Property Id As Integer
        Public Property GroupName As String = String.Empty
        ''' <summary>
        ''' Nombre del procedimiento, sin el prefijo con que lo ejecutan las pantallas.
        ''' </summary>
        Public Property Name As String = String.Empty

    End Class

End Namespace
