' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Mask), written from the program's callers.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
    End Enum

    Public Enum AutoCompleteType
        [Default] = 0
        None = 1
        Strong = 2
        Optimistic = 3
    End Enum

    ''' <summary>An editor's input mask. Numeric and DateTime masks are .NET format strings, which also format the shown value.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType = MaskType.None
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property ShowPlaceHolders As Boolean = True
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property AutoComplete As AutoCompleteType
        Public Property Culture As Globalization.CultureInfo

        ''' <summary>Text of a value in the mask's format (Numeric and DateTime masks), or Nothing when the mask formats nothing.</summary>
        Public Function FormatValue(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse String.IsNullOrEmpty(EditMask) Then Return Nothing
            Try
                Select Case MaskType
                    Case MaskType.Numeric
                        If TypeOf value Is String AndAlso Not IsNumeric(value) Then Return Nothing
                        Return CDec(value).ToString(EditMask, Culture)
                    Case MaskType.DateTime, MaskType.DateTimeAdvancingCaret
                        If TypeOf value Is Date Then Return CDate(value).ToString(EditMask, Culture)
                End Select
            Catch ex As FormatException
            Catch ex As InvalidCastException
            Catch ex As OverflowException
            End Try
            Return Nothing
        End Function
    End Class

End Namespace
