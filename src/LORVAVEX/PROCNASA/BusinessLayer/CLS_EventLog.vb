Imports System.IO

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Bitácora de eventos de la aplicación.
    ''' </summary>
    ''' <remarks>
    ''' Cada entrada se agrega, con fecha y hora, al archivo eFacturas.log de la carpeta de la
    ''' aplicación.
    ''' </remarks>
    Public NotInheritable Class CLS_EventLog

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Registra la entrada con su aplicación, tipo y bitácora (o clave del evento).
        ''' </summary>
        Public Shared Sub WriteToEventLog(ByVal Entry As String, ByVal AppName As String, ByVal EventType As EventLogEntryType, ByVal LogName As String)
            AppendToLogFile(String.Format("{0} [{1}] {2}: {3}", AppName, EventType, LogName, Entry))
        End Sub

        Public Shared Sub AppendToLogFile(ByVal Message As String)
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "eFacturas.log"),
                               String.Format("{0:yyyy-MM-dd HH:mm:ss} {1}{2}", Now, Message, Environment.NewLine))
        End Sub

    End Class

End Namespace
