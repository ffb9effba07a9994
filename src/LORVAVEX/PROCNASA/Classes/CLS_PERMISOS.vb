Namespace Global.LORVAVEX.PROCNASA.Classes

    ''' <summary>
    ''' Permisos de un usuario sobre un módulo: uno por número, True cuando lo tiene.
    ''' </summary>
    Public Class CLS_PERMISOS
        Inherits List(Of Boolean)

        ''' <summary>
        ''' Número de algunos permisos de Facturak.
        ''' </summary>
        Public Enum AccessList
            Reportes = 10
            CancelarCFDI = 16
        End Enum

    End Class

End Namespace
