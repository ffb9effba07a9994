Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Definición de un libro (tabla EBOOK_BOOKS): su nombre, la tabla que guarda sus documentos
    ''' (encabezado y detalle) y la plantilla con la que se captura.
    ''' </summary>
    Public Class CLS_BookInfo

        ''' <summary>
        ''' Estado de un comprobante ante el SAT cuando existe y no está cancelado.
        ''' </summary>
        Public Const ESTATUS_VIGENTE As String = "Vigente"
        ''' <summary>
        ''' Estado de un comprobante ante el SAT cuando fue cancelado.
        ''' </summary>
        Public Const ESTATUS_CANCELADO As String = "Cancelado"

        Public Property Id As Integer
        Public Property Name As String = String.Empty
        Public Property Description As String = String.Empty
        ''' <summary>
        ''' Tabla de los encabezados de los documentos del libro.
        ''' </summary>
        Public Property HeaderTableName As String = String.Empty
        ''' <summary>
        ''' Tabla de los renglones de detalle; vacía cuando el libro no tiene detalle.
        ''' </summary>
        Public Property DetailTableName As String = String.Empty
        Public Property TemplateId As Integer

    End Class

End Namespace
