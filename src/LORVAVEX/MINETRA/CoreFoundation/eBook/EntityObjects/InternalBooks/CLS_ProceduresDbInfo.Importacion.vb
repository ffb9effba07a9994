Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

    Partial Public Class CLS_ProceduresDbInfo

        ''' <summary>
        ''' Nombres de los datos del procedimiento con que se filtra la lista.
        ''' </summary>
        Public NotInheritable Class ColumnNames
            Public Const TypeID As String = "TypeID"
        End Class

    End Class

    ''' <summary>
    ''' Parámetros de entrada de un procedimiento de validación interna.
    ''' </summary>
    Public NotInheritable Class CLS_ProceduresParamsInfo
        Public NotInheritable Class ColumnNames
            ''' <summary>Id del comprobante que se valida.</summary>
            Public Const ProcedureNameVar As String = "IdComprobante"
        End Class
    End Class

    ''' <summary>
    ''' Variables de salida de un procedimiento de validación interna.
    ''' </summary>
    Public NotInheritable Class CLS_ProceduresVarsInfo
        Public NotInheritable Class ColumnNames
            ''' <summary>Resultado de la validación.</summary>
            Public Const VariablesName As String = "Resultado"
        End Class
    End Class

End Namespace
