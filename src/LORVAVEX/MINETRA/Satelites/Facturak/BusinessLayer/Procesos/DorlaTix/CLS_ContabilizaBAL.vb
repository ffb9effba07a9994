Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix

    ''' <summary>
    ''' Contabilización de cuentas por cobrar por cliente y nombre comercial (proceso 2 de la
    ''' configuración, idCxCProcesoDeContabilizacion), sobre el libro de clientes (EBOOK_CLIENTES).
    ''' </summary>
    Public Class CLS_ContabilizaBAL

        ''' <summary>
        ''' El cliente de la contabilidad con ese RFC y nombre comercial (el primero con el RFC
        ''' cuando ninguno tiene ese nombre), o Nothing.
        ''' </summary>
        Public Function GetClient(ByVal RFC As String, ByVal NombreComercial As String) As CLS_ClientInfo
            Dim Id As Object = Scalar("SELECT Id FROM EBOOK_CLIENTES WHERE upper(RFC) = upper(@RFC) ORDER BY (upper(NombreComercial) = upper(@Nombre)) DESC, Id LIMIT 1", RFC, NombreComercial)
            If Id Is Nothing Then Return Nothing
            Return New Client().GetClient(RFC, CInt(Id))
        End Function

        ''' <summary>
        ''' La cuenta contable del cliente para moneda extranjera (CveCtaContableME); su cuenta
        ''' cuando no tiene una.
        ''' </summary>
        Public Function ObtenClienteCveCtaContableMonedaExtranjera(ByVal RFC As String, ByVal NombreComercial As String) As String
            Dim Cliente As CLS_ClientInfo = GetClient(RFC, NombreComercial)
            If Cliente Is Nothing Then Return String.Empty
            Dim Cuenta As Object = Scalar("SELECT CveCtaContableME FROM EBOOK_CLIENTES WHERE Id = @Id", Cliente.Id.ToString(), String.Empty)
            If Cuenta Is Nothing OrElse String.IsNullOrEmpty(CStr(Cuenta)) Then Return Cliente.CveCtaContable
            Return CStr(Cuenta)
        End Function

        Private Shared Function Scalar(ByVal SQL As String, ByVal Valor As String, ByVal Nombre As String) As Object
            Using cn As New NpgsqlConnection(New Client().ConnectionString), cmd As New NpgsqlCommand(SQL, cn)
                cmd.Parameters.AddWithValue("RFC", If(Valor, String.Empty).Trim())
                cmd.Parameters.AddWithValue("Id", If(SQL.Contains("@Id"), CInt(Valor), 0))
                cmd.Parameters.AddWithValue("Nombre", If(Nombre, String.Empty).Trim())
                cn.Open()
                Dim r As Object = cmd.ExecuteScalar()
                Return If(IsDBNull(r), Nothing, r)
            End Using
        End Function

    End Class

End Namespace
