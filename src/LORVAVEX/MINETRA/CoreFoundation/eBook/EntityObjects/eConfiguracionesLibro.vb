Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Configuraciones de un libro; Folder es la carpeta de los archivos adjuntos a sus documentos.
    ''' </summary>
    Public Enum eConfiguracionesLibro
        Folder
    End Enum

End Namespace
