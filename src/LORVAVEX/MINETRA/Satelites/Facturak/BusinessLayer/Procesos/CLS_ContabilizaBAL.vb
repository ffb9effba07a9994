Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos

    ''' <summary>
    ''' Contabilización automática de cuentas por cobrar: la póliza de una factura de venta o de una
    ''' nota de crédito en la cuenta contable del cliente (EBOOK_CLIENTES por el RFC del receptor),
    ''' en el libro de pólizas EBOOK_POLIZAS_MOVIMIENTOS.
    ''' </summary>
    ''' <remarks>Cada parte que necesite más miembros los pone en su propia pieza Partial.</remarks>
    Partial Public Class CLS_ContabilizaBAL

        ''' <summary>
        ''' El comprobante emitido de esa serie y folio como documento del libro ComprobantesEmitidos
        ''' (su encabezado en dtEnc; sin renglones cuando no existe).
        ''' </summary>
        Public Function ObtenInfoFACTURA(ByVal Serie As String, ByVal Folio As String) As CLS_Book_Document
            Dim Libro As New CLS_Book()
            Dim Documento As New CLS_Book_Document(Libro.GetBook("ComprobantesEmitidos"))
            Dim NumFolio As Integer
            If Not Integer.TryParse(If(Folio, String.Empty).Trim(), NumFolio) Then Return Documento
            Using cn As New NpgsqlConnection(Libro.ConnectionString),
                  cmd As New NpgsqlCommand("SELECT Id FROM FACTURAK_COMPROBANTES WHERE FolioSeries = @Serie AND FolioNumber = @Folio ORDER BY Id DESC LIMIT 1", cn)
                cmd.Parameters.AddWithValue("Serie", If(Serie, String.Empty).Trim())
                cmd.Parameters.AddWithValue("Folio", NumFolio)
                cn.Open()
                Dim Id As Object = cmd.ExecuteScalar()
                If Id IsNot Nothing AndAlso Not IsDBNull(Id) Then Documento.SetNumDocto(CInt(Id))
            End Using
            Return Documento
        End Function

        ''' <summary>
        ''' Póliza de la factura: un cargo por su total a la cuenta del cliente; devuelve su folio
        ''' (Tipo-número).
        ''' </summary>
        Public Function ContabilizaFactura(ByVal Tipo As String, ByVal Factura As CLS_Book_Document) As String
            Return SavePoliza(Tipo, Factura, False)
        End Function

        ''' <summary>
        ''' Póliza de la nota de crédito: un abono por su total a la cuenta del cliente; devuelve su
        ''' folio (Tipo-número).
        ''' </summary>
        Public Function ContabilizaNotaDeCredito(ByVal Tipo As String, ByVal NotaDeCredito As CLS_Book_Document) As String
            Return SavePoliza(Tipo, NotaDeCredito, True)
        End Function

        Private Function SavePoliza(ByVal Tipo As String, ByVal Documento As CLS_Book_Document, ByVal Abono As Boolean) As String
            If Documento Is Nothing OrElse Documento.dtEnc Is Nothing OrElse Documento.dtEnc.Rows.Count = 0 Then
                Throw New Exception("No existe el comprobante a contabilizar.")
            End If
            Dim Enc As DataRow = Documento.dtEnc.Rows(0)
            Dim RFC As String = If(IsDBNull(Enc("ReceptorRfc")), String.Empty, CStr(Enc("ReceptorRfc")))
            Dim Polizas As New CLS_PolizaBAL()
            Dim Cliente As CLS_ClientInfo = New Client() With {.ConnectionString = Polizas.ConnectionString}.GetClient(RFC)
            If Cliente Is Nothing OrElse String.IsNullOrEmpty(Cliente.CveCtaContable) Then
                Throw New Exception("No se pudo obtener la cuenta contable del cliente " & RFC & ".")
            End If
            Dim Serie As String = If(IsDBNull(Enc("FolioSeries")), String.Empty, CStr(Enc("FolioSeries")))
            Dim Folio As String = CStr(Enc("FolioNumber"))
            Dim Total As Decimal = CDec(Enc("Total"))
            Using cn As New NpgsqlConnection(Polizas.ConnectionString)
                cn.Open()
                Using tx As NpgsqlTransaction = cn.BeginTransaction()
                    Dim FolioPoliza As String
                    Using cmd As New NpgsqlCommand("SELECT @Tipo || '-' || nextval('EBOOK_POLIZAS_FOLIO')", cn, tx)
                        cmd.Parameters.AddWithValue("Tipo", If(Tipo, String.Empty))
                        FolioPoliza = CStr(cmd.ExecuteScalar())
                    End Using
                    Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_POLIZAS_MOVIMIENTOS (Poliza, Concepto, CveCta, Serie, Folio, Cargo, Abono) " &
                                                   "VALUES (@Poliza, @Concepto, @CveCta, @Serie, @Folio, @Cargo, @Abono)", cn, tx)
                        cmd.Parameters.AddWithValue("Poliza", FolioPoliza)
                        cmd.Parameters.AddWithValue("Concepto", String.Format("{0} {1}-{2}", If(Abono, "Nota de crédito", "Factura"), Serie, Folio))
                        cmd.Parameters.AddWithValue("CveCta", Cliente.CveCtaContable)
                        cmd.Parameters.AddWithValue("Serie", Serie)
                        cmd.Parameters.AddWithValue("Folio", Folio)
                        cmd.Parameters.AddWithValue("Cargo", If(Abono, 0D, Total))
                        cmd.Parameters.AddWithValue("Abono", If(Abono, Total, 0D))
                        cmd.ExecuteNonQuery()
                    End Using
                    tx.Commit()
                    Return FolioPoliza
                End Using
            End Using
        End Function

    End Class

End Namespace
