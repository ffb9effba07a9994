' Stand-in for the local licence of the maker's framework (the licence file the host program keeps
' on this machine), which is not here. It has no licence to give: reading it always fails, whatever
' the settings or the date, so what needs it (the template requests of xFEC530120) stays refused.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

    ''' <summary>
    ''' Datos de la licencia local: el proyecto registrado.
    ''' </summary>
    Public Class CLS_LocalLicenseInfo
        Public Property ProjectId As Integer
    End Class

End Namespace

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    ''' <summary>
    ''' Licencia local del equipo.
    ''' </summary>
    Public Class CLS_LocalLicense

        ''' <summary>
        ''' La licencia local: este equipo no tiene ninguna.
        ''' </summary>
        Public Function GetEntityObject() As CHK_NET.EntityObjects.CLS_LocalLicenseInfo
            Throw New InvalidOperationException("No hay una licencia local registrada en este equipo.")
        End Function

    End Class

End Namespace
