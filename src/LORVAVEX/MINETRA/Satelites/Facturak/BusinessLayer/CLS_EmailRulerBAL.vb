Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Reglas de envío por correo (tablas FACTURAK_EMAILRULERS y FACTURAK_EMAILRULERS_FIELDS).
    ''' </summary>
    Public Class CLS_EmailRulerBAL

        ''' <summary>
        ''' Todas las reglas con sus filtros, por ID_Ruler.
        ''' </summary>
        Public Function GetEntityObject() As List(Of CLS_EmailRulersInfo)
            Dim rules As List(Of CLS_EmailRulersInfo) = ToList(Of CLS_EmailRulersInfo)(Query("SELECT * FROM FACTURAK_EMAILRULERS ORDER BY ID_Ruler"))
            For Each rule As CLS_EmailRulersInfo In rules
                rule.RulerFieldName = ToList(Of CLS_EmailRulersInfo.RulerFieldNames)(Query("SELECT FieldName, FieldValue FROM FACTURAK_EMAILRULERS_FIELDS WHERE ID_Ruler = @ID_Ruler ORDER BY Id",
                                                                                             "ID_Ruler", rule.ID_Ruler))
            Next
            Return rules
        End Function

        ''' <summary>
        ''' Guarda la regla con sus filtros (los de antes se reemplazan): la da de alta con ID_Ruler 0.
        ''' Devuelve su ID_Ruler.
        ''' </summary>
        Public Function Save(ByVal Ruler As CLS_EmailRulersInfo) As Integer
            If Ruler Is Nothing Then Throw New ArgumentNullException(NameOf(Ruler))
            Dim values() As Object = {"ID_Ruler", Ruler.ID_Ruler, "Name", If(Ruler.Name, String.Empty), "Description", If(Ruler.Description, String.Empty),
                                      "IdEmailTemplate", Ruler.IdEmailTemplate, "OperationType", Ruler.OperationType}
            If Ruler.ID_Ruler = 0 Then
                Ruler.ID_Ruler = CInt(Scalar("INSERT INTO FACTURAK_EMAILRULERS (Name, Description, IdEmailTemplate, OperationType) VALUES (@Name, @Description, @IdEmailTemplate, @OperationType) RETURNING ID_Ruler", values))
            Else
                Execute("UPDATE FACTURAK_EMAILRULERS SET Name = @Name, Description = @Description, IdEmailTemplate = @IdEmailTemplate, OperationType = @OperationType WHERE ID_Ruler = @ID_Ruler", values)
                Execute("DELETE FROM FACTURAK_EMAILRULERS_FIELDS WHERE ID_Ruler = @ID_Ruler", "ID_Ruler", Ruler.ID_Ruler)
            End If
            For Each field As CLS_EmailRulersInfo.RulerFieldNames In If(Ruler.RulerFieldName, New List(Of CLS_EmailRulersInfo.RulerFieldNames))
                Execute("INSERT INTO FACTURAK_EMAILRULERS_FIELDS (ID_Ruler, FieldName, FieldValue) VALUES (@ID_Ruler, @FieldName, @FieldValue)",
                        "ID_Ruler", Ruler.ID_Ruler, "FieldName", If(field.FieldName, String.Empty), "FieldValue", If(field.FieldValue, String.Empty))
            Next
            Return Ruler.ID_Ruler
        End Function

        ''' <summary>
        ''' La primera regla (por ID_Ruler) del tipo del comprobante cuyos filtros coinciden todos con
        ''' sus datos: cada campo ⦅Tabla.Columna⦆ se lee del primer renglón de esa tabla de Datos (el
        ''' origen de datos de su reporte). Nothing cuando ninguna aplica.
        ''' </summary>
        Public Function GetRulerFor(ByVal ComprobanteInfo As CLS_ComprobanteInfo, ByVal Datos As DataSet) As CLS_EmailRulersInfo
            Return GetEntityObject().FirstOrDefault(Function(r) r.OperationType = ComprobanteInfo.OperationType AndAlso
                r.RulerFieldName.All(Function(f) String.Equals(ValorDeCampo(Datos, f.FieldName), If(f.FieldValue, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase)))
        End Function

        Friend Shared Function ValorDeCampo(ByVal Datos As DataSet, ByVal Campo As String) As String
            Dim partes() As String = If(Campo, String.Empty).Trim("⦅"c, "⦆"c).Split({"."c}, 2)
            If partes.Length < 2 OrElse Not Datos.Tables.Contains(partes(0)) Then Return Nothing
            Dim tabla As DataTable = Datos.Tables(partes(0))
            If tabla.Rows.Count = 0 OrElse Not tabla.Columns.Contains(partes(1)) Then Return Nothing
            Return Convert.ToString(tabla.Rows(0)(partes(1))).Trim()
        End Function

        ''' <summary>
        ''' Borra la regla y sus filtros; devuelve las reglas borradas.
        ''' </summary>
        Public Function Delete(ByVal ID_Ruler As Integer) As Integer
            Execute("DELETE FROM FACTURAK_EMAILRULERS_FIELDS WHERE ID_Ruler = @ID_Ruler", "ID_Ruler", ID_Ruler)
            Return Execute("DELETE FROM FACTURAK_EMAILRULERS WHERE ID_Ruler = @ID_Ruler", "ID_Ruler", ID_Ruler)
        End Function

    End Class

End Namespace
