' Stand-in for the FTP download of the maker's server (LORVAVEX.EVRERA.BusinessLayer.CLS_FTP), from
' which xFEC240310 took the script of the SAT folio tables (SatFoliosTables.config). That server is
' not here: every download fails with "servidor no disponible" and writes nothing.
Namespace Global.LORVAVEX.EVRERA.BusinessLayer

    Public NotInheritable Class CLS_FTP

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Descarga el archivo del servidor FTP a la ruta local; el servidor no está disponible.
        ''' </summary>
        Public Shared Sub DownLoadFile(ByVal RemoteFile As String, ByVal LocalFile As String, ByVal User As String, ByVal Password As String)
            Throw New InvalidOperationException(String.Format("El servidor FTP no está disponible: no se pudo descargar {0}.", RemoteFile))
        End Sub

    End Class

End Namespace
