Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento de venta de vehículos: un documento del libro _BookName (tabla
    ''' FACTURAK_VENTAVEHICULOS) por operación, señalada por sus columnas BookId y OperacionId.
    ''' </summary>
    Public Class CLS_VentaVehiculosBAL

        Public ReadOnly _BookName As String = "VENTAVEHICULOS"
        Private Const TableName As String = "FACTURAK_VENTAVEHICULOS"

        Private _connectionString As String

        Public Property ConnectionString As String
            Get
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
        ''' El complemento de la operación OperationId del libro BookId, o Nothing cuando no lo tiene.
        ''' </summary>
        Public Function GetComplementoByOperationId(ByVal BookId As Integer, ByVal OperationId As Integer) As CLS_VentaVehiculosInfo
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT HDRId FROM " & TableName & " WHERE BookId = @BookId AND OperacionId = @OperacionId ORDER BY HDRId LIMIT 1", cn)
                    cmd.Parameters.AddWithValue("BookId", BookId)
                    cmd.Parameters.AddWithValue("OperacionId", OperationId)
                    Dim id As Object = cmd.ExecuteScalar()
                    If id Is Nothing OrElse IsDBNull(id) Then Return Nothing
                    Return New CLS_VentaVehiculosInfo With {.Id = CInt(id), .BookId = BookId, .OperacionId = OperationId}
                End Using
            End Using
        End Function

    End Class

End Namespace
