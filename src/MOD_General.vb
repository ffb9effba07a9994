Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

''' <summary>
''' Globales del módulo que llena el arranque (Program.CargaConfiguracion) y leen las pantallas.
''' </summary>
Public Module MOD_General

    ''' <summary>
    ''' Configuración general de la facturación, leída de la base de datos.
    ''' </summary>
    Public gGeneralConfig As CLS_GeneralConfigInfo

    ''' <summary>
    ''' Configuración del equipo (carpetas, documento), leída de App.config.
    ''' </summary>
    Public gSystemConfig As New CLS_SystemConfigInfo

    ''' <summary>
    ''' Conexión a la base de datos del sistema contable (SINF); vacía hasta que una pantalla la busca.
    ''' </summary>
    Public gSinfConnectionString As String = String.Empty

    ''' <summary>
    ''' Conexión al archivo (Guardata) a la que se avisan los pagos timbrados; vacía hasta que una pantalla la busca.
    ''' </summary>
    Public gGuardataConnectionString As String = String.Empty

    ''' <summary>
    ''' Configuración del importador de CFDI; la carga quien la usa (CLS_InterfaseBetaConfigBAL).
    ''' </summary>
    Public gInterfaseBetaConfig As Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces.CLS_InterfaseBetaConfigInfo

    ''' <summary>
    ''' Título de los mensajes de las pantallas de facturación.
    ''' </summary>
    Public Const FE_TITLE_MESSAGE_BOX As String = "eFacturas"

    ''' <summary>
    ''' Título de los mensajes de los asistentes del sistema.
    ''' </summary>
    Public Const NOMBRE_MINETRA As String = "MINETRA"

    ''' <summary>
    ''' El sistema que abre el módulo: su nombre y el título de sus mensajes.
    ''' </summary>
    Public ReadOnly gEstuder As New Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects.CLS_EstuderInfo With {.Name = NOMBRE_MINETRA, .Message = FE_TITLE_MESSAGE_BOX}

    ''' <summary>
    ''' Código del proyecto de las facturas (CFD) con que se activa CxC desde Recibonet.
    ''' </summary>
    Public Const CFD_CODE As String = "CFD"

    ''' <summary>
    ''' Comprobante CFDI con que trabaja la pantalla; Nothing mientras ninguna lo elige.
    ''' </summary>
    Public gCfdiComprobante As Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteInfo

    ''' <summary>
    ''' Conexión a la base de datos del libro (eBook) del proyecto del sistema con ese código;
    ''' vacía cuando el proyecto no existe.
    ''' </summary>
    Public Function GetProjectConnectionString(ByVal ProjectCode As Integer) As String
        Dim project As Global.LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo = New Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(ProjectCode)
        If project Is Nothing Then Return String.Empty
        Return Global.LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(project.EbookServer, project.EbookUser, project.EbookPassword, project.EbookDatabase)
    End Function

    ' Columnas de la lista de comprobantes emitidos que lee la refacturación de xFEC540011.
    Public Const ECMP_ID As String = "Id"
    Public Const IMPT01_START_ID As String = "BookId"
    Public Const ORDESIVA As String = "Total"
    Public Const EIMP01I As String = "Total"
    Public Const EIMP02D As String = "ReceptorRFC"
    Public Const EIMP01 As String = "Serie"
    Public Const IMPT01_FLIO As String = "Folio"
    Public Const AF016S As String = "EsPrepago"
    Public Const AF016C As String = "EsCancelado"

End Module
