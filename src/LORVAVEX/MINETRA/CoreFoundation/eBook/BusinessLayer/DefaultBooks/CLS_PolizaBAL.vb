Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Pólizas de la contabilidad: los movimientos de cada cuenta por documento (tabla
    ''' EBOOK_POLIZAS_MOVIMIENTOS).
    ''' </summary>
    Public Class CLS_PolizaBAL

        Private _connectionString As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Pólizas del libro dado.
        ''' </summary>
        Public Sub New(ByVal BookId As Integer)
            Me.BookId = BookId
        End Sub

        Public Property BookId As Integer

        ''' <summary>
        ''' Base donde está la contabilidad; sin valor, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) Then Return New CLS_Book().ConnectionString
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' Saldo (cargos menos abonos) de la factura con ese folio en la cuenta dada; cero cuando no
        ''' tiene movimientos.
        ''' </summary>
        Public Function GetSaldoFactura(ByVal CveCtaContable As String, ByVal Folio As Object) As Decimal
            Return Saldo("CveCta = @CveCta AND Folio = @Folio", CveCtaContable, Nothing, Folio)
        End Function

        ''' <summary>
        ''' Saldo de la factura con esa serie y folio en la cuenta dada.
        ''' </summary>
        Public Function GetSaldoFactura(ByVal CveCtaContable As String, ByVal Serie As String, ByVal Folio As Object) As Decimal
            Return Saldo("CveCta = @CveCta AND Serie = @Serie AND Folio = @Folio", CveCtaContable, Serie, Folio)
        End Function

        Private Function Saldo(ByVal Where As String, ByVal CveCtaContable As String, ByVal Serie As String, ByVal Folio As Object) As Decimal
            Using cn As New NpgsqlConnection(ConnectionString),
                  cmd As New NpgsqlCommand("SELECT COALESCE(SUM(Cargo - Abono), 0) FROM EBOOK_POLIZAS_MOVIMIENTOS WHERE " & Where, cn)
                cmd.Parameters.AddWithValue("CveCta", If(CveCtaContable, String.Empty))
                cmd.Parameters.AddWithValue("Serie", If(Serie, String.Empty))
                cmd.Parameters.AddWithValue("Folio", If(Folio Is Nothing, String.Empty, CStr(Folio)))
                cn.Open()
                Return Convert.ToDecimal(cmd.ExecuteScalar())
            End Using
        End Function

    End Class

End Namespace
