' Adds the client's legal name and postal address to CLS_ClientInfo. Every field defaults to an
' empty string, so unset parts never read as Nothing.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    Partial Public Class CLS_ClientInfo

        Public Property RazonSocial As String = String.Empty
        Public Property Calle As String = String.Empty
        Public Property NoExterior As String = String.Empty
        Public Property NoInterior As String = String.Empty
        Public Property Referencia As String = String.Empty
        Public Property Colonia As String = String.Empty
        Public Property Localidad As String = String.Empty
        Public Property Municipio As String = String.Empty
        Public Property Estado As String = String.Empty
        Public Property Pais As String = String.Empty
        ''' <summary>
        ''' The postal code is stored as text, which preserves leading zeros.
        ''' </summary>
        Public Property CodigoPostal As String = String.Empty

    End Class

End Namespace
