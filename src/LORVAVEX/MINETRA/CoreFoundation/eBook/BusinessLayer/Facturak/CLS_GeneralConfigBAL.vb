Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak

    ''' <summary>
    ''' Lee y guarda la configuración general de la facturación (tabla FACTURAK_GENERALCONFIG).
    ''' </summary>
    ''' <remarks>
    ''' Cada columna de la tabla se llama como la propiedad de CLS_GeneralConfigInfo que guarda.
    ''' Sin ConnectionString se usa la conexión del sistema (CONFIG.SystemConnectionString).
    ''' </remarks>
    Public Class CLS_GeneralConfigBAL

        Private Const TableName As String = "FACTURAK_GENERALCONFIG"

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
        ''' La configuración guardada, o Nothing cuando la tabla no tiene renglón.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_GeneralConfigInfo
            Return LoadEntity(Of CLS_GeneralConfigInfo)(TableName, ConnectionString)
        End Function

        ''' <summary>
        ''' Guarda la configuración: la inserta cuando su Id es 0 o menos (y le asigna el nuevo Id)
        ''' o actualiza su renglón.
        ''' </summary>
        Public Sub Save(ByVal Info As CLS_GeneralConfigInfo)
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            Dim props As List(Of PropertyInfo) = StoredProperties(Info.GetType())
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    For Each prop As PropertyInfo In props
                        Dim value As Object = prop.GetValue(Info)
                        If prop.PropertyType.IsEnum Then value = Convert.ToInt32(value)
                        cmd.Parameters.AddWithValue(prop.Name, If(value, DBNull.Value))
                    Next
                    If Info.Id > 0 Then
                        cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE Id = @Id", TableName,
                                                        String.Join(", ", props.Select(Function(p) String.Format("{0} = @{0}", p.Name))))
                        cmd.Parameters.AddWithValue("Id", Info.Id)
                        If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException(String.Format("No existe la configuración general {0}.", Info.Id))
                    Else
                        cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING Id", TableName,
                                                        String.Join(", ", props.Select(Function(p) p.Name)),
                                                        String.Join(", ", props.Select(Function(p) "@" & p.Name)))
                        Info.Id = Convert.ToInt32(cmd.ExecuteScalar())
                    End If
                End Using
            End Using
        End Sub

#Region "Renglón y propiedades"

        ''' <summary>
        ''' Primer renglón (menor Id) de la tabla como objeto T, o Nothing sin renglones.
        ''' </summary>
        Friend Shared Function LoadEntity(Of T As New)(ByVal Table As String, ByVal Connection As String) As T
            Dim dt As DataTable = SqlHelper.ExecuteDatatable(String.Format("SELECT * FROM {0} ORDER BY Id LIMIT 1", Table), Connection)
            If dt.Rows.Count = 0 Then Return Nothing
            Dim row As DataRow = dt.Rows(0)
            Dim info As New T
            For Each prop As PropertyInfo In GetType(T).GetProperties()
                Dim col As DataColumn = dt.Columns(prop.Name)
                If col Is Nothing OrElse Not prop.CanWrite OrElse IsDBNull(row(col)) Then Continue For
                If prop.PropertyType.IsEnum Then
                    prop.SetValue(info, [Enum].ToObject(prop.PropertyType, row(col)))
                Else
                    prop.SetValue(info, Convert.ChangeType(row(col), prop.PropertyType))
                End If
            Next
            Return info
        End Function

        ''' <summary>
        ''' Propiedades que se guardan en columnas: las de texto, número, lógicas y enumeraciones,
        ''' salvo Id.
        ''' </summary>
        Private Shared Function StoredProperties(ByVal InfoType As Type) As List(Of PropertyInfo)
            Return InfoType.GetProperties().Where(
                Function(p) p.CanWrite AndAlso p.Name <> "Id" AndAlso
                            (p.PropertyType.IsEnum OrElse p.PropertyType Is GetType(String) OrElse
                             p.PropertyType Is GetType(Integer) OrElse p.PropertyType Is GetType(Boolean))).ToList()
        End Function

#End Region

    End Class

End Namespace
