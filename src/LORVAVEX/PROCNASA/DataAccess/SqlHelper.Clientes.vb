Namespace Global.LORVAVEX.PROCNASA.DataAccess

    Partial Public Class SqlHelper

        ''' <summary>
        ''' Resultado de un procedimiento (función) con sus parámetros de entrada (nombre, valor).
        ''' </summary>
        Public Shared Function GetTableFromStoredProcedure(ByVal ProcedureName As String, ByVal Parameters As Hashtable, ByVal ConnectionString As String) As DataTable
            Return ExecuteDatatable(ProcedureName, Parameters, ConnectionString)
        End Function

    End Class

End Namespace
