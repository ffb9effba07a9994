Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    Partial Public Class CLS_CuentaContableBAL

        ''' <summary>
        ''' Da de alta las cuentas que la sesión guardó: cada variable es la clave de la cuenta nueva y
        ''' su valor el Id de la cuenta de la que se clona.
        ''' </summary>
        Public Sub AltaCuentaBySCR(ByVal SessionId As String, ByVal Descripcion As String)
            For Each var As KeyValuePair(Of String, String) In CLS_SESS_VARS.GetVars(SessionId)
                If GetCuentaInfo(var.Key) IsNot Nothing Then Continue For
                Save(New CLS_CuentaContableInfo With {.CveCtaContable = var.Key, .Descripcion = Descripcion}, GetObjectById(CInt(var.Value)))
            Next
        End Sub

    End Class

End Namespace
