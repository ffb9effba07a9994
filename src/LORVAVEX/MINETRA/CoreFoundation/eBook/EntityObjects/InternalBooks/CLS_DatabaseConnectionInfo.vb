Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

    ''' <summary>
    ''' Conexión a una base de datos guardada para un programa y una sección de él
    ''' (tabla EBOOK_DATABASECONNECTIONS).
    ''' </summary>
    Public Class CLS_DatabaseConnectionInfo

        Public Enum eDatabaseType
            SQLServer = 0
            SQL = 1
        End Enum

        Public Property Id As Integer
        Public Property ProgramName As String = String.Empty
        Public Property ProgramSectionName As String = String.Empty
        Public Property Server As String = String.Empty
        Public Property Database As String = String.Empty
        Public Property UserName As String = String.Empty
        Public Property Password As String = String.Empty
        Public Property DatabaseType As eDatabaseType = eDatabaseType.SQLServer

    End Class

End Namespace
