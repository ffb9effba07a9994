Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Permisos del usuario de la sesión (GLOBAL.gUsuario) sobre Facturak.
    ''' </summary>
    Public Class CLS_PermissionBAL

        ''' <summary>
        ''' Un permiso por número, True cuando el usuario lo tiene; sin sesión, ninguno. Son los de
        ''' EVRERA.Classes (que heredan los de PROCNASA): las pantallas declaran uno u otro.
        ''' </summary>
        Public Function GetUserPermissionsOverFacturak() As PROCNASA.Classes.CLS_PERMISOS
            Dim permisos As PROCNASA.Classes.CLS_PERMISOS = New EVRERA.Classes.CLS_PERMISOS
            If PROCNASA.GLOBAL.gUsuario IsNot Nothing AndAlso PROCNASA.GLOBAL.gUsuario.Permisos IsNot Nothing Then permisos.AddRange(PROCNASA.GLOBAL.gUsuario.Permisos)
            Do While permisos.Count < 32
                permisos.Add(False)
            Loop
            Return permisos
        End Function

    End Class

End Namespace
