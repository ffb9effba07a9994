Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Cifrado de textos del sistema.
    ''' </summary>
    ''' <remarks>
    ''' Los textos que el programa guarda cifrados en su código (direcciones, usuarios) no se
    ''' descifran aquí (regla del proyecto, ver README): AES256_Decrypt responde un texto vacío.
    ''' </remarks>
    Public NotInheritable Class CLS_Encryption

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Texto vacío: el texto cifrado del programa no se descifra.
        ''' </summary>
        Public Shared Function AES256_Decrypt(ByVal EncryptedText As String) As String
            Return String.Empty
        End Function

        ''' <summary>
        ''' Texto vacío: como el descifrado, el cifrado del programa no se reproduce aquí.
        ''' </summary>
        Public Shared Function Encrypt(ByVal PlainText As String) As String
            Return String.Empty
        End Function

    End Class

End Namespace
