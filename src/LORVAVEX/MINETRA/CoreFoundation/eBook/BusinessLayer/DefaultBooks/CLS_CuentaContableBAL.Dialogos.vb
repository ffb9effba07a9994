Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    Partial Public Class CLS_CuentaContableBAL

        ''' <summary>
        ''' Descripción (en EBOOK_HELPS) de la ayuda de las cuentas de nivel 8 del libro dado: las
        ''' cuentas de pago (bancarias) del catálogo.
        ''' </summary>
        Public Function GetHelp_CuentaNivel8(ByVal BookName As String) As String
            Return BookName & "_Nivel8"
        End Function

        ''' <summary>
        ''' La cuenta con esa clave (como LoadCuentaContable), o Nothing.
        ''' </summary>
        Public Function MiCuenta(ByVal CveCtaContable As Object) As CLS_CuentaContableInfo
            Return LoadCuentaContable(CveCtaContable)
        End Function

    End Class

End Namespace
