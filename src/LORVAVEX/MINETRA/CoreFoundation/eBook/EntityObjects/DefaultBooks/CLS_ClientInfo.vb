Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Un cliente del libro de clientes de la contabilidad (tabla EBOOK_CLIENTES), con su cuenta
    ''' contable.
    ''' </summary>
    Public Class CLS_ClientInfo

        Public Property Id As Integer
        Public Property RFC As String = String.Empty
        Public Property NombreComercial As String = String.Empty
        ''' <summary>
        ''' Cuenta contable del cliente.
        ''' </summary>
        Public Property CveCtaContable As String = String.Empty
        ''' <summary>
        ''' Cuenta bancaria con que paga el cliente.
        ''' </summary>
        Public Property NumCtaPago As String = String.Empty
        Public Property Email As String = String.Empty

    End Class

End Namespace
