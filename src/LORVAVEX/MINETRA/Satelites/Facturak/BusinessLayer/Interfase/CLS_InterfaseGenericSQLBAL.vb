Imports System.IO
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfase

    ''' <summary>
    ''' Tablas del programa en una base de datos de la interfaz genérica SQL: las crea con el esquema
    ''' del programa (Database/eFacturas.sql, recurso del ensamblado).
    ''' </summary>
    Public NotInheritable Class CLS_InterfaseGenericSQLBAL

        ''' <summary>Tabla del programa que dice si la base de datos ya tiene su esquema.</summary>
        Private Const ProgramTable As String = "FACTURAK_GENERALCONFIG"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Crea las tablas del programa y del repositorio de facturas en la base de datos.
        ''' </summary>
        Public Shared Sub CreateDatabaseTables(ByVal ConnectionString As String)
            Using cn As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(ProgramSchema(), cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Crea las tablas del programa cuando la base de datos no las tiene; True cuando quedan.
        ''' </summary>
        Public Shared Function VerifyDatabaseTables33(ByVal ConnectionString As String) As Boolean
            If Not CLS_SQL.TableExists(ProgramTable, ConnectionString) Then CreateDatabaseTables(ConnectionString)
            Return CLS_SQL.TableExists(ProgramTable, ConnectionString)
        End Function

        Private Shared Function ProgramSchema() As String
            Using stream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("eFacturas.sql"), reader As New StreamReader(stream)
                Return reader.ReadToEnd()
            End Using
        End Function

    End Class

End Namespace
