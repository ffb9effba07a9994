Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer

    ''' <summary>
    ''' Bitácora del sistema: las entradas que los procesos dejan para el usuario o el soporte.
    ''' </summary>
    Public Class CLS_Bitacora

    End Class

End Namespace
