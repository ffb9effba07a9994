Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix

    Partial Public Class CLS_ContabilizaBAL

        ''' <summary>
        ''' Las cuentas de moneda extranjera que le faltan al cliente (vacío cuando las tiene todas);
        ''' sin cliente, todas.
        ''' </summary>
        Public Function ValidaCuentasConfiguradasDolares(ByVal RFC As String, ByVal NombreComercial As String) As String
            Dim Cliente As CLS_ClientInfo = GetClient(RFC, NombreComercial)
            If Cliente Is Nothing Then Return "CveCtaContableME"
            Dim Cuenta As Object = Scalar("SELECT CveCtaContableME FROM EBOOK_CLIENTES WHERE Id = @Id", Cliente.Id.ToString(), String.Empty)
            If Cuenta Is Nothing OrElse String.IsNullOrEmpty(CStr(Cuenta)) Then Return "CveCtaContableME"
            Return String.Empty
        End Function

    End Class

End Namespace
