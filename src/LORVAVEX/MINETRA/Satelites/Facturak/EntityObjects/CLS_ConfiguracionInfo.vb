Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Configuración de la interfaz de importación: repositorios de archivos (principal, remoto,
    ''' pendientes y respaldo), tipo de interfaz, proceso de importación y de retroalimentación.
    ''' </summary>
    ''' <remarks>
    ''' Se guarda en el XML de configuración de la interfaz (CLS_ConfiguracionBAL).
    ''' </remarks>
    Public Class CLS_ConfiguracionInfo

#Region "Enumeraciones"

        ''' <summary>
        ''' Repositorio de destino; las pantallas listan los nombres en este orden y guardan la posición.
        ''' </summary>
        Public Enum eInterfaseType
            Csv = 0
            Postgres = 1
            SQLServer = 2
            FoxPro = 3
            MDB = 4
            ODBC = 5
            SqlServerSat = 6
            StoreProcedure = 7
            Txt = 8
        End Enum

        Public Enum eImportProcess
            SATImportLibraryXline1dot0 = 0
            SATImportLibraryXline1dot1 = 1
            SATImportLibraryXline1dot2 = 2
            SATImport40 = 3
            SATImportEDITeam = 4
            SATImportAdtVisual = 5
        End Enum

        Public Enum eFeedBackProcess
            Ninguno = 0
        End Enum

        Public Enum eEncodingType
            UTF8 = 0
            ANSI = 1
        End Enum

#End Region

#Region "Propiedades"

        Public Property ServidorPrincipal As String = String.Empty
        Public Property ServidorRemoto As String = String.Empty
        Public Property ServidorPendientes As String = String.Empty
        Public Property CarpetaPrincipal As String = String.Empty
        Public Property CarpetaRemoto As String = String.Empty
        Public Property CarpetaPendientes As String = String.Empty
        Public Property CarpetaRespaldo As String = String.Empty
        ''' <summary>
        ''' Máscara de los archivos de cada repositorio.
        ''' </summary>
        Public Property ArchivoPrincipal As String = String.Empty
        Public Property ArchivoRemoto As String = String.Empty
        Public Property ArchivoPendientes As String = String.Empty
        Public Property ArchivoRespaldo As String = String.Empty
        Public Property RutaBaseDeDatos As String = String.Empty
        ''' <summary>
        ''' Clave con que se procesan los archivos en esta interfaz.
        ''' </summary>
        Public Property ClaveInterfase As String = String.Empty
        ''' <summary>
        ''' Ambiente de pruebas (False) o de producción (True).
        ''' </summary>
        Public Property TipoAmbiente As Boolean
        ''' <summary>
        ''' Carpeta que el monitor de archivos vigila y carpeta a la que mueve lo procesado.
        ''' </summary>
        Public Property InputDirectory As String = String.Empty
        Public Property OutputDirectory As String = String.Empty
        Public Property InterfaseType As eInterfaseType
        Public Property ImportProcess As eImportProcess
        Public Property FeedBackProcess As eFeedBackProcess
        Public Property Encoding As eEncodingType

#End Region

    End Class

End Namespace
