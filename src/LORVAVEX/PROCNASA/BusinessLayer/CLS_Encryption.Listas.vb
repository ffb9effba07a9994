Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    Partial Public NotInheritable Class CLS_Encryption

        ''' <summary>
        ''' Texto vacío: como AES256_Decrypt, el texto cifrado del programa no se descifra.
        ''' </summary>
        Public Shared Function Decrypt(ByVal EncryptedText As String) As String
            Return String.Empty
        End Function

    End Class

End Namespace
