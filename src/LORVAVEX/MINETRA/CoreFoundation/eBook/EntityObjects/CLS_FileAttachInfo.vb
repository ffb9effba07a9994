Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Archivo anexo a un registro (tabla EBOOK_FILEATTACH): el grupo (el nombre del tipo del
    ''' registro, p. ej. CLS_PrintTemplateInfo.TypeName) y el Id del registro (IdSec) lo identifican.
    ''' </summary>
    Public Class CLS_FileAttachInfo

        ''' <summary>Id del anexo; 0 mientras no se ha guardado.</summary>
        Public Property Id As Integer
        Public Property Grupo As String = String.Empty
        ''' <summary>Id del registro al que pertenece el anexo.</summary>
        Public Property IdSec As Integer
        Public Property FileName As String = String.Empty
        Public Property FileData As Byte()
        Public Property ContentType As String = String.Empty

    End Class

End Namespace
