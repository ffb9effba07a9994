Option Strict On
Option Explicit On

Namespace My

    ''' <summary>Textos generales de los programas del marco (My.LORVAVEXMinetraLang).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module LORVAVEXMinetraLang

        ''' <summary>Nombre del programa para los títulos de los mensajes.</summary>
        Friend ReadOnly Property NOMBREPROGRAMA() As String
            Get
                Return "eFacturak"
            End Get
        End Property

    End Module

End Namespace
