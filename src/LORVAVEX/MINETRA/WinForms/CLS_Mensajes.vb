Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Mensajes comunes de las pantallas del marco. Es un módulo: las pantallas que importan
    ''' LORVAVEX.MINETRA.WinForms (o el módulo mismo) usan sus textos sin calificarlos.
    ''' </summary>
    ''' <remarks>Los que llevan {0} reciben el mensaje del error con String.Format.</remarks>
    Public Module CLS_Mensajes

        ''' <summary>Error no previsto en la pantalla.</summary>
        Public Const MSG_PROGRAM_EXCEPTION As String = "Ocurrió un error en el programa: {0}"

        ''' <summary>Error al validar los datos capturados.</summary>
        Public Const MSG_VALIDATING_OBJECT As String = "Ocurrió un error al validar la información: {0}"

        ''' <summary>Mensaje de la barra de estado mientras se lee la información.</summary>
        Public Const MSG_GETTING_INFO As String = "Obteniendo información..."

        ''' <summary>Error al mostrar la información en los controles.</summary>
        Public Const MSG_BINDING_OBJECT As String = "Ocurrió un error al mostrar la información: {0}"

    End Module

End Namespace
