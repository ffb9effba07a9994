Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Datos del programa en ejecución.
    ''' </summary>
    Public Module MOD_Aplicacion

        ''' <summary>
        ''' Nombre del programa (su producto), para títulos y la bitácora de eventos.
        ''' </summary>
        Public Function GetApplicationName() As String
            Return Application.ProductName
        End Function

    End Module

End Namespace
