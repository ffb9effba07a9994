Namespace Global.LORVAVEX.PROCNASA.[GLOBAL]

    ''' <summary>
    ''' Valores globales del sistema que llena el arranque y leen las pantallas.
    ''' </summary>
    Public Module MOD_Global

        ''' <summary>
        ''' Configuración del sistema: conexiones, proyecto y licencia.
        ''' </summary>
        Public CONFIG As BusinessLayer.CLS_Config99

        ''' <summary>
        ''' Conexión a la base del sistema (la de CONFIG); vacía mientras no hay configuración.
        ''' </summary>
        Public ReadOnly Property SystemConnectionString As String
            Get
                Return If(CONFIG Is Nothing, String.Empty, CONFIG.SystemConnectionString)
            End Get
        End Property

        ''' <summary>
        ''' Usuario de la sesión; Nothing mientras nadie ha iniciado sesión.
        ''' </summary>
        Public gUsuario As Classes.CLS_UsuarioInfo

        ''' <summary>
        ''' Nombre del programa para los títulos de sus mensajes.
        ''' </summary>
        Public gProgramNameWinForms As String = Application.ProductName

    End Module

End Namespace
