' Stand-in for the maker's table of texts the issued-invoice screens read under eFacturasCore.GLOBAL
' (Ke..., MensajesCore, MessageBoxCaption, ConfirmacionCObranza): the program's own texts behind these
' names are hidden and are not written here, so each one is empty.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore

    Public Module [GLOBAL]

        Public Const Ke As String = ""
        Public Const Ke1 As String = ""
        Public Const Ke2 As String = ""
        Public Const Ke3 As String = ""
        Public Const Ke6 As String = ""
        Public Const Ke7 As String = ""
        Public Const Ke8 As String = ""
        Public Const Ke9 As String = ""
        Public Const Ke10 As String = ""
        Public Const Ke11 As String = ""
        Public Const Ke12 As String = ""
        Public Const Ke13 As String = ""
        Public Const Ke14 As String = ""
        Public Const Ke15 As String = ""
        Public Const Ke16 As String = ""
        Public Const Ke17 As String = ""
        Public Const Ke18 As String = ""
        Public Const Ke21 As String = ""
        Public Const MessageBoxCaption As String = ""

        Public Class MensajesCore
            Public Const messageSendToGuardata As String = ""
        End Class

        Public Class ConfirmacionCObranza
            Public Const NoHayOperacionContable As String = ""
        End Class

    End Module

End Namespace
