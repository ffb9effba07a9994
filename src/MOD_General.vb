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

End Module
