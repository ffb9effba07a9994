' Maps entity objects to table rows by reflection: every writable public property whose type is
' primitive, String or DateTime becomes a column of the same name, and the ID property is left out
' because it is the key. Save writes those columns, and FindFirst reads the lowest-ID matching row
' back into a new T. Each has an overload that opens and closes its own connection and one that
' reuses a caller's command, so several calls can share one connection. Both clear the command's
' parameters before adding their own.
Imports System.Reflection
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Guarda y lee las entidades del archivo (Guardata): cada columna de la tabla se llama como la
    ''' propiedad de la entidad (texto, número, fecha o lógica) y la llave es ID.
    ''' </summary>
    Friend NotInheritable Class CLS_GuardataTable

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Decimal and enum types are not primitive in .NET, so properties of those types are
        ''' neither written nor listed here.
        ''' </summary>
        Private Shared Function Columns(ByVal EntityType As Type) As List(Of PropertyInfo)
            Return EntityType.GetProperties().Where(Function(p) p.CanWrite AndAlso Not String.Equals(p.Name, "ID", StringComparison.OrdinalIgnoreCase) AndAlso
                                                        (p.PropertyType.IsPrimitive OrElse p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(DateTime))).ToList()
        End Function

        ''' <summary>
        ''' Inserta la entidad cuando su ID es 0 o menos, o actualiza su renglón; devuelve su ID.
        ''' </summary>
        Public Shared Function Save(ByVal cmd As NpgsqlCommand, ByVal Table As String, ByVal Entity As Object, ByVal ID As Integer) As Integer
            Dim props = Columns(Entity.GetType())
            cmd.Parameters.Clear()
            For Each p In props
                Dim value As Object = p.GetValue(Entity)
                ' An unset date (DateTime.MinValue) is stored as NULL instead of year 1.
                If TypeOf value Is DateTime AndAlso CDate(value) = DateTime.MinValue Then value = Nothing
                ' Nothing, such as a null string, becomes DBNull so that the parameter still
                ' exists for its placeholder.
                cmd.Parameters.AddWithValue(p.Name, If(value, DBNull.Value))
            Next
            ' With an ID of 5 the row WHERE ID = 5 is updated and 5 comes back; with an ID of 0 or
            ' -1 a new row is inserted.
            If ID > 0 Then
                cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE ID = @ID", Table, String.Join(", ", props.Select(Function(p) String.Format("{0} = @{0}", p.Name))))
                cmd.Parameters.AddWithValue("ID", ID)
                cmd.ExecuteNonQuery()
                Return ID
            End If
            ' RETURNING ID lets ExecuteScalar give back the key the database assigned.
            cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING ID", Table, String.Join(", ", props.Select(Function(p) p.Name)), String.Join(", ", props.Select(Function(p) "@" & p.Name)))
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Function

        Public Shared Function Save(ByVal ConnectionString As String, ByVal Table As String, ByVal Entity As Object, ByVal ID As Integer) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    Return Save(cmd, Table, Entity, ID)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' El primer renglón (menor ID) que cumple la condición, como entidad, o Nothing.
        ''' </summary>
        Public Shared Function FindFirst(Of T As New)(ByVal cmd As NpgsqlCommand, ByVal Table As String, ByVal Condition As String, ByVal ParamArray Parameters() As NpgsqlParameter) As T
            cmd.Parameters.Clear()
            cmd.Parameters.AddRange(Parameters)
            ' Condition is pasted into the SQL as text; its values must come through Parameters.
            cmd.CommandText = String.Format("SELECT * FROM {0} WHERE {1} ORDER BY ID LIMIT 1", Table, Condition)
            Dim dt As New DataTable()
            Using da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            If dt.Rows.Count = 0 Then Return Nothing
            Dim entity As New T()
            For Each p As PropertyInfo In GetType(T).GetProperties().Where(Function(x) x.CanWrite)
                ' PostgreSQL returns unquoted column names in lowercase; the DataColumnCollection
                ' lookup ignores case, so it still finds the property's column.
                Dim col As DataColumn = dt.Columns(p.Name)
                ' A column that is missing or NULL leaves the property at its default value.
                If col Is Nothing OrElse IsDBNull(dt.Rows(0)(col)) Then Continue For
                p.SetValue(entity, Convert.ChangeType(dt.Rows(0)(col), p.PropertyType))
            Next
            Return entity
        End Function

        Public Shared Function FindFirst(Of T As New)(ByVal ConnectionString As String, ByVal Table As String, ByVal Condition As String, ByVal ParamArray Parameters() As NpgsqlParameter) As T
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    Return FindFirst(Of T)(cmd, Table, Condition, Parameters)
                End Using
            End Using
        End Function

    End Class

End Namespace
