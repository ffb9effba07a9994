Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Carpeta de trabajo (bajo la del programa) donde se abren los archivos adjuntos de los
    ''' documentos, y el formato de fecha con que se antepone la hora a sus nombres.
    ''' </summary>
    Public Module MOD_Archivos

        Public Const eCarpetaTrabajo As String = "\Temp\"
        Public Const eFormatoFechaArchivo2 As String = "yyyyMMdd_HHmmss_"

    End Module

End Namespace
