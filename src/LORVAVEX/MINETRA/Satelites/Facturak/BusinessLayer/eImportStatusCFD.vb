Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Estado de un CFDI en la importación de archivos XML. Los valores van de 0 sin huecos: las
    ''' pantallas listan los nombres en orden y convierten el índice elegido a esta enumeración.
    ''' </summary>
    Public Enum eImportStatusCFD
        OK = 0
        Verificado = 1
        ConErrores = 2
        No_encontrado = 3
        CANC = 4
        VALIDA_COMPROBANTE = 5
    End Enum

End Namespace
