Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Regla de envío por correo (tabla FACTURAK_EMAILRULERS): los comprobantes del tipo
    ''' OperationType cuyos campos tienen los valores de sus filtros se envían con la plantilla
    ''' IdEmailTemplate y el asunto Description.
    ''' </summary>
    Public Class CLS_EmailRulersInfo

        ''' <summary>
        ''' Filtro de una regla: un campo del comprobante (⦅Tabla.Columna⦆) y el valor que debe tener.
        ''' </summary>
        Public Class RulerFieldNames
            Public Property FieldName As String = String.Empty
            Public Property FieldValue As String = String.Empty
        End Class

        Public Property ID_Ruler As Integer
        Public Property Name As String = String.Empty
        Public Property Description As String = String.Empty
        Public Property IdEmailTemplate As Integer
        Public Property OperationType As Integer
        Public Property RulerFieldName As New List(Of RulerFieldNames)

    End Class

End Namespace
