Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.PROCNASA.DataAccess
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Comprobantes del archivo (Guardata), tabla GMAESTRA de la base de datos del archivo. Sin
    ''' conexión dada se usa la del sistema.
    ''' </summary>
    Public Class CLS_gMaestraBAL

        Private Const TableName As String = "GMAESTRA"

        ''' <summary>
        ''' Guarda el comprobante en la transacción dada (lo inserta con ID 0 o menos); devuelve su ID.
        ''' </summary>
        Public Function Save(ByVal Info As CLS_gMaestraInfo, ByVal PDF As Object, ByVal SQLCmd As CLS_SqlCommandWithTransaction) As Integer
            Info.ID = CLS_GuardataTable.Save(SQLCmd.Command, TableName, Info, Info.ID)
            Return Info.ID
        End Function

        ''' <summary>
        ''' Guarda el comprobante en la base de datos del archivo dada (con transacción, en ella).
        ''' </summary>
        Public Function Save(ByVal Info As CLS_gMaestraInfo, ByVal PDF As Object, ByVal SQLCmd As CLS_SqlCommandWithTransaction, ByVal ConnectionString As String) As Integer
            If SQLCmd IsNot Nothing Then Return Save(Info, PDF, SQLCmd)
            Info.ID = CLS_GuardataTable.Save(Connection(ConnectionString), TableName, Info, Info.ID)
            Return Info.ID
        End Function

        ''' <summary>
        ''' Guarda el comprobante en la base de datos del archivo dada.
        ''' </summary>
        Public Function Save(ByVal objEntity As CLS_gMaestraInfo, ByVal ConnString As String) As Integer
            Return Save(objEntity, Nothing, Nothing, ConnString)
        End Function

        ''' <summary>El comprobante del archivo con el UUID dado (sin distinguir mayúsculas), o Nothing.</summary>
        Public Function GetEntityObjectsByUUID(ByVal UUID As String, ByVal SQLCmd As CLS_SqlCommandWithTransaction) As CLS_gMaestraInfo
            Return CLS_GuardataTable.FindFirst(Of CLS_gMaestraInfo)(SQLCmd.Command, TableName, "UPPER(UUID) = UPPER(@UUID)", New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
        End Function

        Public Function GetEntityObjectsByUUID(ByVal UUID As String, ByVal connstring As String) As CLS_gMaestraInfo
            Return CLS_GuardataTable.FindFirst(Of CLS_gMaestraInfo)(Connection(connstring), TableName, "UPPER(UUID) = UPPER(@UUID)", New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
        End Function

        Public Function GetEntityObjectsByUUID(ByVal UUID As String) As CLS_gMaestraInfo
            Return GetEntityObjectsByUUID(UUID, String.Empty)
        End Function

        Private Shared Function Connection(ByVal ConnectionString As String) As String
            Return If(String.IsNullOrWhiteSpace(ConnectionString), PROCNASA.GLOBAL.CONFIG.SystemConnectionString, ConnectionString)
        End Function

    End Class

    ''' <summary>
    ''' Bitácora del archivo (tabla GBITACORA).
    ''' </summary>
    Public Class CLS_BitacoraBAL

        Public Property ConnectionString As String

        Public Function Save(ByVal Info As CLS_BitacoraInfo) As Integer
            Info.ID = CLS_GuardataTable.Save(If(String.IsNullOrWhiteSpace(ConnectionString), PROCNASA.GLOBAL.CONFIG.SystemConnectionString, ConnectionString), "GBITACORA", Info, 0)
            Return Info.ID
        End Function

        ''' <summary>
        ''' Registra un evento en la bitácora del sistema, con la fecha de hoy y el usuario de la sesión.
        ''' </summary>
        Public Shared Sub PushBitacora(ByVal Evento As String, ByVal FileName As String, ByVal XML As String, ByVal IdgMaestra As Integer, ByVal Message As String, ByVal Origen As String, ByVal Usuario As String)
            Dim Info As New CLS_BitacoraInfo With {.Evento = Evento, .FileName = FileName, .XML = XML, .IdgMaestra = IdgMaestra, .Message = Message, .Origen = Origen,
                                                   .Usuario = If(String.IsNullOrEmpty(Usuario) AndAlso PROCNASA.GLOBAL.gUsuario IsNot Nothing, PROCNASA.GLOBAL.gUsuario.Login, Usuario),
                                                   .FechaDeEvento = Now, .FechaImportacion = Now}
            Call New CLS_BitacoraBAL().Save(Info)
        End Sub

    End Class

    ''' <summary>Impuestos trasladados de los comprobantes del archivo (tabla GTRASLADOS).</summary>
    Public Class CLS_gTrasladosBAL
        Public Function Save(ByVal Info As CLS_gTrasladosInfo, ByVal ConnectionString As String) As Integer
            Info.ID = CLS_GuardataTable.Save(ConnectionString, "GTRASLADOS", Info, 0)
            Return Info.ID
        End Function
    End Class

    ''' <summary>Impuestos retenidos de los comprobantes del archivo (tabla GRETENCIONES).</summary>
    Public Class CLS_gRetencionesBAL
        Public Function Save(ByVal Info As CLS_gRetencionesInfo, ByVal ConnectionString As String) As Integer
            Info.ID = CLS_GuardataTable.Save(ConnectionString, "GRETENCIONES", Info, 0)
            Return Info.ID
        End Function
    End Class

    ''' <summary>Configuración del archivo (tabla GCONFIG); sin renglón, una sin importaciones automáticas.</summary>
    Public Class CLS_GeneralConfigBAL
        Public Property ConnectionString As String
        Public Function GetGeneralConfig() As CLS_GeneralConfigInfo
            Return If(CLS_GuardataTable.FindFirst(Of CLS_GeneralConfigInfo)(ConnectionString, "GCONFIG", "TRUE"), New CLS_GeneralConfigInfo())
        End Function
    End Class

End Namespace
