Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Interfaces

    ''' <summary>
    ''' Interfaz genérica de SQL: las operaciones por facturar (tabla FACTURAK_OPERACIONES, las aún
    ''' no generadas) de la base de la interfaz, con su receptor (FACTURAK_CLIENTES), para
    ''' completar sus datos de pago antes de facturarlas.
    ''' </summary>
    Public Class CLS_GenericSQLInterfaseDAO

        Private ReadOnly _connectionString As String

        ''' <param name="ConnectionString">Base de la interfaz; vacía, la del sistema.</param>
        Public Sub New(ByVal ConnectionString As String)
            _connectionString = ConnectionString
        End Sub

        ''' <summary>
        ''' Las operaciones por facturar: Id, Expr5 (número de control), NumeroOrden,
        ''' NumeroRemision, Serie, FechaFactura, Rfc, Cliente, Fecha, Factura y AVS_key (su Id).
        ''' </summary>
        Public Function GetEditableInvoicesToProcess() As DataTable
            Return QueryOn(_connectionString, "SELECT Id, NumeroControl AS Expr5, NumeroOrden, NumeroRemision, FolioSerie AS Serie, FechaFactura, " &
                           "ReceptorRfc AS Rfc, ReceptorRazonSocial AS Cliente, FechaFactura AS Fecha, FolioNumber AS Factura, Id AS AVS_key " &
                           "FROM FACTURAK_OPERACIONES WHERE NOT IsGenerated ORDER BY Id")
        End Function

        ''' <summary>
        ''' La operación por facturar con el Id de la dada, con su receptor y su domicilio fiscal, o
        ''' Nothing cuando no existe o ya se generó.
        ''' </summary>
        Public Function GetEditableGenericSQLOperation(ByVal Operacion As CLS_InterfaseGenericOperationInfo) As CLS_InterfaseGenericOperationInfo
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Dim dt As DataTable = QueryOn(_connectionString, "SELECT * FROM FACTURAK_OPERACIONES WHERE Id = @Id AND NOT IsGenerated", "Id", Operacion.Id)
            Dim found As CLS_InterfaseGenericOperationInfo = ToList(Of CLS_InterfaseGenericOperationInfo)(dt).FirstOrDefault()
            If found Is Nothing Then Return Nothing
            found.Serie = Operacion.Serie
            Dim clientes As DataTable = QueryOn(_connectionString, "SELECT * FROM FACTURAK_CLIENTES WHERE Id = @Id", "Id", CInt(dt.Rows(0)("ReceptorId")))
            If clientes.Rows.Count > 0 Then
                found.Receptor = ToList(Of CLS_ClienteInfo)(clientes)(0)
                found.Receptor.DomicilioFical = ToList(Of CLS_DomicilioInfo)(clientes)(0)
            Else
                found.Receptor = New CLS_ClienteInfo With {.Rfc = Convert.ToString(dt.Rows(0)("ReceptorRfc")), .RazonSocial = Convert.ToString(dt.Rows(0)("ReceptorRazonSocial"))}
            End If
            Return found
        End Function

        ''' <summary>
        ''' Guarda los datos de pago de la operación (forma, condiciones, método y cuenta) y el
        ''' correo de su receptor; devuelve los renglones de operación cambiados.
        ''' </summary>
        Public Function UpdateEditableInvoiceToProcess(ByVal Operacion As CLS_InterfaseGenericOperationInfo) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Dim cambiados As Integer = CInt(ExecuteOn("UPDATE FACTURAK_OPERACIONES SET FormaPago = @FormaPago, CondicionesPago = @CondicionesPago, MetodoPago = @MetodoPago, NumCtaPago = @NumCtaPago WHERE Id = @Id",
                                                      "FormaPago", Operacion.FormaPago, "CondicionesPago", Operacion.CondicionesPago, "MetodoPago", Operacion.MetodoPago, "NumCtaPago", Operacion.NumCtaPago, "Id", Operacion.Id))
            If Operacion.Receptor IsNot Nothing AndAlso Operacion.Receptor.Id > 0 Then
                ExecuteOn("UPDATE FACTURAK_CLIENTES SET Email = @Email WHERE Id = @Id", "Email", If(Operacion.Receptor.Email, String.Empty), "Id", Operacion.Receptor.Id)
            End If
            Return cambiados
        End Function

        Private Function ExecuteOn(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Integer
            Using cn As New Npgsql.NpgsqlConnection(If(String.IsNullOrEmpty(_connectionString), SystemConnection, _connectionString))
                cn.Open()
                Using cmd As New Npgsql.NpgsqlCommand(SQL, cn)
                    For i As Integer = 0 To Parameters.Length - 2 Step 2
                        cmd.Parameters.AddWithValue(CStr(Parameters(i)), If(Parameters(i + 1), DBNull.Value))
                    Next
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

    End Class

End Namespace
