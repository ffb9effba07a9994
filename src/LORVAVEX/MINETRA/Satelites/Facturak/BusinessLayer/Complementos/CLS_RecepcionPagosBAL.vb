Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Guarda y lee los pagos del complemento de recepción de pagos (tabla FACTURAK_PAGOS) y sus
    ''' documentos relacionados (tabla FACTURAK_PAGOS_DOCTOS).
    ''' </summary>
    ''' <remarks>
    ''' El Id de un pago es su número de documento (IDP). Cada documento relacionado guarda en
    ''' OperacionId el pago al que pertenece. Las columnas se llaman como las propiedades de
    ''' CLS_Pago y CLS_DoctoRelacionado. Sin ConnectionString se usa la conexión del sistema.
    ''' </remarks>
    Public Class CLS_RecepcionPagosBAL

        Private Const PagosTable As String = "FACTURAK_PAGOS"
        Private Const DoctosTable As String = "FACTURAK_PAGOS_DOCTOS"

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

#Region "Guardar"

        ''' <summary>
        ''' Guarda los pagos con sus documentos relacionados en una sola transacción: inserta los de
        ''' Id 0 o menos (y les asigna el nuevo Id) y actualiza los demás, cuyos documentos se
        ''' reemplazan.
        ''' </summary>
        ''' <returns>El Id del primer pago.</returns>
        Public Function Save(ByVal PagosList As List(Of CLS_Pago)) As Integer
            If PagosList Is Nothing OrElse PagosList.Count = 0 Then Throw New ArgumentException("No hay pagos que guardar.")
            Using tx As New CLS_SqlCommandWithTransaction(ConnectionString)
                Try
                    For Each Pago As CLS_Pago In PagosList
                        SavePago(tx.Command, Pago)
                    Next
                    tx.CommitTransaction()
                Catch
                    tx.RollBackTransaction()
                    Throw
                End Try
            End Using
            Return PagosList(0).Id
        End Function

        ''' <summary>
        ''' Reemplaza los datos y documentos del pago IDP con los del primer pago de la lista.
        ''' </summary>
        Public Sub ActualizarPagos(ByVal IDP As Integer, ByVal PagosList As List(Of CLS_Pago))
            If PagosList Is Nothing OrElse PagosList.Count = 0 Then Return
            Dim Pago As CLS_Pago = PagosList(0)
            Dim Actual As CLS_Pago = GetComplementoByNumDoc(IDP)
            If Actual Is Nothing Then Throw New InvalidOperationException(String.Format("No existe el pago {0}.", IDP))
            ' El pago conserva el comprobante con que se timbró.
            Pago.Id = IDP
            Pago.ComprobanteId = Actual.ComprobanteId
            Pago.ComprobanteBookId = Actual.ComprobanteBookId
            Pago.OperacionId = Actual.OperacionId
            Pago.IsGenerated = Actual.IsGenerated
            Save(New List(Of CLS_Pago) From {Pago})
        End Sub

        ''' <summary>
        ''' Liga el pago IDP al comprobante de pago timbrado y a su operación, y lo marca generado.
        ''' </summary>
        Public Sub UpdatePagoGen(ByVal IDP As Integer, ByVal ComprobanteId As Integer, ByVal ComprobanteBookId As Integer, ByVal OperacionId As Integer)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("UPDATE {0} SET ComprobanteId = @ComprobanteId, ComprobanteBookId = @ComprobanteBookId, OperacionId = @OperacionId, IsGenerated = true WHERE Id = @Id", PagosTable), cn)
                    cmd.Parameters.AddWithValue("ComprobanteId", ComprobanteId)
                    cmd.Parameters.AddWithValue("ComprobanteBookId", ComprobanteBookId)
                    cmd.Parameters.AddWithValue("OperacionId", OperacionId)
                    cmd.Parameters.AddWithValue("Id", IDP)
                    If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException(String.Format("No existe el pago {0}.", IDP))
                End Using
            End Using
        End Sub

        Private Shared Sub SavePago(ByVal cmd As NpgsqlCommand, ByVal Pago As CLS_Pago)
            Pago.Id = SaveRow(cmd, PagosTable, Pago, Pago.Id)
            cmd.Parameters.Clear()
            cmd.CommandText = String.Format("DELETE FROM {0} WHERE OperacionId = @OperacionId", DoctosTable)
            cmd.Parameters.AddWithValue("OperacionId", Pago.Id)
            cmd.ExecuteNonQuery()
            For Each Docto As CLS_DoctoRelacionado In If(Pago.Documentos, New List(Of CLS_DoctoRelacionado))
                Docto.OperacionId = Pago.Id
                Docto.Id = SaveRow(cmd, DoctosTable, Docto, 0)
            Next
        End Sub

        ''' <summary>
        ''' Inserta (Id 0 o menos) o actualiza el renglón de la entidad; devuelve su Id.
        ''' </summary>
        Private Shared Function SaveRow(ByVal cmd As NpgsqlCommand, ByVal Table As String, ByVal Entity As Object, ByVal Id As Integer) As Integer
            Dim props As List(Of PropertyInfo) = StoredProperties(Entity.GetType())
            cmd.Parameters.Clear()
            For Each prop As PropertyInfo In props
                cmd.Parameters.AddWithValue(prop.Name, If(prop.GetValue(Entity), DBNull.Value))
            Next
            If Id > 0 Then
                cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE Id = @Id", Table,
                                                String.Join(", ", props.Select(Function(p) String.Format("{0} = @{0}", p.Name))))
                cmd.Parameters.AddWithValue("Id", Id)
                If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException(String.Format("No existe el pago {0}.", Id))
                Return Id
            End If
            cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING Id", Table,
                                            String.Join(", ", props.Select(Function(p) p.Name)),
                                            String.Join(", ", props.Select(Function(p) "@" & p.Name)))
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Function

