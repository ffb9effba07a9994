Namespace Global.LORVAVEX.PADE

    ''' <summary>
    ''' Módulos del sistema que originan un movimiento en el archivo (Guardata).
    ''' </summary>
    Public Enum eModulo
        actChecknet = 0
    End Enum

End Namespace
