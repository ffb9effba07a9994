' Both properties hold no state of their own: they read and write PROCNASA.GLOBAL directly, so a
' value set here or there is seen through both names.
Namespace Global.LORVAVEX.EVRERA.[GLOBAL]

    ''' <summary>
    ''' Los globales del sistema con el nombre EVRERA: son los mismos de LORVAVEX.PROCNASA.GLOBAL.
    ''' </summary>
    Public Module MOD_Global

        Public Property CONFIG As PROCNASA.BusinessLayer.CLS_Config99
            Get
                ' Classes such as CLS_SatelliteBAL read SystemConnectionString from this same
                ' shared configuration.
                Return PROCNASA.GLOBAL.CONFIG
            End Get
            Set(ByVal value As PROCNASA.BusinessLayer.CLS_Config99)
                PROCNASA.GLOBAL.CONFIG = value
            End Set
        End Property

        Public Property gUsuario As PROCNASA.Classes.CLS_UsuarioInfo
            Get
                Return PROCNASA.GLOBAL.gUsuario
            End Get
            Set(ByVal value As PROCNASA.Classes.CLS_UsuarioInfo)
                PROCNASA.GLOBAL.gUsuario = value
            End Set
        End Property

    End Module

End Namespace
