Imports Npgsql

Namespace Global.LORVAVEX.PROCNASA.DataAccess

    ''' <summary>
    ''' Comando con su conexión abierta y una transacción iniciada, que comparten varias operaciones
    ''' hasta confirmarlas o deshacerlas juntas.
    ''' </summary>
    Public Class CLS_SqlCommandWithTransaction
        Implements IDisposable

        Private ReadOnly _connection As NpgsqlConnection
        Private ReadOnly _transaction As NpgsqlTransaction

        ''' <summary>
        ''' Comando ligado a la conexión y a la transacción.
        ''' </summary>
        Public ReadOnly Property Command As NpgsqlCommand

        Public Sub New(ByVal ConnectionString As String)
            _connection = New NpgsqlConnection(ConnectionString)
            _connection.Open()
            _transaction = _connection.BeginTransaction()
            Command = New NpgsqlCommand() With {.Connection = _connection, .Transaction = _transaction}
        End Sub

        Public Sub CommitTransaction()
            _transaction.Commit()
        End Sub

        Public Sub RollBackTransaction()
            If Not _transaction.IsCompleted Then _transaction.Rollback()
        End Sub

        ''' <summary>
        ''' Cierra la conexión; lo no confirmado se deshace.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
            _transaction.Dispose()
            _connection.Dispose()
        End Sub

    End Class

End Namespace
