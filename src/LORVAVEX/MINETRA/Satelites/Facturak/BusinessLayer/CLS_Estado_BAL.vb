Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Catálogo de entidades federativas (tabla FACTURAK_ENTIDADESFEDERATIVAS) para las ayudas.
    ''' </summary>
    Public Class CLS_Estado_BAL

        Private _connectionString As String

        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' Las entidades con su clave (ClaveMunicipio) y nombre (Nombre), por clave.
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable("SELECT CatalogCode AS ClaveMunicipio, CatalogDescription AS Nombre FROM FACTURAK_ENTIDADESFEDERATIVAS ORDER BY CatalogCode", ConnectionString)
        End Function

    End Class

End Namespace
