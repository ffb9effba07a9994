Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Certificado de sello digital (CSD) con su llave privada.
    ''' </summary>
    ''' <remarks>
    ''' CetificateFile, KeyFile y Password son los archivos (.cer y .key o .pfx) y la contraseña de la
    ''' llave que se leen al procesar el certificado; los demás valores salen del certificado.
    ''' </remarks>
    Public Class CLS_CertificadoInfo

        Public Property Id As Integer
        Public Property SerialNumber As String = String.Empty
        Public Property Rfc As String = String.Empty
        Public Property ValidFrom As Date
        Public Property ValidTo As Date
        Public Property Active As Boolean = True
        Public Property CreatedBy As String = String.Empty
        Public Property CetificateFile As String = String.Empty
        Public Property KeyFile As String = String.Empty
        Public Property Password As String = String.Empty
        ''' <summary>
        ''' El certificado (DER, contenido del .cer).
        ''' </summary>
        Public Property Certificate As Byte()
        ''' <summary>
        ''' La llave privada tal como se leyó del archivo (.key cifrada o .pfx).
        ''' </summary>
        Public Property PrivateKey As Byte()

    End Class

End Namespace
