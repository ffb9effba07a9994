Imports Npgsql

''' <summary>
''' Funciones y nombres comunes de los módulos de comprobantes: la base de datos del sistema
''' contable (SINF), los avisos de licencia de los satélites y los nombres de libros, reportes y
''' archivos adjuntos con que se buscan los comprobantes.
''' </summary>
Public Module MOD_Funciones

    ''' <summary>Libro de las facturas electrónicas recibidas.</summary>
    Public Const ModuleFacturaEName As String = "FacturaE"
    ''' <summary>Serie con que se muestran los comprobantes recibidos.</summary>
    Public Const FolioCFDIRecibido As String = "CFDI Recibido"
    ''' <summary>Área y campo de los archivos adjuntos donde se guarda el PDF de una operación.</summary>
    Public Const FFA_ReportSource As String = "eFacturasPDF"
    Public Const FFA_FileField As String = "PDFViewPort"
    ''' <summary>Reportes del formato de los comprobantes del archivo (Guardata) y de AuditaNet.</summary>
    Public Const ReportNameGuardataFormato_GFma As String = "R_GuardataFormato_GFma"
    Public Const ReportNameGuardataFormato_Tmp_GFma As String = "R_GuardataFormato_Tmp_GFma"
    Public Const ReportNameAuditaNetFormato_GFma As String = "R_AuditaNetFormato_GFma"
    Public Const ReportNameAuditaNetFormato_Tmp_GFma As String = "R_AuditaNetFormato_Tmp_GFma"
    ''' <summary>Claves de los satélites cuya licencia revisa GetSatelliteAlert.</summary>
    Public Const ConstCfdiVersion40 As String = "CFDI40"
    Public Const ConstAuditaNetAlert As String = "AUDITANET"
    Public Const ConstCfdModule40Alert As String = "CFDMODULE40"
    Public Const ConstCfdModule33Alert As String = "CFDMODULE33"

    ''' <summary>
    ''' Cadena de conexión de la base de datos del sistema contable (SINF): la del proyecto
    ''' gGeneralConfig.IdSINFProject (o, sin él, la del proyecto actual, CONFIG.ProjectCode) del
    ''' archivo de proyectos. La deja también en gSinfConnectionString; vacía cuando no hay tal
    ''' proyecto.
    ''' </summary>
    Public Function GetSinfConnectionString() As String
        If gGeneralConfig Is Nothing Then gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
        Dim ProjectId As Integer = gGeneralConfig.IdSINFProject
        If ProjectId = 0 Then Integer.TryParse(LORVAVEX.PROCNASA.GLOBAL.CONFIG.ProjectCode, ProjectId)
        Dim Project = New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(ProjectId)
        gSinfConnectionString = If(Project Is Nothing, String.Empty,
                                   LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(Project.EbookServer, Project.EbookUser, Project.EbookPassword, Project.EbookDatabase))
        Return gSinfConnectionString
    End Function

    ''' <summary>
    ''' Aviso de licencia del satélite: Nothing cuando su clave está registrada en el sistema
    ''' (tabla CHK_SATELLITES de la conexión dada), o el texto del aviso cuando no.
    ''' </summary>
    Public Function GetSatelliteAlert(ByVal ConnectionString As String, ByVal ProgramCode As String) As String
        Using cn As New NpgsqlConnection(ConnectionString)
            cn.Open()
            Using cmd As New NpgsqlCommand("SELECT COUNT(*) FROM CHK_SATELLITES WHERE ProgramCode = @ProgramCode", cn)
                cmd.Parameters.AddWithValue("ProgramCode", ProgramCode)
                If Convert.ToInt32(cmd.ExecuteScalar()) > 0 Then Return Nothing
            End Using
        End Using
        Return String.Format("El satélite {0} no tiene licencia registrada.", ProgramCode)
    End Function

End Module
