Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects

    ''' <summary>
    ''' Entrada de la bitácora del sistema (tabla ESTUDER_BITACORA, CLS_Bitacora).
    ''' </summary>
    Public Class CLS_BitacoraInfo

        ''' <summary>
        ''' Tipo de la entrada.
        ''' </summary>
        Public Enum eType
            INFORMACION = 0
            ActualizacionDatos = 1
            SISTEMA = 2
        End Enum

    End Class

End Namespace
