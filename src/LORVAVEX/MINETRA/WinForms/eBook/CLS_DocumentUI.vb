Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Los campos de captura del encabezado de un documento de libro, por su columna, y el número
    ''' del documento que muestran.
    ''' </summary>
    Public Class CLS_DocumentUI

        Private ReadOnly _source As BindingSource

        Public Sub New(ByVal Source As BindingSource)
            _source = Source
        End Sub

        ''' <summary>
        ''' Campo de captura de cada columna (sin distinguir mayúsculas).
        ''' </summary>
        Public ReadOnly Property HeaderControls As New Dictionary(Of String, Control)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Número (HDRId) del documento mostrado; 0 para un documento nuevo.
        ''' </summary>
        Public Property DocumentNumber As Integer

        ''' <summary>
        ''' El campo de captura de la columna, o Nothing cuando el encabezado no la muestra.
        ''' </summary>
        Public Function GetHeaderControl(ByVal FieldName As String) As Control
            Dim control As Control = Nothing
            If FieldName IsNot Nothing Then HeaderControls.TryGetValue(FieldName, control)
            Return control
        End Function

        ''' <summary>
        ''' Toma el número del documento del primer renglón del encabezado.
        ''' </summary>
        Public Sub SetDocumentNumber(ByVal HeaderTable As DataTable)
            DocumentNumber = 0
            If HeaderTable Is Nothing OrElse HeaderTable.Rows.Count = 0 Then Return
            If Not HeaderTable.Columns.Contains(CoreFoundation.eBook.BusinessLayer.CLS_Book_Document.KeyColumn) Then Return
            Dim value As Object = HeaderTable.Rows(0)(CoreFoundation.eBook.BusinessLayer.CLS_Book_Document.KeyColumn)
            If Not IsDBNull(value) Then DocumentNumber = CInt(value)
        End Sub

        ''' <summary>
        ''' Prepara la captura de un documento nuevo: sin número y en el primer renglón.
        ''' </summary>
        Public Sub InitializeEnvironmentVariables()
            DocumentNumber = 0
            If _source IsNot Nothing AndAlso _source.Count > 0 Then _source.Position = 0
        End Sub

        Friend Shared Function IsNumeric(ByVal DataType As Type) As Boolean
            Return DataType Is GetType(Integer) OrElse DataType Is GetType(Long) OrElse DataType Is GetType(Short) OrElse
                   DataType Is GetType(Decimal) OrElse DataType Is GetType(Double) OrElse DataType Is GetType(Single)
        End Function

    End Class

End Namespace
