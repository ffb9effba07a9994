' Writes a batch of journal movements to EBOOK_POLIZAS_MOVIMIENTOS as one unit. Save chooses the
' transaction, and Insert sends one parameterized INSERT per movement on that connection. The
' connection string comes from the class's ConnectionString property.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    Partial Public Class CLS_PolizaBAL

        ''' <summary>
        ''' Guarda los movimientos de las pólizas en el libro (EBOOK_POLIZAS_MOVIMIENTOS), todos o
        ''' ninguno; con una transacción dada (NpgsqlTransaction), dentro de ella.
        ''' </summary>
        Public Sub Save(ByVal Polizas As List(Of CLS_PolizaInfo), ByVal Transaction As Object)
            ' Any argument that is not an NpgsqlTransaction, including Nothing, falls through to
            ' the self-owned transaction below.
            Dim tx As NpgsqlTransaction = TryCast(Transaction, NpgsqlTransaction)
            If tx IsNot Nothing Then
                ' Rows go on the caller's connection and stay uncommitted; the caller must commit
                ' or roll back.
                Insert(Polizas, tx.Connection, tx)
                Return
            End If
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                ' If Insert throws, the transaction is disposed without Commit, so Npgsql rolls
                ' back every row inserted in this call.
                Using own As NpgsqlTransaction = cn.BeginTransaction()
                    Insert(Polizas, cn, own)
                    own.Commit()
                End Using
            End Using
        End Sub

        Private Shared Sub Insert(ByVal Polizas As List(Of CLS_PolizaInfo), ByVal cn As NpgsqlConnection, ByVal tx As NpgsqlTransaction)
            For Each Movimiento As CLS_PolizaInfo In Polizas
                Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_POLIZAS_MOVIMIENTOS (Poliza, Fecha, Concepto, CveCta, Serie, Folio, Cargo, Abono) " &
                                               "VALUES (@Poliza, @Fecha, @Concepto, @CveCta, @Serie, @Folio, @Cargo, @Abono)", cn, tx)
                    cmd.Parameters.AddWithValue("Poliza", Movimiento.Poliza)
                    cmd.Parameters.AddWithValue("Fecha", Movimiento.Fecha)
                    ' Null text fields are stored as empty strings, not NULL; Fecha, Cargo and
                    ' Abono pass through unchanged.
                    cmd.Parameters.AddWithValue("Concepto", If(Movimiento.Concepto, String.Empty))
                    cmd.Parameters.AddWithValue("CveCta", If(Movimiento.CveCta, String.Empty))
                    cmd.Parameters.AddWithValue("Serie", If(Movimiento.Serie, String.Empty))
                    cmd.Parameters.AddWithValue("Folio", If(Movimiento.Folio, String.Empty))
                    cmd.Parameters.AddWithValue("Cargo", Movimiento.Cargo)
                    cmd.Parameters.AddWithValue("Abono", Movimiento.Abono)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

    End Class

End Namespace
