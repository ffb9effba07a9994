Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Inmuebles del complemento de notarios públicos: el libro m_BookName, cuyos renglones llevan la
    ''' operación en la columna eFC03.
    ''' </summary>
    Public Class CLS_DescInmueblesBAL

        Public ReadOnly m_BookName As String = "DESCINMUEBLES"

    End Class

End Namespace
