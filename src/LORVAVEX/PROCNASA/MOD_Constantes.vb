Namespace Global.LORVAVEX.PROCNASA

    ''' <summary>
    ''' Textos generales que muestran las pantallas: el nombre de la aplicación en los mensajes y el
    ''' aviso de los campos con ayuda (F4).
    ''' </summary>
    Public Module MOD_Constantes

        Public Const SISTR_ApplicationName As String = "LORVAVEX eFacturas"
        Public Const KS_ASISTENCIA_DISPONIBLE_F4 As String = "Presione F4 para ver la ayuda del campo."

    End Module

    ''' <summary>
    ''' Nombres de las tablas del sistema que se abren como libros.
    ''' </summary>
    Public NotInheritable Class Tabla

        Public NotInheritable Class Nombre
            ''' <summary>
            ''' Catálogo de carátulas (CARATULAS).
            ''' </summary>
            Public Const CARATULAS As String = "CARATULAS"
        End Class

    End Class

    ''' <summary>
    ''' Columnas del catálogo de carátulas.
    ''' </summary>
    Public NotInheritable Class Caratula

        Public NotInheritable Class Campo
            Public Const CODIGO As String = "CODIGO"
        End Class

    End Class

End Namespace
