Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces

    ''' <summary>
    ''' Configuración del importador de CFDI (tabla FACTURAK_INTERFASEBETACONFIG): carpeta de entrada,
    ''' carpeta de procesados y lo que el importador hace al terminar.
    ''' </summary>
    Public Class CLS_InterfaseBetaConfigInfo

#Region "Enumeraciones"

        ''' <summary>
        ''' Orden en que se procesan los archivos; mismos valores que
        ''' CLS_GeneralConfigInfo.eImportProcessSortBy, de 0 sin huecos.
        ''' </summary>
        Public Enum eOrdenarProcesadosPor
            Nombre = 0
            Fecha = 1
        End Enum

#End Region

#Region "Nombres de columna"

        ''' <summary>
        ''' Nombres de las propiedades que las pantallas enlazan.
        ''' </summary>
        Public NotInheritable Class ColumnNames
            Public Const CERTIFICATE_PRIVATE_PATH As String = "CertificatePrivatePath"
            Public Const CERTIFICATE_PASSWORD As String = "CertificatePassword"
            Public Const DIRECT_READ_MODE As String = "DirectReadMode"
            Public Const EXTERNAL_PDFHANDLER As String = "ExternalPdfHandler"
            Public Const EXTERNAL_TXTHANDLER As String = "ExternalTxtHandler"
            Public Const SECOND_PAC As String = "SecondPac"
            Public Const TIMEOUT As String = "Timeout"
        End Class

#End Region

#Region "Propiedades"

        Public Property Id As Integer
        ''' <summary>
        ''' Carpeta de donde se leen los XML a importar.
        ''' </summary>
        Public Property ImportPath As String = String.Empty
        ''' <summary>
        ''' Carpeta a la que se mueven los XML ya procesados.
        ''' </summary>
        Public Property ProcessedPath As String = String.Empty
        Public Property OrdenarProcesadosPor As eOrdenarProcesadosPor = eOrdenarProcesadosPor.Nombre
        ''' <summary>
        ''' Inicia la importación al abrir el importador.
        ''' </summary>
        Public Property AutoStart As Boolean
        ''' <summary>
        ''' Cierra el importador al terminar la importación.
        ''' </summary>
        Public Property CloseWhenFinish As Boolean
        ''' <summary>
        ''' Envía el resultado de la importación a EmailForResults.
        ''' </summary>
        Public Property SendResultEmail As Boolean
        Public Property EmailForResults As String = String.Empty
        ''' <summary>
        ''' Envía a cada proveedor el resultado de sus comprobantes.
        ''' </summary>
        Public Property SendResultsToSuppliers As Boolean
        ''' <summary>
        ''' Adjunta el PDF de resultados al correo del proveedor.
        ''' </summary>
        Public Property AttachResultFile As Boolean
        Public Property DeleteProcessedFilesFromSource As Boolean
        Public Property DeleteProcessedFilesFromTarget As Boolean
        Public Property ProccessorName As String = String.Empty
        Public Property RecibeSATControlNotifications As Boolean
        Public Property ImportSendAlertEmail As Boolean
        Public Property PublicoGeneral As Boolean
        Public Property RazonSocial As String = String.Empty
        Public Property RFC As Boolean
        Public Property RegimenSAT As Boolean
        Public Property Principal As Boolean
        Public Property CertificatePrivatePath As String = String.Empty
        Public Property CertificatePassword As String = String.Empty
        Public Property DirectReadMode As Boolean
        Public Property ExternalPdfHandler As Boolean
        Public Property ExternalTxtHandler As Boolean
        Public Property SecondPac As Boolean
        Public Property Timeout As Integer

#End Region

    End Class

End Namespace
