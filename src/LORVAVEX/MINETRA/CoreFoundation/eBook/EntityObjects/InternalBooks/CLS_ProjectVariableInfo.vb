Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

    ''' <summary>
    ''' Una variable de proyecto (tabla EBOOK_PROJECTVARIABLES): su valor numérico por proyecto,
    ''' sección y nombre (por ejemplo PERIODOS / PERIODOS / MES_ACTUAL).
    ''' </summary>
    Public Class CLS_ProjectVariableInfo

        Public Property Id As Integer
        Public Property ProjectName As String = String.Empty
        Public Property SectionName As String = String.Empty
        Public Property VariableName As String = String.Empty
        Public Property NumeroValue As Decimal

    End Class

End Namespace
