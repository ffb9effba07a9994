Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Clientes (tabla FACTURAK_CLIENTES).
    ''' </summary>
    Public Class CLS_ClienteBAL

        ''' <summary>
        ''' Los clientes que coinciden con los valores dados del ejemplo: su Id cuando es mayor que
        ''' cero y su Rfc cuando no está vacío; un ejemplo sin valores los da todos.
        ''' </summary>
        Public Function FindBy(ByVal Cliente As CLS_ClienteInfo) As List(Of CLS_ClienteInfo)
            If Cliente Is Nothing Then Throw New ArgumentNullException(NameOf(Cliente))
            Return LoadClientes(Query("SELECT * FROM FACTURAK_CLIENTES WHERE (@Id <= 0 OR Id = @Id) AND (@Rfc = '' OR Rfc = @Rfc) ORDER BY Id",
                                      "Id", Cliente.Id, "Rfc", If(Cliente.Rfc, String.Empty).Trim()))
        End Function

        ''' <summary>
        ''' El primer cliente con el RFC dado, o Nothing.
        ''' </summary>
        Public Function GetClienteByRfc(ByVal Rfc As String) As CLS_ClienteInfo
            If String.IsNullOrWhiteSpace(Rfc) Then Return Nothing
            Return FindBy(New CLS_ClienteInfo With {.Rfc = Rfc}).FirstOrDefault()
        End Function

        ''' <summary>
        ''' El catálogo de clientes para elegir uno: Id, TAXID (RFC), Nombre (razón social), CUSTNMBR
        ''' (clave del cliente), NombreComercial y Email.
        ''' </summary>
        Public Function GetCatalogoDeClientes() As DataTable
            Return Query("SELECT Id, Rfc AS TAXID, RazonSocial AS Nombre, ClaveCliente AS CUSTNMBR, NombreComercial, Email FROM FACTURAK_CLIENTES ORDER BY RazonSocial")
        End Function

        ''' <summary>
        ''' Cambia el correo del cliente; devuelve los renglones cambiados.
        ''' </summary>
        Public Function UpdateClientEmail(ByVal Id As Integer, ByVal Email As String) As Integer
            Return Execute("UPDATE FACTURAK_CLIENTES SET Email = @Email WHERE Id = @Id", "Email", If(Email, String.Empty), "Id", Id)
        End Function

        ''' <summary>
        ''' Clientes con su domicilio fiscal, que se guarda en las columnas Calle a CodigoPostal.
        ''' </summary>
        Private Shared Function LoadClientes(ByVal dt As DataTable) As List(Of CLS_ClienteInfo)
            Dim clientes As List(Of CLS_ClienteInfo) = ToList(Of CLS_ClienteInfo)(dt)
            Dim domicilios As List(Of CLS_DomicilioInfo) = ToList(Of CLS_DomicilioInfo)(dt)
            For i As Integer = 0 To clientes.Count - 1
                clientes(i).DomicilioFical = domicilios(i)
            Next
            Return clientes
        End Function

    End Class

End Namespace
