' Builds an in-memory CLS_Config99 from a project record. Each of the three connection strings
' comes from that database's server, user, password and database name through
' SqlHelper.BuildSQLConnectionString, and ProjectCode takes the project Id.
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    Partial Public Class CLS_Project

        ''' <summary>
        ''' Las conexiones a las bases de datos del proyecto (eBook, Estuder y contraseñas).
        ''' </summary>
        Public Function GetConnectionStringsObject(ByVal Project As CLS_ProjectInfo) As PROCNASA.BusinessLayer.CLS_Config99
            ' A missing project stops here with a clear argument error, before any of the
            ' connection strings is built.
            If Project Is Nothing Then Throw New ArgumentNullException(NameOf(Project), "El servicio de licencias no dio el proyecto.")
            ' The result has the type that MOD_Global.CONFIG accepts, so it can become the shared
            ' configuration.
            Return New PROCNASA.BusinessLayer.CLS_Config99(String.Empty) With {
                .ProjectCode = Project.Id,
                .SystemConnectionString = SqlHelper.BuildSQLConnectionString(Project.EbookServer, Project.EbookUser, Project.EbookPassword, Project.EbookDatabase),
                .EstuderConnectionString = SqlHelper.BuildSQLConnectionString(Project.EstuderServer, Project.EstuderUser, Project.EstuderPassword, Project.EstuderDatabase),
                .PassConnectionString = SqlHelper.BuildSQLConnectionString(Project.PasswordServer, Project.PasswordUser, Project.PasswordPassword, Project.PasswordDatabase)}
        End Function

    End Class

End Namespace
