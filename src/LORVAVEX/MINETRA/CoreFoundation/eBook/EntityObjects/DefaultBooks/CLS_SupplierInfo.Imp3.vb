Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Datos del proveedor en el libro de proveedores (tabla EBOOK_PROVEEDORES): los campos que la
    ''' carga de facturas de clientes (xFEC1160010) llena desde las columnas del archivo.
    ''' </summary>
    Partial Public Class CLS_SupplierInfo

        Public Property RecID As Integer
        ''' <summary>
        ''' RFC del proveedor: la clave por la que se busca.
        ''' </summary>
        Public Property VatId As String = String.Empty
        Public Property Name As String = String.Empty
        Public Property Email As String = String.Empty
        ''' <summary>
        ''' Clave de la validación interna que aplica al proveedor.
        ''' </summary>
        Public Property ValInterna As String = String.Empty
        ''' <summary>
        ''' Usuario que dio de alta o modificó al proveedor.
        ''' </summary>
        Public Property Login As String = String.Empty

    End Class

End Namespace
