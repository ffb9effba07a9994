Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Sucursal (por su nombre) en la que un usuario puede facturar.
    ''' </summary>
    Public Class CLS_UserSucursalInfo

        Public Property Id As Integer
        Public Property Usuario As String = String.Empty
        Public Property Sucursal As String = String.Empty

    End Class

End Namespace
