Imports System.Net.Mail

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Utilerías de correo electrónico.
    ''' </summary>
    Public NotInheritable Class CLS_Email

        Private Sub New()
        End Sub

        ''' <summary>
        ''' True cuando el texto es una sola dirección de correo válida.
        ''' </summary>
        Public Shared Function IsValidEmailAddress(ByVal Address As String) As Boolean
            If String.IsNullOrWhiteSpace(Address) Then Return False
            Try
                Return New MailAddress(Address).Address = Address.Trim()
            Catch ex As FormatException
                Return False
            End Try
        End Function

    End Class

End Namespace
