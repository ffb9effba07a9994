' Stand-in for the second entry of the string table that hides some of the program's own strings
' (see README): ai.ez reads the same table as EncodedStrings.Decode and decodes nothing either.
Namespace Global

    Public NotInheritable Class ai

        Private Sub New()
        End Sub

        Public Shared Function ez(ByVal id As Integer) As String
            Return EncodedStrings.Decode(id)
        End Function

    End Class

End Namespace
