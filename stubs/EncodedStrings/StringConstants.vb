' Stand-in for the third entry of the string table that hides some of the program's own strings
' (see README): f_a4 reads the same table as EncodedStrings.Decode, by the ids StringConstants
' names, and decodes nothing either.
Namespace Global

    Public NotInheritable Class StringConstants

        Private Sub New()
        End Sub

        Public Const s_c22 As Integer = 22
        Public Const s_c34 As Integer = 34
        Public Const s_c71 As Integer = 71

    End Class

    Public Module StringConstantsTable

        Public Function f_a4(ByVal id As Integer) As String
            Return EncodedStrings.Decode(id)
        End Function

    End Module

End Namespace
