''' <summary>
''' Textos de los mensajes de las pantallas, por su clave (Lang.Instance.TextByCode("...")); una
''' clave sin texto se devuelve tal cual.
''' </summary>
Public NotInheritable Class Lang

    Public Shared ReadOnly Property Instance As New Lang()

    Private ReadOnly textos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"FORMLOADERROR", "No se pudo cargar la pantalla: {0}"},
        {"DOCUMENT_ALREADY_SENT", "El documento ya se ha enviado anteriormente."},
        {"SURE_CONTINUE_TO_SEND", "¿Desea enviarlo de nuevo?"},
        {"DOCUMENT_SENDING", "Envío del documento"},
        {"DOCUMENT_ALREADY_CANCELLED", "El documento está cancelado, no es posible enviarlo."},
        {"SENDDOCUMENTERROR", "No se pudo enviar el documento: {0}"}}

    Private Sub New()
    End Sub

    Public Function TextByCode(ByVal Code As String) As String
        Dim texto As String = Nothing
        Return If(textos.TryGetValue(If(Code, String.Empty), texto), texto, Code)
    End Function

End Class
