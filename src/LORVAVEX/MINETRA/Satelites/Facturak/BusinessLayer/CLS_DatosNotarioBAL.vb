Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Datos del notario del complemento de notarios públicos: el libro m_BookName, cuyos renglones llevan la
    ''' operación en la columna eFC03.
    ''' </summary>
    Public Class CLS_DatosNotarioBAL

        Public ReadOnly m_BookName As String = "DATOSNOTARIO"

    End Class

End Namespace
