Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Reglas de impresión (tablas FACTURAK_PRINTRULES y FACTURAK_PRINTRULES_FIELDS, encabezado y detalle
    ''' del libro ReglasImpresion: el número de una regla es su HDRId).
    ''' </summary>
    Public Class CLS_PrintRuleBAL

        ''' <summary>
        ''' Las reglas por prioridad y número: Numero (también como Codigo), Nombre (también como
        ''' DescripcionSerie), la plantilla, copias, impresora y Prioridad.
        ''' </summary>
        Public Function GetPrintRulesTable() As DataTable
            Return Query("SELECT HDRId AS Numero, HDRId AS Codigo, Nombre, Nombre AS DescripcionSerie, TemplateId, TemplateName, Copias, PrinterName, Prioridad " &
                         "FROM FACTURAK_PRINTRULES ORDER BY Prioridad, HDRId")
        End Function

        ''' <summary>
        ''' La regla con ese número y sus filtros, o Nothing.
        ''' </summary>
        Public Function GetPrintRule(ByVal Numero As Integer) As CLS_RuleInfo
            Dim rule As CLS_RuleInfo = FirstOrNothing(Of CLS_RuleInfo)(Query("SELECT *, HDRId AS Numero FROM FACTURAK_PRINTRULES WHERE HDRId = @Numero", "Numero", Numero))
            If rule IsNot Nothing Then
                rule.Rules = ToList(Of CLS_RuleInfo.CLS_RuleFieldsInfo)(Query("SELECT RuleFieldName, RuleFieldValue FROM FACTURAK_PRINTRULES_FIELDS WHERE HDRId = @Numero ORDER BY Id",
                                                                               "Numero", Numero))
            End If
            Return rule
        End Function

        ''' <summary>
        ''' La plantilla de la primera regla, por prioridad, cuyos filtros coinciden todos con los datos
        ''' del reporte del comprobante (cada campo ⦅Tabla.Columna⦆ del primer renglón de su tabla);
        ''' Nothing cuando ninguna aplica.
        ''' </summary>
        Public Function GetPrintTemplateFor(ByVal ReportData As DataSet) As CLS_PrintTemplateInfo
            For Each row As DataRow In GetPrintRulesTable().Rows
                Dim rule As CLS_RuleInfo = GetPrintRule(CInt(row("Numero")))
                If rule.Rules.All(Function(f) String.Equals(CLS_EmailRulerBAL.ValorDeCampo(ReportData, f.RuleFieldName), If(f.RuleFieldValue, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase)) Then
                    Return New CLS_PrintTemplateBAL().GetPrintTemplate(rule.TemplateId)
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Guarda la regla con sus filtros (los de antes se reemplazan); una regla con Numero 0 se da
        ''' de alta y recibe su número. Devuelve los renglones guardados de la regla.
        ''' </summary>
        Public Function Save(ByVal Rule As CLS_RuleInfo) As Integer
            If Rule Is Nothing Then Throw New ArgumentNullException(NameOf(Rule))
            Dim values() As Object = {"Numero", Rule.Numero, "Nombre", If(Rule.Nombre, String.Empty), "TemplateId", Rule.TemplateId, "TemplateName", If(Rule.TemplateName, String.Empty),
                                      "Copias", Rule.Copias, "PrinterName", If(Rule.PrinterName, String.Empty), "Prioridad", Rule.Prioridad}
            Dim saved As Integer
            If Rule.Numero = 0 Then
                Rule.Numero = CInt(Scalar("INSERT INTO FACTURAK_PRINTRULES (Nombre, TemplateId, TemplateName, Copias, PrinterName, Prioridad) " &
                                          "VALUES (@Nombre, @TemplateId, @TemplateName, @Copias, @PrinterName, @Prioridad) RETURNING HDRId", values))
                saved = 1
            Else
                saved = Execute("UPDATE FACTURAK_PRINTRULES SET Nombre = @Nombre, TemplateId = @TemplateId, TemplateName = @TemplateName, Copias = @Copias, " &
                                "PrinterName = @PrinterName, Prioridad = @Prioridad WHERE HDRId = @Numero", values)
                Execute("DELETE FROM FACTURAK_PRINTRULES_FIELDS WHERE HDRId = @Numero", "Numero", Rule.Numero)
            End If
            For Each field As CLS_RuleInfo.CLS_RuleFieldsInfo In If(Rule.Rules, New List(Of CLS_RuleInfo.CLS_RuleFieldsInfo))
                Execute("INSERT INTO FACTURAK_PRINTRULES_FIELDS (HDRId, RuleFieldName, RuleFieldValue) VALUES (@Numero, @RuleFieldName, @RuleFieldValue)",
                        "Numero", Rule.Numero, "RuleFieldName", If(field.RuleFieldName, String.Empty), "RuleFieldValue", If(field.RuleFieldValue, String.Empty))
            Next
            Return saved
        End Function

    End Class

End Namespace
