' A client record: plain properties, with text values starting as empty strings and the fiscal
' address starting as a new instance.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Cliente (receptor de comprobantes) con su domicilio fiscal.
    ''' </summary>
    Public Class CLS_ClienteInfo

        Public Property Id As Integer
        Public Property ClaveCliente As String = String.Empty
        Public Property Rfc As String = String.Empty
        Public Property RazonSocial As String = String.Empty
        Public Property NombreComercial As String = String.Empty
        Public Property Email As String = String.Empty
        Public Property UsoCFDI As String = String.Empty
        ''' <summary>
        ''' Starts as a new instance, so code reading the address never gets Nothing unless it is
        ''' set to Nothing.
        ''' </summary>
        Public Property DomicilioFical As New CLS_DomicilioInfo

    End Class

End Namespace
