Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Sucursales de la empresa, en la base del sistema (CLS_SucursalDAO).
    ''' </summary>
    Public Class CLS_SucursalBAL

        ''' <summary>
        ''' La sucursal con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetSucursal(ByVal Id As Integer) As CLS_SurcursalInfo
            Return New CLS_SucursalDAO().GetSucursal(Id)
        End Function

        ''' <summary>
        ''' Todas las sucursales, por Id.
        ''' </summary>
        Public Function GetSucursales() As List(Of CLS_SurcursalInfo)
            Return ToList(Of CLS_SurcursalInfo)(New CLS_SucursalDAO().GetSucursalesTable())
        End Function

    End Class

End Namespace
