Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CFDLib.Entities

    ''' <summary>
    ''' Timbre fiscal digital (complemento tfd:TimbreFiscalDigital) de un CFDI.
    ''' </summary>
    Public Class TimbreFiscalDigitalEntity

        Public Property UUID As String = String.Empty
        Public Property FechaTimbrado As DateTime

    End Class

End Namespace
