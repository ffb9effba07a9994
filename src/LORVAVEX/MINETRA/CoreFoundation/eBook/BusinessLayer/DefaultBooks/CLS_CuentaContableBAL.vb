Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Lee y guarda el catálogo de cuentas contables (tabla EBOOK_CUENTASCONTABLES; la clave de
    ''' cada cuenta es la columna CveCta).
    ''' </summary>
    Public Class CLS_CuentaContableBAL

        Private Const TableName As String = "EBOOK_CUENTASCONTABLES"
        Private Const Columns As String = "Id, CveCta, Descripcion, CveCtaEquivalencia, CategoriaCuenta, TipoCuenta, NivelSum, CtaBeneficiario"

        Private _connectionString As String

        ''' <summary>
        ''' Base donde está el catálogo; sin valor, la del sistema.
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
        ''' Nombre del libro del catálogo de cuentas.
        ''' </summary>
        Public ReadOnly Property Book_Name As String
            Get
                Return "CuentasContables"
            End Get
        End Property

        ''' <summary>
        ''' La cuenta con esa clave, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetCuentaInfo(ByVal CveCtaContable As String) As CLS_CuentaContableInfo
            Return ReadCuenta("CveCta = @Key", If(CveCtaContable, String.Empty).Trim())
        End Function

        ''' <summary>
        ''' La cuenta con esa clave (la que eligen las listas de cuentas), o Nothing cuando no existe.
        ''' </summary>
        Public Function LoadCuentaContable(ByVal CveCtaContable As Object) As CLS_CuentaContableInfo
            If CveCtaContable Is Nothing OrElse IsDBNull(CveCtaContable) Then Return Nothing
            Return GetCuentaInfo(CveCtaContable.ToString())
        End Function

        ''' <summary>
        ''' La cuenta con ese Id, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetObjectById(ByVal Id As Object) As CLS_CuentaContableInfo
            Dim value As Integer
            If Id Is Nothing OrElse IsDBNull(Id) OrElse Not Integer.TryParse(Id.ToString(), value) Then Return Nothing
            Return ReadCuenta("Id = @Key", value)
        End Function

        ''' <summary>
        ''' Claves y descripciones de todas las cuentas (CveCta, Descripcion), por clave.
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable("SELECT CveCta, Descripcion FROM " & TableName & " ORDER BY CveCta", ConnectionString)
        End Function

        ''' <summary>
        ''' Agrega NewCuenta al catálogo como copia de OldCuenta, la cuenta de la que se clona: los
        ''' datos de texto que NewCuenta deja vacíos se toman de OldCuenta. NewCuenta recibe su Id.
        ''' </summary>
        Public Sub Save(ByVal NewCuenta As CLS_CuentaContableInfo, ByVal OldCuenta As CLS_CuentaContableInfo)
            If NewCuenta Is Nothing Then Throw New ArgumentNullException(NameOf(NewCuenta))
            Dim model As CLS_CuentaContableInfo = If(OldCuenta, New CLS_CuentaContableInfo)
            Dim pick As Func(Of String, String, String) = Function(value, fallback) If(String.IsNullOrEmpty(value), fallback, value)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO " & TableName & " (CveCta, Descripcion, CveCtaEquivalencia, CategoriaCuenta, TipoCuenta, NivelSum, CtaBeneficiario) " &
                                               "VALUES (@CveCta, @Descripcion, @CveCtaEquivalencia, @CategoriaCuenta, @TipoCuenta, @NivelSum, @CtaBeneficiario) RETURNING Id", cn)
                    cmd.Parameters.AddWithValue("CveCta", NewCuenta.CveCtaContable)
                    cmd.Parameters.AddWithValue("Descripcion", pick(NewCuenta.Descripcion, model.Descripcion))
                    cmd.Parameters.AddWithValue("CveCtaEquivalencia", pick(NewCuenta.CveCtaEquivalencia, model.CveCtaEquivalencia))
                    cmd.Parameters.AddWithValue("CategoriaCuenta", pick(NewCuenta.CategoriaCuenta, model.CategoriaCuenta))
                    cmd.Parameters.AddWithValue("TipoCuenta", NewCuenta.TipoCuenta)
                    cmd.Parameters.AddWithValue("NivelSum", NewCuenta.NivelSum)
                    cmd.Parameters.AddWithValue("CtaBeneficiario", pick(NewCuenta.CtaBeneficiario, model.CtaBeneficiario))
                    NewCuenta.Id = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        End Sub

        Private Function ReadCuenta(ByVal Where As String, ByVal Key As Object) As CLS_CuentaContableInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0} FROM {1} WHERE {2} ORDER BY Id LIMIT 1", Columns, TableName, Where), cn)
                    cmd.Parameters.AddWithValue("Key", Key)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        Dim text As Func(Of Integer, String) = Function(i) If(rd.IsDBNull(i), String.Empty, rd.GetString(i))
                        Return New CLS_CuentaContableInfo With {
                            .Id = rd.GetInt32(0), .CveCtaContable = text(1), .Descripcion = text(2), .CveCtaEquivalencia = text(3),
                            .CategoriaCuenta = text(4), .TipoCuenta = If(rd.IsDBNull(5), 0, rd.GetInt32(5)),
                            .NivelSum = If(rd.IsDBNull(6), 0, rd.GetInt32(6)), .CtaBeneficiario = text(7)}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
