Imports System.IO

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Monitoreo de una carpeta: avisa con FileCreated cada archivo que se crea en FolderToMonitor
    ''' mientras el monitoreo está activo (StartWatch / StopWatch), y con FileWatchError las fallas del
    ''' monitoreo.
    ''' </summary>
    Public Class CLS_FileSystemWatcherBAL
        Implements IDisposable

        Public Event FileCreated(ByVal ArgumentosEvento As FileSystemEventArgs)
        Public Event FileWatchError(ByVal Mensaje As String)

        Private WithEvents Watcher As New FileSystemWatcher()

        ''' <summary>
        ''' Carpeta que se monitorea.
        ''' </summary>
        Public Property FolderToMonitor As String
            Get
                Return Watcher.Path
            End Get
            Set(ByVal value As String)
                Watcher.Path = value
            End Set
        End Property

        Public Sub StartWatch()
            Try
                Watcher.EnableRaisingEvents = True
            Catch ex As Exception
                RaiseEvent FileWatchError(String.Format("No se pudo monitorear la carpeta {0}: {1}", FolderToMonitor, ex.Message))
            End Try
        End Sub

        Public Sub StopWatch()
            Watcher.EnableRaisingEvents = False
        End Sub

        Private Sub Watcher_Created(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles Watcher.Created
            RaiseEvent FileCreated(e)
        End Sub

        Private Sub Watcher_Error(ByVal sender As Object, ByVal e As ErrorEventArgs) Handles Watcher.Error
            RaiseEvent FileWatchError(e.GetException().Message)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Watcher.Dispose()
        End Sub

    End Class

End Namespace
