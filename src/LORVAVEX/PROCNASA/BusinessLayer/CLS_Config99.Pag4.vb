Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    Partial Public Class CLS_Config99

        ''' <summary>
        ''' Números de permiso del usuario (CLS_UsuarioInfo.Permisos): administrador del sistema (0) y
        ''' dueño de sus propios registros (8).
        ''' </summary>
        Public Enum Permisos
            SYSOwnerAdministrator = 0
            FIEOwner = 8
        End Enum

    End Class

End Namespace
