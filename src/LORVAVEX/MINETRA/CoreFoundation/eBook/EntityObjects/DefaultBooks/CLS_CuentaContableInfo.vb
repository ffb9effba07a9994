Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Una cuenta del catálogo de cuentas contables (tabla EBOOK_CUENTASCONTABLES).
    ''' </summary>
    Public Class CLS_CuentaContableInfo

        Public Property Id As Integer
        Public Property CveCtaContable As String = String.Empty
        Public Property Descripcion As String = String.Empty
        Public Property CveCtaEquivalencia As String = String.Empty
        Public Property CategoriaCuenta As String = String.Empty
        ''' <summary>
        ''' Tipo de la cuenta: el primer dígito de su clave.
        ''' </summary>
        Public Property TipoCuenta As Integer
        ''' <summary>
        ''' Nivel de la cuenta en el catálogo.
        ''' </summary>
        Public Property NivelSum As Integer
        Public Property CtaBeneficiario As String = String.Empty

    End Class

End Namespace
