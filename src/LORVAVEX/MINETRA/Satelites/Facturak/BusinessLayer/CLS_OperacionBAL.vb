Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Guarda, lee y borra las operaciones de facturación (tabla FACTURAK_OPERACIONES) con sus
    ''' conceptos (tabla FACTURAK_OPERACIONES_DETALLE).
    ''' </summary>
    ''' <remarks>
    ''' Una operación pertenece al libro de operaciones de su serie (BookId). Las columnas se llaman
    ''' como las propiedades de CLS_OperacionInfo y CLS_OperacionDetalleInfo; del receptor, la
    ''' sucursal, el lugar de expedición y el tipo de comprobante se guardan sus Id (y el RFC y la
    ''' razón social del receptor). Sin ConnectionString se usa la conexión del sistema.
    ''' </remarks>
    Public Class CLS_OperacionBAL

        Private Const OperacionesTable As String = "FACTURAK_OPERACIONES"
        Private Const DetalleTable As String = "FACTURAK_OPERACIONES_DETALLE"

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

#Region "Guardar y borrar"

        ''' <summary>
        ''' Guarda la operación en el libro de la serie, con sus conceptos, en una sola transacción:
        ''' la inserta cuando su Id es 0 o menos (y le asigna el nuevo Id) o actualiza su renglón y
        ''' reemplaza sus conceptos.
        ''' </summary>
        ''' <returns>El Id de la operación.</returns>
        Public Function Save(ByVal Serie As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo) As Integer
            If Serie Is Nothing Then Throw New ArgumentNullException(NameOf(Serie))
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Operacion.Serie = Serie
            Operacion.BookId = Serie.BookId
            If String.IsNullOrEmpty(Operacion.FolioSerie) Then Operacion.FolioSerie = Serie.Serie
            Return Save(Operacion)
        End Function

        ''' <summary>
        ''' Guarda la operación en su libro (BookId) como Save(Serie, Operacion); sin tipo de
        ''' comprobante toma el de su serie.
        ''' </summary>
        Public Function Save(ByVal Operacion As CLS_OperacionInfo) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Using tx As New CLS_SqlCommandWithTransaction(ConnectionString)
                Try
                    Dim cmd As NpgsqlCommand = tx.Command
                    Dim values As Dictionary(Of String, Object) = StoredValues(Operacion)
                    With Operacion
                        values("ReceptorId") = If(.Receptor Is Nothing, 0, .Receptor.Id)
                        values("ReceptorRfc") = If(.Receptor Is Nothing, String.Empty, .Receptor.Rfc)
                        values("ReceptorRazonSocial") = If(.Receptor Is Nothing, String.Empty, .Receptor.RazonSocial)
                        values("SucursalId") = If(.Sucursal Is Nothing, 0, .Sucursal.Id)
                        values("ExpedidoEnId") = If(.ExpedidoEn Is Nothing, 0, .ExpedidoEn.Id)
                        values("TipoComprobanteId") = If(.TipoComprobante IsNot Nothing, .TipoComprobante.Id, If(.Serie Is Nothing, 0, .Serie.OperationType))
                    End With
                    Operacion.Id = SaveRow(cmd, OperacionesTable, values, Operacion.Id)

                    cmd.Parameters.Clear()
                    cmd.CommandText = String.Format("DELETE FROM {0} WHERE OperacionId = @OperacionId", DetalleTable)
                    cmd.Parameters.AddWithValue("OperacionId", Operacion.Id)
                    cmd.ExecuteNonQuery()
                    For Each Detalle As CLS_OperacionDetalleInfo In Operacion.Detalle
                        Dim detalleValues As Dictionary(Of String, Object) = StoredValues(Detalle)
                        detalleValues("OperacionId") = Operacion.Id
                        SaveRow(cmd, DetalleTable, detalleValues, 0)
                    Next
                    tx.CommitTransaction()
                Catch
                    tx.RollBackTransaction()
                    Throw
                End Try
            End Using
            Return Operacion.Id
        End Function

        ''' <summary>
        ''' Borra la operación Id del libro BookId con sus conceptos; devuelve los renglones de
        ''' operación borrados.
        ''' </summary>
        Public Function Delete(ByVal BookId As Integer, ByVal Id As Integer) As Integer
            Using tx As New CLS_SqlCommandWithTransaction(ConnectionString)
                Try
                    Dim cmd As NpgsqlCommand = tx.Command
                    cmd.Parameters.AddWithValue("Id", Id)
                    cmd.Parameters.AddWithValue("BookId", BookId)
                    cmd.CommandText = String.Format("DELETE FROM {0} WHERE OperacionId IN (SELECT Id FROM {1} WHERE Id = @Id AND BookId = @BookId)", DetalleTable, OperacionesTable)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = String.Format("DELETE FROM {0} WHERE Id = @Id AND BookId = @BookId", OperacionesTable)
                    Dim deleted As Integer = cmd.ExecuteNonQuery()
                    tx.CommitTransaction()
                    Return deleted
                Catch
                    tx.RollBackTransaction()
                    Throw
                End Try
            End Using
        End Function

        Private Shared Function SaveRow(ByVal cmd As NpgsqlCommand, ByVal Table As String, ByVal Values As Dictionary(Of String, Object), ByVal Id As Integer) As Integer
            cmd.Parameters.Clear()
            For Each pair As KeyValuePair(Of String, Object) In Values
                cmd.Parameters.AddWithValue(pair.Key, If(pair.Value, DBNull.Value))
            Next
            If Id > 0 Then
                cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE Id = @Id", Table,
                                                String.Join(", ", Values.Keys.Select(Function(k) String.Format("{0} = @{0}", k))))
                cmd.Parameters.AddWithValue("Id", Id)
                If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException(String.Format("No existe la operación {0}.", Id))
                Return Id
            End If
            cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING Id", Table,
                                            String.Join(", ", Values.Keys), String.Join(", ", Values.Keys.Select(Function(k) "@" & k)))
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Function