#End Region

#Region "Consultas"

        ''' <summary>
        ''' El pago IDP con sus documentos relacionados, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetComplementoByNumDoc(ByVal IDP As Integer) As CLS_Pago
            Dim Pago As CLS_Pago = Query(Of CLS_Pago)(String.Format("SELECT * FROM {0} WHERE Id = @Id", PagosTable), New NpgsqlParameter("Id", IDP)).FirstOrDefault()
            If Pago IsNot Nothing Then
                Pago.Documentos = Query(Of CLS_DoctoRelacionado)(String.Format("SELECT * FROM {0} WHERE OperacionId = @Id ORDER BY Id", DoctosTable), New NpgsqlParameter("Id", IDP))
            End If
            Return Pago
        End Function

        ''' <summary>
        ''' Los documentos relacionados que los pagos guardados dan a la factura con el UUID dado,
        ''' del primer pago al último.
        ''' </summary>
        Public Function GetDocumentsByUUID(ByVal UUID As String) As List(Of CLS_DoctoRelacionado)
            Return Query(Of CLS_DoctoRelacionado)(String.Format("SELECT * FROM {0} WHERE UPPER(IdDocumento) = UPPER(@UUID) ORDER BY OperacionId, Id", DoctosTable), New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
        End Function

        ''' <summary>
        ''' La cuenta a la que entró el pago IDP; vacía cuando el pago no existe.
        ''' </summary>
        Public Function CuentaPago(ByVal IDP As Integer) As String
            Dim Pago As CLS_Pago = GetComplementoByNumDoc(IDP)
            Return If(Pago Is Nothing, String.Empty, Pago.CuentaPago)
        End Function

        Private Function Query(Of T As New)(ByVal SQL As String, ByVal ParamArray Parameters() As NpgsqlParameter) As List(Of T)
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.Parameters.AddRange(Parameters)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Dim result As New List(Of T)
            For Each row As DataRow In dt.Rows
                Dim item As New T
                For Each prop As PropertyInfo In GetType(T).GetProperties()
                    Dim col As DataColumn = dt.Columns(prop.Name)
                    If col Is Nothing OrElse Not prop.CanWrite OrElse IsDBNull(row(col)) Then Continue For
                    prop.SetValue(item, Convert.ChangeType(row(col), prop.PropertyType))
                Next
                result.Add(item)
            Next
            Return result
        End Function

        ''' <summary>
        ''' Propiedades que se guardan en columnas: las de texto, número y lógicas, salvo Id.
        ''' </summary>
        Private Shared Function StoredProperties(ByVal EntityType As Type) As List(Of PropertyInfo)
            Return EntityType.GetProperties().Where(
                Function(p) p.CanWrite AndAlso p.Name <> "Id" AndAlso
                            (p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Integer) OrElse p.PropertyType Is GetType(Boolean))).ToList()
        End Function

#End Region

    End Class

End Namespace
