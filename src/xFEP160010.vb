''' <summary>
''' Code-behind with no members; the designer partial holds all setup.
''' </summary>
Public Class xFEP160010

End Class
