Namespace Global.LORVAVEX.MINETRA.Startup

    ''' <summary>
    ''' Valores que el anfitrión fija al abrir una pantalla desde uno de sus libros.
    ''' </summary>
    Public NotInheritable Class Global_Variables

        ''' <summary>
        ''' El libro desde el que se abrió la pantalla; las reglas de impresión (xFEC710010) se abren
        ''' desde el suyo.
        ''' </summary>
        Public Shared Property CurrentBookCode As String = "ReglasImpresion"

    End Class

End Namespace
