Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Documentos relacionados de las operaciones (tabla FACTURAK_DOCUMENTOSRELACIONADOS): cada
    ''' renglón liga una operación (OperationBookId, OperationId) con un comprobante emitido
    ''' (ComprobanteBookId, ComprobanteId), con el tipo de relación y el importe aplicado.
    ''' EstatusRelacion es 1 mientras la relación está vigente.
    ''' </summary>
    Public Class CLS_DocumentoRelacionBAL

        Private Const TableName As String = "FACTURAK_DOCUMENTOSRELACIONADOS"

        ''' <summary>
        ''' Guarda la relación (nueva si su Id es 0) y devuelve su Id.
        ''' </summary>
        Public Function Save(ByVal Info As CLS_DocumentoRelacionInfo) As Integer
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            Dim values() As Object = {"ComprobanteId", Info.ComprobanteId, "ComprobanteBookId", Info.ComprobanteBookId, "OperationId", Info.OperationId,
                                      "OperationBookId", Info.OperationBookId, "TipoRelacion", If(Info.TipoRelacion, String.Empty), "UUID", If(Info.UUID, String.Empty),
                                      "FolioSeries", If(Info.FolioSeries, String.Empty), "FolioNumber", Info.FolioNumber, "InvoiceDate", Info.InvoiceDate,
                                      "FechaTimbrado", Info.FechaTimbrado, "ReceptorRFC", If(Info.ReceptorRFC, String.Empty), "ReceptorName", If(Info.ReceptorName, String.Empty),
                                      "Moneda", If(Info.Moneda, String.Empty), "Paridad", Info.Paridad, "SubTotal", Info.SubTotal, "IVA", Info.IVA, "Total", Info.Total,
                                      "Monto", Info.Monto, "Id", Info.Id}
            If Info.Id > 0 Then
                Execute("UPDATE " & TableName & " SET ComprobanteId = @ComprobanteId, ComprobanteBookId = @ComprobanteBookId, OperationId = @OperationId, " &
                        "OperationBookId = @OperationBookId, TipoRelacion = @TipoRelacion, UUID = @UUID, FolioSeries = @FolioSeries, FolioNumber = @FolioNumber, " &
                        "InvoiceDate = @InvoiceDate, FechaTimbrado = @FechaTimbrado, ReceptorRFC = @ReceptorRFC, ReceptorName = @ReceptorName, Moneda = @Moneda, " &
                        "Paridad = @Paridad, SubTotal = @SubTotal, IVA = @IVA, Total = @Total, Monto = @Monto WHERE Id = @Id", values)
            Else
                Info.Id = CInt(Scalar("INSERT INTO " & TableName & " (ComprobanteId, ComprobanteBookId, OperationId, OperationBookId, TipoRelacion, UUID, FolioSeries, " &
                                      "FolioNumber, InvoiceDate, FechaTimbrado, ReceptorRFC, ReceptorName, Moneda, Paridad, SubTotal, IVA, Total, Monto) VALUES " &
                                      "(@ComprobanteId, @ComprobanteBookId, @OperationId, @OperationBookId, @TipoRelacion, @UUID, @FolioSeries, @FolioNumber, @InvoiceDate, " &
                                      "@FechaTimbrado, @ReceptorRFC, @ReceptorName, @Moneda, @Paridad, @SubTotal, @IVA, @Total, @Monto) RETURNING Id", values))
            End If
            Return Info.Id
        End Function

        ''' <summary>Borra la relación.</summary>
        Public Function Delete(ByVal Id As Integer) As Integer
            Return Execute("DELETE FROM " & TableName & " WHERE Id = @Id", "Id", Id)
        End Function

        ''' <summary>Borra todas las relaciones de la operación.</summary>
        Public Function Delete(ByVal OperationBookId As Integer, ByVal OperationId As Integer) As Integer
            Return Execute("DELETE FROM " & TableName & " WHERE OperationBookId = @OperationBookId AND OperationId = @OperationId",
                           "OperationBookId", OperationBookId, "OperationId", OperationId)
        End Function

        ''' <summary>
        ''' Los documentos relacionados de la operación, en el orden en que se relacionaron.
        ''' </summary>
        Public Function GetDocumentoRelacionTable(ByVal OperationBookId As Integer, ByVal OperationId As Integer) As List(Of CLS_DocumentoRelacionInfo)
            Return ToList(Of CLS_DocumentoRelacionInfo)(Query("SELECT * FROM " & TableName & " WHERE OperationBookId = @OperationBookId AND OperationId = @OperationId ORDER BY Id",
                                                              "OperationBookId", OperationBookId, "OperationId", OperationId))
        End Function

        ''' <summary>
        ''' Las relaciones que aplican importe del comprobante: la operación que lo aplica
        ''' (OperationId, BaseBookId), el importe (Monto, Aplicado) y EstatusRelacion.
        ''' </summary>
        Public Function GetDocumentoRelacionTableAnticipos(ByVal ComprobanteId As Integer, ByVal ComprobanteBookId As Integer) As DataTable
            Return Query("SELECT Id, OperationId, OperationBookId AS BaseBookId, ComprobanteId, ComprobanteBookId, Monto, Monto AS Aplicado, EstatusRelacion, TipoRelacion " &
                         "FROM " & TableName & " WHERE ComprobanteId = @ComprobanteId AND ComprobanteBookId = @ComprobanteBookId ORDER BY Id",
                         "ComprobanteId", ComprobanteId, "ComprobanteBookId", ComprobanteBookId)
        End Function

        ''' <summary>
        ''' Actualiza el estatus de las relaciones con el comprobante del renglón (columna
        ''' ComprobanteId): vigentes (1) mientras la operación que lo relaciona no esté cancelada.
        ''' </summary>
        Public Function CheckEstatusRelacion(ByVal Row As DataRow) As Integer
            Return Execute("UPDATE " & TableName & " d SET EstatusRelacion = CASE WHEN EXISTS (SELECT 1 FROM FACTURAK_OPERACIONES o " &
                           "WHERE o.Id = d.OperationId AND NOT o.IsCancelled) THEN 1 ELSE 0 END WHERE d.ComprobanteId = @ComprobanteId",
                           "ComprobanteId", CInt(Row("ComprobanteId")))
        End Function

        ''' <summary>
        ''' Marca vigentes (o no) las relaciones de la operación del comprobante.
        ''' </summary>
        Public Function SetEstatusRelacion(ByVal Comprobante As CLS_ComprobanteInfo, ByVal Vigente As Boolean) As Integer
            Return Execute("UPDATE " & TableName & " SET EstatusRelacion = @Estatus WHERE OperationBookId = @OperationBookId AND OperationId = @OperationId",
                           "Estatus", If(Vigente, 1, 0), "OperationBookId", Comprobante.OperationBookId, "OperationId", Comprobante.OperationId)
        End Function

        ''' <summary>
        ''' Crea la nota de crédito del comprobante: una operación nueva, copia de la suya, en la
        ''' primera serie activa de notas de crédito, relacionada con él (tipo 01). Nothing si no hay
        ''' serie de notas de crédito o el comprobante no tiene operación.
        ''' </summary>
        Public Function CreateNotaByComprobante(ByVal Comprobante As CLS_ComprobanteInfo) As CLS_OperacionInfo
            If Comprobante Is Nothing Then Throw New ArgumentNullException(NameOf(Comprobante))
            Dim tipoNota As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTiposComprobante().FirstOrDefault(Function(t) t.TipoOperacion = TipoOperacion.NotaCredito)
            If tipoNota Is Nothing Then Return Nothing
            Dim serieNota As CLS_SerieInfo = New CLS_SerieBAL().GetSeries().FirstOrDefault(Function(s) s.OperationType = tipoNota.Id)
            If serieNota Is Nothing Then Return Nothing
            Dim bal As New CLS_OperacionBAL()
            Dim nota As CLS_OperacionInfo = bal.GetOperacionByComprobante(New CLS_SerieBAL().GetSeriesBySerie(Comprobante.FolioSeries), Comprobante.OperationBookId, Comprobante.OperationId)
            If nota Is Nothing Then Return Nothing
            With nota
                .Id = 0
                .FolioNumber = 0
                .UUID = String.Empty
                .CfdId = 0
                .CfdBookId = 0
                .IsGenerated = False
                .IsCancelled = False
                .IsCancelledonSAT = False
                .IsPaid = False
                .TipoComprobante = tipoNota
                .FolioSerie = serieNota.Serie
                .TipoRelacionCFDIRelacionado = "01"
                .UUIDCFDIRelacionado = Comprobante.UUID
            End With
            bal.Save(serieNota, nota)
            Save(New CLS_DocumentoRelacionInfo With {
                 .ComprobanteId = Comprobante.Id, .ComprobanteBookId = Comprobante.ComprobanteBookId, .OperationId = nota.Id, .OperationBookId = nota.BookId,
                 .TipoRelacion = "01", .UUID = Comprobante.UUID, .FolioSeries = Comprobante.FolioSeries, .FolioNumber = Comprobante.FolioNumber,
                 .InvoiceDate = Comprobante.InvoiceDate, .FechaTimbrado = Comprobante.FechaTimbrado, .ReceptorRFC = Comprobante.ReceptorRfc,
                 .ReceptorName = Comprobante.ReceptorName, .Moneda = Comprobante.Moneda, .Paridad = Comprobante.Paridad, .SubTotal = Comprobante.SubTotal,
                 .IVA = Comprobante.Iva, .Total = Comprobante.Total, .Monto = Comprobante.Total})
            Return nota
        End Function

    End Class

End Namespace
