Namespace Global.LORVAVEX.CORESERIALIZER.NIP

    ''' <summary>
    ''' Valores comunes de las pantallas de facturación: título de sus mensajes y el libro de los
    ''' comprobantes emitidos.
    ''' </summary>
    Public Module MOD_NIP

        ''' <summary>Nombre del libro de los comprobantes emitidos (EBOOK_BOOKS).</summary>
        Public Const gc_TOKEN_FCTRK_MENU_COMP_EMITIDO As String = "ComprobantesEmitidos"

        ''' <summary>Título de los mensajes del programa.</summary>
        Public Function gp_ResolveMessageTitle() As String
            Return LORVAVEX.PROCNASA.GLOBAL.gProgramNameWinForms
        End Function

    End Module

End Namespace
