Imports System.Reflection
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Consultas con parámetros de los catálogos de facturación (series, certificados, sucursales,
    ''' tipos de comprobante, clientes y monedas) sobre la conexión del sistema.
    ''' </summary>
    ''' <remarks>
    ''' Los parámetros se pasan como pares nombre, valor: Query(sql, "Id", 5) usa @Id = 5.
    ''' Las clases de negocio importan sus miembros (Imports ...BusinessLayer.CLS_CatalogData).
    ''' Las columnas de cada tabla se llaman como la propiedad de su clase Info.
    ''' </remarks>
    Friend NotInheritable Class CLS_CatalogData

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Conexión del sistema (CONFIG.SystemConnectionString).
        ''' </summary>
        Friend Shared ReadOnly Property SystemConnection As String
            Get
                If PROCNASA.GLOBAL.CONFIG Is Nothing OrElse String.IsNullOrEmpty(PROCNASA.GLOBAL.CONFIG.SystemConnectionString) Then
                    Throw New InvalidOperationException("No se ha configurado la conexión a la base de datos del sistema.")
                End If
                Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
            End Get
        End Property

        Private Shared Function NewCommand(ByVal cn As NpgsqlConnection, ByVal SQL As String, ByVal Parameters() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(SQL, cn)
            For i As Integer = 0 To Parameters.Length - 2 Step 2
                Dim value As Object = Parameters(i + 1)
                If value IsNot Nothing AndAlso value.GetType().IsEnum Then value = Convert.ToInt32(value)
                cmd.Parameters.AddWithValue(CStr(Parameters(i)), If(value, DBNull.Value))
            Next
            Return cmd
        End Function

        Friend Shared Function Query(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As DataTable
            Return QueryOn(SystemConnection, SQL, Parameters)
        End Function

        ''' <summary>
        ''' Query sobre la conexión dada (vacía: la del sistema).
        ''' </summary>
        Friend Shared Function QueryOn(ByVal ConnectionString As String, ByVal SQL As String, ByVal ParamArray Parameters() As Object) As DataTable
            Using cn As New NpgsqlConnection(If(String.IsNullOrEmpty(ConnectionString), SystemConnection, ConnectionString))
                cn.Open()
                Using cmd As NpgsqlCommand = NewCommand(cn, SQL, Parameters)
                    Dim dt As New DataTable()
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    Return dt
                End Using
            End Using
        End Function

        Friend Shared Function Scalar(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Object
            Using cn As New NpgsqlConnection(SystemConnection)
                cn.Open()
                Using cmd As NpgsqlCommand = NewCommand(cn, SQL, Parameters)
                    Return cmd.ExecuteScalar()
                End Using
            End Using
        End Function

        Friend Shared Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As Integer
            Using cn As New NpgsqlConnection(SystemConnection)
                cn.Open()
                Using cmd As NpgsqlCommand = NewCommand(cn, SQL, Parameters)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Cada renglón como objeto T: cada columna llena la propiedad de su mismo nombre.
        ''' </summary>
        Friend Shared Function ToList(Of T As New)(ByVal dt As DataTable) As List(Of T)
            Dim list As New List(Of T)
            Dim props() As PropertyInfo = GetType(T).GetProperties()
            For Each row As DataRow In dt.Rows
                Dim info As New T
                For Each prop As PropertyInfo In props
                    Dim col As DataColumn = dt.Columns(prop.Name)
                    If col Is Nothing OrElse Not prop.CanWrite OrElse IsDBNull(row(col)) Then Continue For
                    ' Una columna no llena las propiedades que son objetos o listas de otro tipo (Serie, Impuestos...).
                    If prop.PropertyType.IsClass AndAlso prop.PropertyType IsNot GetType(String) AndAlso Not prop.PropertyType.IsAssignableFrom(col.DataType) Then Continue For
                    If prop.PropertyType.IsEnum Then
                        prop.SetValue(info, [Enum].ToObject(prop.PropertyType, row(col)))
                    ElseIf prop.PropertyType.IsAssignableFrom(col.DataType) Then
                        prop.SetValue(info, row(col))
                    Else
                        prop.SetValue(info, Convert.ChangeType(row(col), prop.PropertyType))
                    End If
                Next
                list.Add(info)
            Next
            Return list
        End Function

        ''' <summary>
        ''' Primer renglón como objeto T, o Nothing sin renglones.
        ''' </summary>
        Friend Shared Function FirstOrNothing(Of T As {Class, New})(ByVal dt As DataTable) As T
            Return ToList(Of T)(dt).FirstOrDefault()
        End Function

    End Class

End Namespace
