' Reads the third-party complement rows of one operation from PostgreSQL through Npgsql and turns
' each row into a CLS_PorCuentadeTercerosInfo. The ConnectionString property supplies the
' connection that GetComplementsByOperacionId opens. When no string has been set, it falls back to
' the global configuration, so callers that never set it still reach the system database.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento por cuenta de terceros: el libro BookName (tabla TableName) guarda un renglón
    ''' por concepto de la operación (OperacionId, del libro FacturasId; StatusId es el concepto).
    ''' </summary>
    Public Class CLS_PorCuentadeTercerosBAL

        Public Const BookName As String = "PORCUENTADETERCEROS"
        Public Const TableName As String = "FACTURAK_TERCEROS"

        Private _connectionString As String

        ''' <summary>
        ''' The getter returns the configured system connection string whenever the field is null or
        ''' empty and the global configuration object exists. A non-empty value that has been set
        ''' always takes precedence. With neither, the getter returns the field as it is, which may
        ''' be Nothing.
        ''' </summary>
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
        ''' Los complementos de los conceptos de la operación OperacionId del libro de la serie.
        ''' </summary>
        Public Function GetComplementsByOperacionId(ByVal Serie As CLS_SerieInfo, ByVal OperacionId As Integer) As List(Of CLS_PorCuentadeTercerosInfo)
            ' A null series is rejected before any connection is opened, because its BookId is
            ' needed for the filter.
            If Serie Is Nothing Then Throw New ArgumentNullException(NameOf(Serie))
            Dim list As New List(Of CLS_PorCuentadeTercerosInfo)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' Rows must match both the operation and the series' book. The ORDER BY ResourceId
                ' gives callers a stable order.
                Using cmd As New NpgsqlCommand("SELECT ResourceId, StatusId FROM " & TableName & " WHERE OperacionId = @OperacionId AND FacturasId = @FacturasId ORDER BY ResourceId", cn)
                    cmd.Parameters.AddWithValue("OperacionId", OperacionId)
                    cmd.Parameters.AddWithValue("FacturasId", Serie.BookId)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            ' OperacionId is copied from the argument, not read from the row. A
                            ' NULL StatusId becomes ConceptoId 0.
                            list.Add(New CLS_PorCuentadeTercerosInfo With {
                                .Id = rd.GetInt32(0),
                                .OperacionId = OperacionId,
                                .ConceptoId = If(rd.IsDBNull(1), 0, rd.GetInt32(1))})
                        End While
                    End Using
                End Using
            End Using
            ' When nothing matches, the result is an empty list, not Nothing.
            Return list
        End Function

    End Class

End Namespace
