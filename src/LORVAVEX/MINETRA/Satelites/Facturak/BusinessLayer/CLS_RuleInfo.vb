Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Regla de impresión (tabla FACTURAK_PRINTRULES): los comprobantes cuyos campos tienen los
    ''' valores de sus filtros (Rules) se imprimen con la plantilla TemplateId, en la impresora y con
    ''' las copias dadas. Las reglas se prueban en el orden de su Prioridad.
    ''' </summary>
    Public Class CLS_RuleInfo

        ''' <summary>
        ''' Filtro de una regla: un campo de los datos del reporte (⦅Tabla.Columna⦆) y su valor.
        ''' </summary>
        Public Class CLS_RuleFieldsInfo
            Public Property RuleFieldName As String = String.Empty
            Public Property RuleFieldValue As String = String.Empty
        End Class

        ''' <summary>Número de la regla; 0 mientras no se guarda.</summary>
        Public Property Numero As Integer
        Public Property Nombre As String = String.Empty
        Public Property TemplateId As Integer
        Public Property TemplateName As String = String.Empty
        Public Property Copias As Integer = 1
        Public Property PrinterName As String = String.Empty
        Public Property Prioridad As Integer
        Public Property Rules As New List(Of CLS_RuleFieldsInfo)

    End Class

End Namespace
