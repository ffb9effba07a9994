' Forwards each call unchanged to LORVAVEX.PROCNASA.Funciones, so code in the EVRERA namespace
' uses the same logic without holding any of its own.
Namespace Global.LORVAVEX.EVRERA

    ''' <summary>
    ''' Las funciones generales del sistema con el nombre EVRERA: son las de LORVAVEX.PROCNASA.Funciones.
    ''' </summary>
    Public Module Funciones

        Public Function sqlEscape(ByVal Texto As String) As String
            ' The escaped text is exactly what PROCNASA's sqlEscape returns.
            Return PROCNASA.Funciones.sqlEscape(Texto)
        End Function

        Public Function ayudaF4x_(ByVal Tabla As DataTable, ByVal Filtro As String, ByVal Titulo As String,
                                  ByVal Columna1 As String, ByVal Columna2 As String, ByVal Columna3 As String, ByVal Columna4 As String,
                                  ByVal Columna5 As String, ByVal Columna6 As String, ByVal Columna7 As String, ByVal Columna8 As String) As DataRow
            ' The eight column names go through positionally in the same order, so they keep their
            ' meaning in the forwarded call.
            Return PROCNASA.Funciones.ayudaF4x_(Tabla, Filtro, Titulo, Columna1, Columna2, Columna3, Columna4, Columna5, Columna6, Columna7, Columna8)
        End Function

    End Module

End Namespace
