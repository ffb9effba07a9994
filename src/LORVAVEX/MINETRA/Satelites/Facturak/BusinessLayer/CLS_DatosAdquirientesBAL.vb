Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Adquirientes del complemento de notarios públicos: el libro m_BookName, cuyos renglones llevan la
    ''' operación en la columna eFC03.
    ''' </summary>
    Public Class CLS_DatosAdquirientesBAL

        Public ReadOnly m_BookName As String = "DATOSADQUIRIENTES"

    End Class

End Namespace
