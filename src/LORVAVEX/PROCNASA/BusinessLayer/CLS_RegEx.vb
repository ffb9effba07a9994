Imports System.Text.RegularExpressions

Namespace Global.LORVAVEX.PROCNASA.BusinessLayer

    ''' <summary>
    ''' Validaciones de texto por expresión regular.
    ''' </summary>
    Public NotInheritable Class CLS_RegEx

        Private Sub New()
        End Sub

        ''' <summary>
        ''' RFC de persona moral (3 letras) o física (4 letras), fecha AAMMDD y homoclave de 3 caracteres.
        ''' </summary>
        Public Shared Function IsRFCValid(ByVal RFC As String) As Boolean
            Return RFC IsNot Nothing AndAlso Regex.IsMatch(RFC.Trim.ToUpperInvariant(), "^[A-ZÑ&]{3,4}[0-9]{2}(0[1-9]|1[0-2])(0[1-9]|[12][0-9]|3[01])[A-Z0-9]{3}$")
        End Function

    End Class

End Namespace
