' Stand-in for the DevExpress WinForms suite (see README): written from the program's callers.
Namespace Global.DevExpress
End Namespace
