Imports Npgsql

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer.InterfaseBeta

    ''' <summary>
    ''' Usuarios de los proveedores (tabla INTERFASEBETA_ENDUSERSUPPLIERS).
    ''' </summary>
    Public Class EndUserSupplier

        ''' <summary>
        ''' El usuario del proveedor con esa clave, o Nothing cuando no tiene.
        ''' </summary>
        Public Function GetContactInfoByClaveSupplier(ByVal ClaveSupplier As Integer) As CLS_ContactUserInfo
            Using cn As New NpgsqlConnection([GLOBAL].CONFIG.SystemConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT UserName, Password FROM INTERFASEBETA_ENDUSERSUPPLIERS WHERE ClaveSupplier = @Clave", cn)
                    cmd.Parameters.AddWithValue("Clave", ClaveSupplier)
                    Using dr As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not dr.Read() Then Return Nothing
                        Return New CLS_ContactUserInfo With {.UserName = dr.GetString(0), .Password = dr.GetString(1)}
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace
