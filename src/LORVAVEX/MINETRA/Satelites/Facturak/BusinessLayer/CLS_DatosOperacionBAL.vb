Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Datos de la operación (escritura) del complemento de notarios públicos: el libro m_BookName, cuyos renglones llevan la
    ''' operación en la columna eFC03.
    ''' </summary>
    Public Class CLS_DatosOperacionBAL

        Public ReadOnly m_BookName As String = "DATOSOPERACION"

    End Class

End Namespace
