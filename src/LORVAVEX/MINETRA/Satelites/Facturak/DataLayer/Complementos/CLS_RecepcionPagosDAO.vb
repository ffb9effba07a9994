' Writes the header rows of the payment receipt complement. Insert and Update both go through
' Execute, which binds the same four parameters from the entity to any statement and runs it on a
' new connection taken from ConnectionString.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Complementos

    ''' <summary>
    ''' Acceso a los encabezados del complemento de recepción de pagos (CFDI_DOCTO_ENCABEZADO_RP).
    ''' </summary>
    ''' <remarks>Sin ConnectionString se usa la conexión del sistema.</remarks>
    Public Class CLS_RecepcionPagosDAO

        Private _connectionString As String

        Public Property ConnectionString As String
            Get
                ' An unset or empty value falls back to the system connection when the global
                ' configuration is loaded; without that configuration the stored value, possibly
                ' Nothing, comes back unchanged.
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' Inserta el encabezado; devuelve su nuevo Id.
        ''' </summary>
        Public Function Insert(ByVal Info As CLS_RecepcionPagosInfo) As Integer
            ' RETURNING Id makes ExecuteScalar yield the new key, which is written back into Info
            ' so the caller's object carries it.
            Info.Id = CInt(Execute("INSERT INTO CFDI_DOCTO_ENCABEZADO_RP (Operacion_Id, Operacion_Book_Id, Version) VALUES (@OperacionId, @OperacionBookId, @Version) RETURNING Id", Info))
            Return Info.Id
        End Function

        ''' <summary>
        ''' Actualiza la versión del encabezado Info.Id; devuelve ese Id.
        ''' </summary>
        Public Function Update(ByVal Info As CLS_RecepcionPagosInfo) As Integer
            ' An UPDATE returns no row to ExecuteScalar, so its result is ignored and the Id
            ' passed in comes back even when no row matched.
            Execute("UPDATE CFDI_DOCTO_ENCABEZADO_RP SET Version = @Version WHERE Id = @Id", Info)
            Return Info.Id
        End Function

        Private Function Execute(ByVal SQL As String, ByVal Info As CLS_RecepcionPagosInfo) As Object
            Using cn As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(SQL, cn)
                ' All four parameters are bound whatever the SQL text uses, so one helper serves
                ' both statements; a Nothing Version is sent as an empty string.
                cmd.Parameters.AddWithValue("Id", Info.Id)
                cmd.Parameters.AddWithValue("OperacionId", Info.OperacionId)
                cmd.Parameters.AddWithValue("OperacionBookId", Info.OperacionBookId)
                cmd.Parameters.AddWithValue("Version", If(Info.Version, String.Empty))
                cn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Function

    End Class

End Namespace
