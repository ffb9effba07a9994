Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Contextos de captura de los libros, que se guardan en los renglones que los origina (Concepto_ID).
    ''' </summary>
    Public NotInheritable Class eBookConsts

        ''' <summary>
        ''' Renglones del complemento de comercio exterior.
        ''' </summary>
        Public Const ContextComercioExterior As Integer = 1

    End Class

End Namespace
