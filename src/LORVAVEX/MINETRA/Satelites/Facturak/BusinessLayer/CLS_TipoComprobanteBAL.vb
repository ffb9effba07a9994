Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Tipos de comprobante (tabla FACTURAK_TIPOSCOMPROBANTE).
    ''' </summary>
    Public Class CLS_TipoComprobanteBAL

        ''' <summary>
        ''' El tipo con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetTipoComprobante(ByVal Id As Integer) As CLS_TipoComprobanteInfo
            Return FirstOrNothing(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Todos los tipos, por Id.
        ''' </summary>
        Public Function GetTiposComprobante() As List(Of CLS_TipoComprobanteInfo)
            Return ToList(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id"))
        End Function

        ''' <summary>
        ''' Los tipos que se pueden emitir: todos menos los de operación Ninguna.
        ''' </summary>
        Public Function GetTiposComprobanteParaEmision() As List(Of CLS_TipoComprobanteInfo)
            Return ToList(Of CLS_TipoComprobanteInfo)(Query("SELECT * FROM FACTURAK_TIPOSCOMPROBANTE WHERE TipoOperacion <> @Ninguna ORDER BY Id",
                                                            "Ninguna", TipoOperacion.Ninguna))
        End Function

        ''' <summary>
        ''' Tabla de tipos: su Id (también como TipoComprobanteId, dtoIdTipoComprobante y PKID) y su
        ''' descripción (como TipoComprobante, Nombre, description y txtDescripcion).
        ''' </summary>
        Public Function GetTiposComprobanteTable() As DataTable
            Return Query("SELECT Id, Id AS TipoComprobanteId, Descripcion AS TipoComprobante, Descripcion AS Nombre, Descripcion AS description, Descripcion AS txtDescripcion, Id AS dtoIdTipoComprobante, Id AS PKID, TipoCfd, TipoOperacion FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id")
        End Function

        ''' <summary>
        ''' Los tipos con su reporte, como los lista la pantalla de formatos (xFEC530011): Id como
        ''' ID_CATEGORIA, descripción como ID_SISTEMA, ReportType como REPORT_LAYOUT_DES, ReportName
        ''' como REPORT_LAYOUT_NAME y FEC_MOD (sin fecha de cambio guardada).
        ''' Con las columnas que lista xFEC530120 (Id como texto, name, TipoComprobante, NombreReporte, rpt_desc,
        ''' template, IdTipoComrobante, TipoComprobante1 la clave, rpt_file el reporte, idType, idOperacion).
        ''' </summary>
        Public Function GetTiposComprobanteWithReportTable() As DataTable
            Return Query("SELECT Id AS ID_CATEGORIA, Descripcion AS ID_SISTEMA, ReportType AS REPORT_LAYOUT_DES, ReportName AS REPORT_LAYOUT_NAME, " &
                         "CAST(NULL AS timestamp) AS FEC_MOD, Report, " &
                         "CAST(Id AS text) AS Id, Descripcion AS name, Descripcion AS TipoComprobante, ReportName AS NombreReporte, ReportType AS rpt_desc, Report AS template, " &
                         "Id AS IdTipoComrobante, Clave AS TipoComprobante1, convert_to(Report, 'UTF8') AS rpt_file, Id AS idType, Id AS idOperacion FROM FACTURAK_TIPOSCOMPROBANTE ORDER BY Id")
        End Function

        ''' <summary>
        ''' Guarda el reporte del tipo con su ReportName y ReportType; devuelve los renglones cambiados.
        ''' </summary>
        Public Function SaveReportLayout(ByVal TipoComprobante As CLS_TipoComprobanteInfo, ByVal Report As String) As Integer
            If TipoComprobante Is Nothing Then Throw New ArgumentNullException(NameOf(TipoComprobante))
            TipoComprobante.Report = If(Report, String.Empty)
            Return Execute("UPDATE FACTURAK_TIPOSCOMPROBANTE SET Report = @Report, ReportName = @ReportName, ReportType = @ReportType WHERE Id = @Id",
                           "Report", TipoComprobante.Report, "ReportName", If(TipoComprobante.ReportName, String.Empty),
                           "ReportType", If(TipoComprobante.ReportType, String.Empty), "Id", TipoComprobante.Id)
        End Function

    End Class

End Namespace
