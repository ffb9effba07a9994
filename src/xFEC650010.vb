' A WinForms screen that watches an input folder for invoice file pairs and saves a record for
' each complete pair. On load it makes sure the shared global configuration exists, reads the
' input and output directories from the interface configuration, shows them, and points the
' watcher at the input folder. Each FileCreated event checks for a .ENC and a .DET file sharing
' the new file's base name, and saves a CLS_FileInfo record only when both are present. Toolbar
' buttons stop and start the watcher, and failures go to the Windows event log.
Option Explicit On
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms ' Necesario por MinetraGeneralXtraForm
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports DevExpress.XtraBars
Imports System.IO

Public Class xFEC650010
    Inherits MinetraGeneralXtraForm

#Region "Declaraciones"

    ''' <summary>
    ''' WithEvents is what lets the FileCreated and FileWatchError handlers below receive this
    ''' watcher's events.
    ''' </summary>
    Private WithEvents CLS_FileSystemWatcherBAL_ As New CLS_FileSystemWatcherBAL
    Private CLS_ConfiguracionInfo_ As CLS_ConfiguracionInfo
    Private ConnectionString_ As String

    ' Paths
    Private PathIn_ As String
    Private PathOut_ As String

#End Region

#Region "Propiedades"

    Public Property PathIn As String
        Get
            Return PathIn_
        End Get
        Set(ByVal value As String)
            PathIn_ = value
        End Set
    End Property

    Public Property PathOut As String
        Get
            Return PathOut_
        End Get
        Set(ByVal value As String)
            PathOut_ = value
        End Set
    End Property

#End Region

