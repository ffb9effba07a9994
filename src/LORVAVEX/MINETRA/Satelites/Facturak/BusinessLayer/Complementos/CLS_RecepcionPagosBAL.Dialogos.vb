' Records the accounting entry (póliza) for a received payment, or for its cancellation. The two
' public entry points differ only in how they find the client's account. GenerarPolizaPago looks
' up the client by RFC and optional id, while GenerarPolizaPago_DorlaTix also picks a
' foreign-currency account. Both then call SavePolizaPago. That method opens a transaction on the
' connection chosen by PolizaConnectionString, takes a new folio from a database sequence, and
' inserts one movement per related document.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

#Region "Pólizas de pagos"

        ''' <summary>
        ''' Registra la póliza del pago en la cuenta contable del cliente (la de ClienteId, o la del
        ''' RFC del pago): un abono por cada documento relacionado por su importe pagado (un cargo con
        ''' Cancelacion); devuelve el folio de la póliza.
        ''' </summary>
        Public Function GenerarPolizaPago(ByVal Pago As CLS_Pago, ByVal Cancelacion As Boolean, ByVal ClienteId As Integer, ByVal Facturas As DataTable) As String
            Dim Clientes As New Client() With {.ConnectionString = PolizaConnectionString()}
            ' With a positive ClienteId, the client is looked up by RFC and id. Otherwise it is
            ' looked up by RFC alone.
            Dim Cliente As CLS_ClientInfo = If(ClienteId > 0, Clientes.GetClient(Pago.RFC, ClienteId), Clientes.GetClient(Pago.RFC))
            ' A missing client or account throws before anything is written, so no empty póliza is
            ' created.
            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                Throw New Exception("No se pudo obtener la cuenta contable del cliente " & Pago.RFC & ".")
            End If
            Return SavePolizaPago(Pago, Cancelacion, Cliente.CveCtaContable)
        End Function

        ''' <summary>
        ''' Como GenerarPolizaPago, con el cliente del proceso de contabilización 2 (por RFC) y, para
        ''' pagos en moneda extranjera, su cuenta de moneda extranjera.
        ''' </summary>
        Public Function GenerarPolizaPago_DorlaTix(ByVal Pago As CLS_Pago, ByVal Cancelacion As Boolean, ByVal ClienteId As Integer) As String
            Dim Contabiliza As New Procesos.DorlaTix.CLS_ContabilizaBAL()
            Dim Cliente As CLS_ClientInfo = Contabiliza.GetClient(Pago.RFC, String.Empty)
            If Cliente Is Nothing Then Throw New Exception("No se pudo obtener la cuenta contable del cliente " & Pago.RFC & ".")
            ' The currency check ignores case, and a blank currency also uses the client's normal
            ' account. Any other currency uses the account found from the client's RFC and trade
            ' name.
            Dim Cuenta As String = If(String.Compare(Pago.MonedaP, "MXN", True) = 0 OrElse String.IsNullOrEmpty(Pago.MonedaP),
                                      Cliente.CveCtaContable, Contabiliza.ObtenClienteCveCtaContableMonedaExtranjera(Cliente.RFC, Cliente.NombreComercial))
            Return SavePolizaPago(Pago, Cancelacion, Cuenta)
        End Function

        Private Function PolizaConnectionString() As String
            Dim Sinf As String = eFacturasWinForms.MOD_General.gSinfConnectionString
            ' The global connection string takes priority. When it is empty, CLS_PolizaBAL's
            ' connection string is used.
            Return If(String.IsNullOrEmpty(Sinf), New CLS_PolizaBAL().ConnectionString, Sinf)
        End Function

        Private Function SavePolizaPago(ByVal Pago As CLS_Pago, ByVal Cancelacion As Boolean, ByVal Cuenta As String) As String
            Using cn As New NpgsqlConnection(PolizaConnectionString())
                cn.Open()
                ' The folio and every movement are committed together. If an insert throws before
                ' Commit, disposing the transaction rolls the inserts back. The sequence number it
                ' took stays consumed, because PostgreSQL does not roll back nextval.
                Using tx As NpgsqlTransaction = cn.BeginTransaction()
                    Dim Folio As String
                    ' The folio is "PAG-" followed by the next sequence value, for example
                    ' "PAG-42".
                    Using cmd As New NpgsqlCommand("SELECT 'PAG-' || nextval('EBOOK_POLIZAS_FOLIO')", cn, tx)
                        Folio = CStr(cmd.ExecuteScalar())
                    End Using
                    For Each Docto As CLS_DoctoRelacionado In Pago.Documentos
                        Dim Importe As Decimal
                        ' NumberStyles.Any accepts currency symbols and separators. An ImpPagado
                        ' that cannot be parsed is recorded as 0.
                        Decimal.TryParse(Docto.ImpPagado, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, Importe)
                        Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_POLIZAS_MOVIMIENTOS (Poliza, Concepto, CveCta, Serie, Folio, Cargo, Abono) " &
                                                       "VALUES (@Poliza, @Concepto, @CveCta, @Serie, @Folio, @Cargo, @Abono)", cn, tx)
                            cmd.Parameters.AddWithValue("Poliza", Folio)
                            ' The concept text names the payment Id and the document UUID, so each
                            ' movement can be traced back to its document.
                            cmd.Parameters.AddWithValue("Concepto", String.Format("{0} del pago {1} ({2})", If(Cancelacion, "Cancelación", "Cobro"), Pago.Id, Docto.IdDocumento))
                            cmd.Parameters.AddWithValue("CveCta", Cuenta)
                            cmd.Parameters.AddWithValue("Serie", If(Docto.Serie, String.Empty))
                            cmd.Parameters.AddWithValue("Folio", If(Docto.Folio, String.Empty))
                            ' A cancellation puts the amount in Cargo, and a collection puts it in
                            ' Abono. For example, ImpPagado "500.00" gives Abono 500 and Cargo 0,
                            ' or the reverse when cancelling.
                            cmd.Parameters.AddWithValue("Cargo", If(Cancelacion, Importe, 0D))
                            cmd.Parameters.AddWithValue("Abono", If(Cancelacion, 0D, Importe))
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                    ' If there are no documents, the commit still stores a folio with no
                    ' movements, and that folio is returned.
                    tx.Commit()
                    Return Folio
                End Using
            End Using
        End Function

#End Region

    End Class

End Namespace
