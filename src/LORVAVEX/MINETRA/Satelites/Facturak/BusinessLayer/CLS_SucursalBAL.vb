Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Sucursales de la empresa (tabla FACTURAK_SUCURSALES).
    ''' </summary>
    Public Class CLS_SucursalBAL

        ''' <summary>
        ''' La sucursal con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetSucursal(ByVal Id As Integer) As CLS_SurcursalInfo
            Return FirstOrNothing(Of CLS_SurcursalInfo)(Query("SELECT * FROM FACTURAK_SUCURSALES WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Todas las sucursales, por Id.
        ''' </summary>
        Public Function GetSucursales() As List(Of CLS_SurcursalInfo)
            Return ToList(Of CLS_SurcursalInfo)(Query("SELECT * FROM FACTURAK_SUCURSALES ORDER BY Id"))
        End Function

    End Class

End Namespace
