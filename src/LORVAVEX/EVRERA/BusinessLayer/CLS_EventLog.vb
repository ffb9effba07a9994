Namespace Global.LORVAVEX.EVRERA.BusinessLayer

    ''' <summary>
    ''' La bitácora de eventos con el nombre EVRERA (LORVAVEX.PROCNASA.BusinessLayer.CLS_EventLog).
    ''' </summary>
    Public NotInheritable Class CLS_EventLog

        Private Sub New()
        End Sub

        Public Shared Sub WriteToEventLog(ByVal Entry As String, ByVal AppName As String, ByVal EventType As EventLogEntryType, ByVal LogName As String)
            PROCNASA.BusinessLayer.CLS_EventLog.WriteToEventLog(Entry, AppName, EventType, LogName)
        End Sub

    End Class

End Namespace
