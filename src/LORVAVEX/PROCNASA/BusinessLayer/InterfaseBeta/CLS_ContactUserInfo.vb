Namespace Global.LORVAVEX.PROCNASA.BusinessLayer.InterfaseBeta

    ''' <summary>
    ''' Usuario con que el contacto de un proveedor entra a consultar sus resultados.
    ''' </summary>
    Public Class CLS_ContactUserInfo
        Public Property UserName As String = String.Empty
        Public Property Password As String = String.Empty
    End Class

End Namespace
