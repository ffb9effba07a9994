Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.CFDLib.Entities.Retenciones

    ''' <summary>
    ''' CFDI de retenciones e información de pagos: el encabezado de su registro (serie, folio y
    ''' estado de cancelación).
    ''' </summary>
    Public Class RetencionesEntity

        Public Property Retenciones As New RetencionesData

        ''' <summary>
        ''' Encabezado del CFDI de retenciones.
        ''' </summary>
        Public Class RetencionesData
            Public Property Serie As String = String.Empty
            Public Property FolioInt As Integer
            Public Property IsCancelled As Boolean
            Public Property IsCancelledSAT As Boolean
        End Class

    End Class

End Namespace