#Region "Manejadores de eventos"

    Private Sub Form_Load(ByVal sender As System.Object,
                          ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seccion holds the last step reached, so the catch message locates the failure; for
        ' example, "Seccion 3" means the configuration loaded but reading its directories failed.
        Dim Seccion As String = ""

        Try
            WriteToEventLog("Form Load", EventLogEntryType.Information)

            Seccion = "1"
            ' The global configuration is rebuilt only when it is missing or its system connection
            ' string is blank, so an existing one is reused. OrElse keeps the second test from
            ' running when CONFIG is Nothing.
            If LORVAVEX.PROCNASA.GLOBAL.CONFIG Is Nothing OrElse LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString.Trim = String.Empty Then
                LORVAVEX.PROCNASA.GLOBAL.CONFIG = New LORVAVEX.PROCNASA.BusinessLayer.CLS_Config99("XmlConfig.xml")
                With LORVAVEX.PROCNASA.GLOBAL.CONFIG
                    ' Read must run before the three assignments below, because they copy the
                    ' connection strings it loads.
                    .Read()
                    .CONN_STRING_SIST = .EstuderConnectionString
                    .CONN_STRING_PASS = .PassConnectionString
                    .CONN_STRING_BOOK = .SystemConnectionString
                End With
            End If

            Seccion = "2"
            Dim CLS_ConfiguracionBAL_ As New CLS_ConfiguracionBAL

            ' Leer el XML de configuracion
            CLS_ConfiguracionInfo_ = CLS_ConfiguracionBAL_.LoadConfiguracionInterfase
            Seccion = "3"
            PathIn = CLS_ConfiguracionInfo_.InputDirectory
            PathOut = CLS_ConfiguracionInfo_.OutputDirectory

            ' Conn String
            ConnectionString_ = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString

            TextEdit_InBoxPath.Text = PathIn
            TextEdit_OutboxPath.Text = PathOut

            ' The watcher can only be pointed at the folder after PathIn has been read from the
            ' configuration.
            Seccion = "4"
            ' Monitoreo del directorio de IN 
            CLS_FileSystemWatcherBAL_.FolderToMonitor = PathIn
            CLS_EventLog.WriteToEventLog(String.Format("Monitoring started on {0}.", CLS_FileSystemWatcherBAL_.FolderToMonitor), "eFacturas", EventLogEntryType.Information, "Application")
        Catch ex As Exception
            WriteToEventLog(String.Format("ERROR Monitorando Archivos. {0}. Seccion {1}.", ex.Message, Seccion), EventLogEntryType.Error)
        End Try
    End Sub

    Private Sub BarBtn_DetenerMonitoreo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtn_DetenerMonitoreo.ItemClick
        ' Stopping and restarting apply to the same watcher instance that Form_Load configured.
        CLS_FileSystemWatcherBAL_.StopWatch()
        CLS_EventLog.WriteToEventLog("Archivos detenidos", "eFacturasWinForms", EventLogEntryType.Information, "Application")
        MessageBox.Show("Archivos detenidos")
    End Sub

    Private Sub BarBtn_ActivarMonitoreo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtn_ActivarMonitoreo.ItemClick
        CLS_FileSystemWatcherBAL_.StartWatch()
        CLS_EventLog.WriteToEventLog("Detectando archivos...", "eFacturasWinForms", EventLogEntryType.Information, "Application")
        MessageBox.Show("Detectando archivos...")
    End Sub

    ''' <summary>
    ''' This runs for whichever file of a pair is created. If A01.ENC arrives first, no A01.DET
    ''' exists yet and nothing is saved; when A01.DET then arrives, both are found and the record is
    ''' saved.
    ''' </summary>
    Private Sub CLS_FileSystemWatcherBAL_FileCreated(ByVal ArgumentosEvento As System.IO.FileSystemEventArgs) Handles CLS_FileSystemWatcherBAL_.FileCreated
        Dim Seccion As String = ""
        Try

            Seccion = "1"
            ' args provee el filespec (nombre completo del archivo cread)
            Dim ruta As String = LORVAVEX.PROCNASA.Funciones.mod_path_(Path.GetDirectoryName(ArgumentosEvento.FullPath))
            ' The extension is dropped so that a file of either type, such as A01.ENC or A01.DET,
            ' yields the shared base name A01.
            Dim fileName As String = Path.GetFileNameWithoutExtension(ArgumentosEvento.Name)

            Dim fileNameEnc As String = String.Format("{0}{1}.ENC", ruta, fileName)
            Dim fileNameDet As String = String.Format("{0}{1}.DET", ruta, fileName)

            Dim UfileEnc As New FileInfo(fileNameEnc)
            Dim UfileDet As New FileInfo(fileNameDet)

            ' Both files must exist; And evaluates both Exists checks.
            Seccion = "2"
            ' Insert al monitoreo de archivos
            If UfileEnc.Exists And UfileDet.Exists Then

                Dim CLS_FileInfo_ As New CLS_FileInfo
                CLS_FileInfo_.FileName = fileName
                CLS_FileInfo_.FileEncabezado = fileNameEnc
                CLS_FileInfo_.FileDetalle = fileNameDet
                ' A new record starts unprocessed, with zero operation and receipt IDs and the
                ' current local time.
                CLS_FileInfo_.IsProcessed = False
                CLS_FileInfo_.OperationID = 0
                CLS_FileInfo_.ComprobanteID = 0
                CLS_FileInfo_.Fecha = DateTime.Now

                Seccion = "3"
                Dim CLS_FileInfoBAL_ As New CLS_FileInfoBAL
                CLS_FileInfoBAL_.Save(CLS_FileInfo_)

                Seccion = "4"
            End If
        Catch ex As Exception
            WriteToEventLog(String.Format("ERROR Monitorando Archivos. {0}. Seccion {1}", ex.Message, Seccion), EventLogEntryType.Error)
        End Try
    End Sub

    Private Sub CLS_FileSystemWatcherBAL_FileWatchError(ByVal Mensaje As String) Handles CLS_FileSystemWatcherBAL_.FileWatchError
        ' The watcher's message is trimmed and logged with the Information entry type.
        WriteToEventLog(String.Format("ERROR en el monitoreo de archivos. {0}", Mensaje.Trim), EventLogEntryType.Information)
    End Sub

#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Writes through the source LORVAVEX.MINETRA.Satelites.Facturak, and creates that source under
    ''' the eFacturas-AppLog log on first use. The other handlers write through CLS_EventLog with
    ''' different sources instead.
    ''' </summary>
    Private Sub WriteToEventLog(ByVal Entry As String, ByVal eventType As EventLogEntryType)
        Dim appName As String
        Dim objEventLog As New System.Diagnostics.EventLog()
        'Register the App as an Event Source
        appName = "LORVAVEX.MINETRA.Satelites.Facturak"
        If Not System.Diagnostics.EventLog.SourceExists(appName) Then
            System.Diagnostics.EventLog.CreateEventSource(appName, "eFacturas-AppLog")
        End If
        objEventLog.Source = appName

        'WriteEntry is overloaded; this is one
        'of the simpler versions
        objEventLog.WriteEntry(Entry, eventType)
    End Sub

#End Region
End Class
