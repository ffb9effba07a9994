Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Definición de un formato de reporte (tabla EBOOK_REPORTS): su nombre y el archivo del
    ''' reporte.
    ''' </summary>
    Public Class CLS_ReportInfo

        Public Property Id As Integer
        Public Property Name As String = String.Empty
        Public Property FileName As String = String.Empty

    End Class

End Namespace
