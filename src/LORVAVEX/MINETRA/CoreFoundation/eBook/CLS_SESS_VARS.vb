Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook

    ''' <summary>
    ''' Variables de una sesión de trabajo de eBook: cada sesión tiene su Id y guarda valores por
    ''' nombre hasta que se cierra.
    ''' </summary>
    Public Class CLS_SESS_VARS

        Private Shared ReadOnly Sessions As New Dictionary(Of String, Dictionary(Of String, String))
        Private ReadOnly _sessionId As String = Guid.NewGuid().ToString("N")

        Public Sub New()
            SyncLock Sessions
                Sessions(_sessionId) = New Dictionary(Of String, String)
            End SyncLock
        End Sub

        Public Function getSessionId() As String
            Return _sessionId
        End Function

        ''' <summary>
        ''' Guarda el valor con el nombre dado.
        ''' </summary>
        Public Sub putVar(ByVal Value As String, ByVal Name As String)
            SyncLock Sessions
                Sessions(_sessionId)(Name) = Value
            End SyncLock
        End Sub

        Public Sub closeSession()
            SyncLock Sessions
                Sessions.Remove(_sessionId)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Las variables de la sesión abierta con ese Id; vacía cuando no existe.
        ''' </summary>
        Public Shared Function GetVars(ByVal SessionId As String) As Dictionary(Of String, String)
            SyncLock Sessions
                Dim vars As Dictionary(Of String, String) = Nothing
                If Sessions.TryGetValue(SessionId, vars) Then Return New Dictionary(Of String, String)(vars)
                Return New Dictionary(Of String, String)
            End SyncLock
        End Function

    End Class

End Namespace