#End Region

#Region "Consultas"

        ''' <summary>
        ''' La operación Id del libro de la serie, con sus conceptos, o Nothing cuando no existe.
        ''' </summary>
        Public Function GetOperacion(ByVal Serie As CLS_SerieInfo, ByVal Id As Integer) As CLS_OperacionInfo
            If Serie Is Nothing Then Throw New ArgumentNullException(NameOf(Serie))
            Dim Operacion As CLS_OperacionInfo = GetOperacionByComprobante(Serie, Serie.BookId, Id)
            If Operacion IsNot Nothing Then Operacion.Serie = Serie
            Return Operacion
        End Function

        ''' <summary>
        ''' La operación de la que nace un comprobante (su OperationBookId y OperationId), o
        ''' Nothing. La serie, cuando se da, queda como la serie de la operación.
        ''' </summary>
        Public Function GetOperacionByComprobante(ByVal Serie As CLS_SerieInfo, ByVal OperationBookId As Integer, ByVal OperationId As Integer) As CLS_OperacionInfo
            Dim dt As DataTable = Query(String.Format("SELECT * FROM {0} WHERE Id = @Id AND BookId = @BookId", OperacionesTable),
                                        New NpgsqlParameter("Id", OperationId), New NpgsqlParameter("BookId", OperationBookId))
            If dt.Rows.Count = 0 Then Return Nothing
            Dim row As DataRow = dt.Rows(0)
            Dim Operacion As CLS_OperacionInfo = Fill(New CLS_OperacionInfo(), row)
            Operacion.Serie = Serie
            Dim ReceptorId As Integer = CInt(row("ReceptorId"))
            If ReceptorId > 0 Then Operacion.Receptor = New CLS_ClienteBAL().FindBy(New CLS_ClienteInfo With {.Id = ReceptorId}).FirstOrDefault()
            If Operacion.Receptor Is Nothing Then
                Operacion.Receptor = New CLS_ClienteInfo With {.Id = ReceptorId, .Rfc = Convert.ToString(row("ReceptorRfc")), .RazonSocial = Convert.ToString(row("ReceptorRazonSocial"))}
            End If
            If CInt(row("SucursalId")) > 0 Then Operacion.Sucursal = New CLS_SucursalBAL().GetSucursal(CInt(row("SucursalId")))
            If CInt(row("ExpedidoEnId")) > 0 Then Operacion.ExpedidoEn = New CLS_SucursalBAL().GetSucursal(CInt(row("ExpedidoEnId")))
            If CInt(row("TipoComprobanteId")) > 0 Then Operacion.TipoComprobante = New CLS_TipoComprobanteBAL().GetTipoComprobante(CInt(row("TipoComprobanteId")))
            For Each detalleRow As DataRow In Query(String.Format("SELECT * FROM {0} WHERE OperacionId = @Id ORDER BY Id", DetalleTable), New NpgsqlParameter("Id", Operacion.Id)).Rows
                Operacion.Detalle.Add(Fill(New CLS_OperacionDetalleInfo(), detalleRow))
            Next
            Return Operacion
        End Function

        Private Function Query(ByVal SQL As String, ByVal ParamArray Parameters() As NpgsqlParameter) As DataTable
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
            Return dt
        End Function

#End Region

#Region "Renglón y propiedades"

        ''' <summary>
        ''' Propiedades que se guardan en columnas: las de texto, número, fecha y lógicas, salvo Id.
        ''' </summary>
        Private Shared Function StoredProperties(ByVal EntityType As Type) As List(Of PropertyInfo)
            Return EntityType.GetProperties().Where(
                Function(p) p.CanWrite AndAlso p.Name <> "Id" AndAlso
                            (p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Integer) OrElse p.PropertyType Is GetType(Boolean) OrElse
                             p.PropertyType Is GetType(Decimal) OrElse p.PropertyType Is GetType(DateTime))).ToList()
        End Function

        Private Shared Function StoredValues(ByVal Entity As Object) As Dictionary(Of String, Object)
            Return StoredProperties(Entity.GetType()).ToDictionary(Function(p) p.Name, Function(p) p.GetValue(Entity))
        End Function

        Private Shared Function Fill(Of T)(ByVal Entity As T, ByVal row As DataRow) As T
            ' Una columna no llena las propiedades que son objetos o listas (Serie, Impuestos...).
            For Each prop As PropertyInfo In GetType(T).GetProperties().Where(Function(p) p.CanWrite AndAlso Not (p.PropertyType.IsClass AndAlso p.PropertyType IsNot GetType(String)))
                Dim col As DataColumn = row.Table.Columns(prop.Name)
                If col Is Nothing OrElse IsDBNull(row(col)) Then Continue For
                prop.SetValue(Entity, Convert.ChangeType(row(col), prop.PropertyType))
            Next
            Return Entity
        End Function

#End Region

    End Class

End Namespace
