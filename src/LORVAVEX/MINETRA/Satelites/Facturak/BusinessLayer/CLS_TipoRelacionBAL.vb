Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Tipos de relación entre comprobantes (tabla CLS_TipoRelacion): su clave (Index, Id), su texto
    ''' (TipoRelacion, DescripcionCorta, Descripcion) y los tipos de documento que la usan.
    ''' </summary>
    Public Class CLS_TipoRelacionBAL

        Private Const TableName As String = "CLS_TipoRelacion"

        ''' <summary>
        ''' Tipos de relación. Se corre la consulta que llegue (SELECT ...), con la cláusula WHERE u
        ''' ORDER BY que llegue en el otro argumento; sin consulta, los de la tabla que cumplen el
        ''' filtro, con la otra condición o el orden dados.
        ''' </summary>
        Public Function GetTiposRelacionesTable(ByVal Filtro As String, ByVal Consulta As String) As DataTable
            Filtro = If(Filtro, String.Empty).Trim()
            Consulta = If(Consulta, String.Empty).Trim()
            If EsConsulta(Consulta) Then Return Query(Consulta)
            If EsConsulta(Filtro) Then Return Query(Filtro & If(EsClausula(Consulta), " " & Consulta, String.Empty))
            Dim sql As String = "SELECT * FROM " & TableName
            If Filtro.Length > 0 Then sql &= " WHERE " & Filtro
            If Consulta.Length > 0 Then
                If Consulta.IndexOfAny({"="c, "<"c, ">"c}) >= 0 Then
                    sql &= If(Filtro.Length > 0, " AND ", " WHERE ") & Consulta
                Else
                    sql &= " ORDER BY " & Consulta
                End If
            End If
            Return Query(sql)
        End Function

        Private Shared Function EsConsulta(ByVal Texto As String) As Boolean
            Return Texto.StartsWith("SELECT ", StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function EsClausula(ByVal Texto As String) As Boolean
            Return Texto.StartsWith("WHERE ", StringComparison.OrdinalIgnoreCase) OrElse Texto.StartsWith("ORDER ", StringComparison.OrdinalIgnoreCase)
        End Function

    End Class

End Namespace
