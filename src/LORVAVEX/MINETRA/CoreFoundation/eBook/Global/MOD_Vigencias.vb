Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.Global

    ''' <summary>
    ''' Vigencias de las series de facturas fijas (Carta_Intercambio del libro EFC840010).
    ''' </summary>
    Public Module MOD_Vigencias
        Public Const cVigenciaMeses As String = "Meses"
        Public Const cVigenciaAnios As String = "Años"
        Public Const cVigenciaIlimitado As String = "Ilimitado"
        Public Const cVigenciaTrimestres As String = "Trimestres"
    End Module

End Namespace
