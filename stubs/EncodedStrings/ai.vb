' Stand-in for the second table that hides some of the program's own strings (see README): ai.ez
' answers the hidden text of a number. The hidden strings are not decoded here: ez answers an empty
' text, so a column named by it is not found and a message or filter made from it is empty.
Namespace Global

    Public Module ai

        Public Function ez(ByVal id As Integer) As String
            Return String.Empty
        End Function

    End Module

End Namespace
