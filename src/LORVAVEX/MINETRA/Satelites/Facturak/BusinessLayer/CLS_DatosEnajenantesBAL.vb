Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Enajenantes del complemento de notarios públicos: el libro m_BookName, cuyos renglones llevan la
    ''' operación en la columna eFC03.
    ''' </summary>
    Public Class CLS_DatosEnajenantesBAL

        Public ReadOnly m_BookName As String = "DATOSENAJENANTES"

    End Class

End Namespace
