Namespace Global.LORVAVEX.EVRERA.BusinessLayer

    ''' <summary>
    ''' Las utilerías de correo con el nombre EVRERA (LORVAVEX.PROCNASA.BusinessLayer.CLS_Email).
    ''' </summary>
    Public NotInheritable Class CLS_Email

        Private Sub New()
        End Sub

        Public Shared Function IsValidEmailAddress(ByVal Address As String) As Boolean
            Return PROCNASA.BusinessLayer.CLS_Email.IsValidEmailAddress(Address)
        End Function

    End Class

End Namespace
