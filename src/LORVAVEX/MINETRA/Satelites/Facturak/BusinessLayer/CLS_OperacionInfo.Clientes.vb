Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_OperacionInfo

        ''' <summary>
        ''' Impuestos trasladados de la operación.
        ''' </summary>
        Public Property Impuestos As New List(Of CLS_ImpuestoInfo)

        ''' <summary>
        ''' Nombre comercial del receptor en la otra razón social que también factura la operación.
        ''' </summary>
        Public Property NombreComercialOtraRazonSocial As String = String.Empty

        ''' <summary>Usuario que grabó la operación en el editor y cuándo.</summary>
        Public Property UserGrabador As String = String.Empty
        Public Property Fecha_Grabo As DateTime

    End Class

End Namespace
