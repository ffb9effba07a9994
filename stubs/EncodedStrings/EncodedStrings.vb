' Stand-in for the string table that hides some of the program's own strings (see README).
' The hidden strings are not decoded here: Decode answers an empty name, which a PropertyChanged
' listener reads as "every property changed".
Namespace Global

    Public Module EncodedStrings

        Public Function Decode(ByVal id As Integer) As String
            Return String.Empty
        End Function

    End Module

End Namespace
