Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Los formatos de impresión (tabla FACTURAK_PRINTTEMPLATES) que usan las reglas de impresión.
    ''' </summary>
    Partial Public Class CLS_PrintTemplateBAL

        Private Const SELECT_TEMPLATES As String = "SELECT Id, Id AS TemplateId, Id AS IdProtocol, Descripcion, Descripcion AS HEAD, Report, ReportName, ReportType, " &
                                               "Descripcion AS Nombre, Descripcion AS name, '' AS TipoComprobante1, '' AS TipoComprobante2, ReportName AS NombreReporte, ReportType AS rpt_desc, Report AS template FROM FACTURAK_PRINTTEMPLATES"

        ''' <summary>
        ''' Los formatos por Id: Id (también como TemplateId e IdProtocol), Descripcion (también como
        ''' HEAD, Nombre y name), Report (también template), ReportName (también NombreReporte), ReportType (también
        ''' rpt_desc) y TipoComprobante1/2 vacíos, como los listan xFEC830010 y xFEC530120.
        ''' </summary>
        Public Function GetPrintTemplatesTable() As DataTable
            Return Query(SELECT_TEMPLATES & " ORDER BY Id")
        End Function

        ''' <summary>
        ''' Los formatos que ya tienen su reporte.
        ''' </summary>
        Public Function GetPrintTemplatesWithReportTable() As DataTable
            Return Query(SELECT_TEMPLATES & " WHERE Report <> '' ORDER BY Id")
        End Function

        ''' <summary>
        ''' El formato con ese Id, o Nothing.
        ''' </summary>
        Public Function GetPrintTemplate(ByVal Id As Integer) As CLS_PrintTemplateInfo
            Return FirstOrNothing(Of CLS_PrintTemplateInfo)(Query(SELECT_TEMPLATES & " WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Los formatos con la descripción del ejemplo (todos con una descripción vacía).
        ''' </summary>
        Public Function FindBy(ByVal Example As CLS_PrintTemplateInfo) As List(Of CLS_PrintTemplateInfo)
            Return ToList(Of CLS_PrintTemplateInfo)(Query(SELECT_TEMPLATES & " WHERE @Descripcion = '' OR Descripcion = @Descripcion ORDER BY Id",
                                                          "Descripcion", If(Example.Descripcion, String.Empty)))
        End Function

        ''' <summary>
        ''' Guarda el formato (Id 0: lo da de alta); devuelve su Id.
        ''' </summary>
        Public Function Save(ByVal Template As CLS_PrintTemplateInfo) As Integer
            Dim values() As Object = {"Id", Template.Id, "Descripcion", If(Template.Descripcion, String.Empty), "Report", If(Template.Report, String.Empty),
                                      "ReportName", If(Template.ReportName, String.Empty), "ReportType", If(Template.ReportType, String.Empty)}
            If Template.Id = 0 Then
                Template.Id = CInt(Scalar("INSERT INTO FACTURAK_PRINTTEMPLATES (Descripcion, Report, ReportName, ReportType) VALUES (@Descripcion, @Report, @ReportName, @ReportType) RETURNING Id", values))
            Else
                Execute("UPDATE FACTURAK_PRINTTEMPLATES SET Descripcion = @Descripcion, Report = @Report, ReportName = @ReportName, ReportType = @ReportType WHERE Id = @Id", values)
            End If
            Return Template.Id
        End Function

        ''' <summary>
        ''' Guarda el reporte del formato con su ReportName y ReportType; devuelve los renglones cambiados.
        ''' </summary>
        Public Function SaveReportLayout(ByVal Template As CLS_PrintTemplateInfo, ByVal Report As String) As Integer
            If Template Is Nothing Then Throw New ArgumentNullException(NameOf(Template))
            Template.Report = If(Report, String.Empty)
            Return Execute("UPDATE FACTURAK_PRINTTEMPLATES SET Report = @Report, ReportName = @ReportName, ReportType = @ReportType WHERE Id = @Id",
                           "Report", Template.Report, "ReportName", If(Template.ReportName, String.Empty), "ReportType", If(Template.ReportType, String.Empty), "Id", Template.Id)
        End Function

    End Class

End Namespace
