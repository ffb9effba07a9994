Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Acceso a las sucursales (tabla FACTURAK_SUCURSALES) de la base dada por ConnectionString.
    ''' </summary>
    Public Class CLS_SucursalDAO

        ''' <summary>
        ''' Conexión a la base; vacía, la del sistema.
        ''' </summary>
        Public Property ConnectionString As String = String.Empty

        ''' <summary>
        ''' La sucursal con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetSucursal(ByVal Id As Integer) As CLS_SurcursalInfo
            Return FirstOrNothing(Of CLS_SurcursalInfo)(QueryOn(ConnectionString, "SELECT * FROM FACTURAK_SUCURSALES WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Todas las sucursales, por Id, con una columna por propiedad de CLS_SurcursalInfo.
        ''' </summary>
        Public Function GetSucursalesTable() As DataTable
            Return QueryOn(ConnectionString, "SELECT * FROM FACTURAK_SUCURSALES ORDER BY Id")
        End Function

    End Class

End Namespace
