' Stand-in for the DevExpress WinForms suite (see README): written from the program's callers.
' The rich text editor is a Windows Forms RichTextBox.
Namespace Global.DevExpress.XtraRichEdit

    Public Class RichEditControl
        Inherits RichTextBox

        Public Property MenuManager As Object
    End Class

End Namespace
