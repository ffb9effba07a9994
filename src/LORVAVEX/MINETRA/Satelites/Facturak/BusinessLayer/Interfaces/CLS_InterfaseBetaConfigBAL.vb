Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Lee y guarda la configuración del importador de CFDI (tabla FACTURAK_INTERFASEBETACONFIG).
    ''' </summary>
    ''' <remarks>
    ''' Cada columna de la tabla se llama como la propiedad de CLS_InterfaseBetaConfigInfo que guarda.
    ''' Sin ConnectionString se usa la conexión del sistema (CONFIG.SystemConnectionString).
    ''' </remarks>
    Public Class CLS_InterfaseBetaConfigBAL

        Private Const TableName As String = "FACTURAK_INTERFASEBETACONFIG"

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
        Public Function LoadConfiguration() As CLS_InterfaseBetaConfigInfo
            Return CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL.LoadEntity(Of CLS_InterfaseBetaConfigInfo)(TableName, ConnectionString)
        End Function

        ''' <summary>
        ''' Guarda la configuración: la inserta cuando su Id es 0 o menos (y le asigna el nuevo Id)
        ''' o actualiza su renglón.
        ''' </summary>
        Public Sub Save(ByVal Info As CLS_InterfaseBetaConfigInfo)
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            Dim props As List(Of PropertyInfo) = GetType(CLS_InterfaseBetaConfigInfo).GetProperties().Where(Function(p) p.CanWrite AndAlso p.Name <> "Id").ToList()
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
                        If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException(String.Format("No existe la configuración del importador {0}.", Info.Id))
                    Else
                        cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES ({2}) RETURNING Id", TableName,
                                                        String.Join(", ", props.Select(Function(p) p.Name)),
                                                        String.Join(", ", props.Select(Function(p) "@" & p.Name)))
                        Info.Id = Convert.ToInt32(cmd.ExecuteScalar())
                    End If
                End Using
            End Using
        End Sub

    End Class

End Namespace
