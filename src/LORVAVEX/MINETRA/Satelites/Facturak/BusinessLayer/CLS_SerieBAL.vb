Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Series de facturación y sus folios (tablas FACTURAK_SERIES y FACTURAK_FOLIOS).
    ''' </summary>
    Public Class CLS_SerieBAL

        Private Const SelectSeries As String = "SELECT * FROM FACTURAK_SERIES"

#Region "Consultas"

        ''' <summary>
        ''' Series activas, por nombre; una lista vacía cuando no hay ninguna.
        ''' </summary>
        Public Function GetSeries() As List(Of CLS_SerieInfo)
            Return LoadSeries(Query(SelectSeries & " WHERE Active ORDER BY Serie"))
        End Function

        ''' <summary>
        ''' Series activas cuyo tipo de comprobante existe, por nombre.
        ''' </summary>
        Public Function GetSeriesComprobantes() As List(Of CLS_SerieInfo)
            Return LoadSeries(Query("SELECT s.* FROM FACTURAK_SERIES s JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType WHERE s.Active ORDER BY s.Serie"))
        End Function

        ''' <summary>
        ''' La serie con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetSerie(ByVal Id As Integer) As CLS_SerieInfo
            Return LoadSeries(Query(SelectSeries & " WHERE Id = @Id", "Id", Id)).FirstOrDefault()
        End Function

        ''' <summary>
        ''' La serie con el nombre dado (sin distinguir espacios al final), o Nothing.
        ''' </summary>
        Public Function GetSeriesBySerie(ByVal Serie As String) As CLS_SerieInfo
            Return LoadSeries(Query(SelectSeries & " WHERE Serie = @Serie", "Serie", If(Serie, String.Empty).Trim())).FirstOrDefault()
        End Function

        ''' <summary>
        ''' Una fila por serie con su libro (BookId), su tipo de comprobante (también Tipo), su aprobación (NoAprobacion), su Estado y su avance de folios (FoliosDisponibles); la columna xml
        ''' (el nombre de la serie) la liga con GetSeriesDetailsTable.
        ''' </summary>
        Public Function GetSeriesTable() As DataTable
            Return Query(SeriesTableSelect & " ORDER BY s.Serie")
        End Function

        Friend Const SeriesTableSelect As String =
            "SELECT s.Serie AS xml, s.Id, s.BookId, s.Serie, s.Serie AS Series, COALESCE(t.Descripcion, '') AS TipoComprobante, " &
            "s.OperationType AS TipoComprobanteId, s.OperationType AS idTipoDocumento, s.TipoSerie, s.TipoSerie AS T_DescripcionTipoSerie, s.NextFolio AS CurrentFolio, " &
            "GREATEST(s.LastFolio - s.NextFolio + 1, 0) AS RemainingFolios, " &
            "GREATEST(s.NextFolio - s.FirstFolio, 0) AS GeneratedQuantity, " &
            "GREATEST(s.LastFolio - s.NextFolio + 1, 0) AS FoliosDisponibles, s.OperationType AS Tipo, s.ApprovalNumber AS NoAprobacion, " &
            "CASE WHEN s.Active THEN 'Activa' ELSE 'Inactiva' END AS Estado " &
            "FROM FACTURAK_SERIES s LEFT JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType"

        ''' <summary>
        ''' Una fila por autorización de folios de cada serie, ligada a su serie por la columna xml o por su Id.
        ''' </summary>
        Public Function GetSeriesDetailsTable() As DataTable
            Return Query("SELECT s.Serie AS xml, s.Id, f.ApprovalNumber, f.ApprovalYear, s.Serie AS SerieName, s.OperationType AS Tipo, " &
                         "f.LastFolio - f.FirstFolio + 1 AS FoliosCount " &
                         "FROM FACTURAK_FOLIOS f JOIN FACTURAK_SERIES s ON s.Id = f.SerieId ORDER BY s.Serie, f.Id")
        End Function

        ''' <summary>
        ''' Las series de recepción de pagos (su tipo de comprobante es de pago), con su columna Serie
        ''' (también como SerieName y NOMBRE, los nombres con que la leen las listas de emitidos).
        ''' </summary>
        Public Function GetSeriesPAG() As DataTable
            Return Query("SELECT s.Id, s.Serie, s.OperationType, s.Serie AS SerieName, s.Serie AS NOMBRE FROM FACTURAK_SERIES s JOIN FACTURAK_TIPOSCOMPROBANTE t ON t.Id = s.OperationType " &
                         "WHERE t.TipoCfd = @Pago ORDER BY s.Serie", "Pago", TypeCFD.Pago)
        End Function

        ''' <summary>
        ''' Porcentaje (0 a 100) consumido de cada autorización de folios, por su número de aprobación:
        ''' los folios de su rango anteriores al siguiente folio de la serie.
        ''' </summary>
        Public Function GetPorcentajeFoliosConsumidos() As Hashtable
            Dim result As New Hashtable()
            Dim dt As DataTable = Query("SELECT f.ApprovalNumber, f.FirstFolio, f.LastFolio, s.NextFolio FROM FACTURAK_FOLIOS f JOIN FACTURAK_SERIES s ON s.Id = f.SerieId ORDER BY f.Id")
            For Each row As DataRow In dt.Rows
                Dim first As Long = CLng(row("FirstFolio")), last As Long = CLng(row("LastFolio"))
                Dim used As Long = Math.Max(0L, Math.Min(CLng(row("NextFolio")) - 1, last) - first + 1)
                result(CInt(row("ApprovalNumber"))) = If(last >= first, CInt(used * 100 \ (last - first + 1)), 0)
            Next
            Return result
        End Function

        Private Shared Function LoadSeries(ByVal dt As DataTable) As List(Of CLS_SerieInfo)
            Dim series As List(Of CLS_SerieInfo) = ToList(Of CLS_SerieInfo)(dt)
            For Each serie As CLS_SerieInfo In series
                serie.Folios = ToList(Of CLS_FoliosInfo)(Query("SELECT * FROM FACTURAK_FOLIOS WHERE SerieId = @SerieId ORDER BY Id", "SerieId", serie.Id))
            Next
            Return series
        End Function

#End Region

#Region "Guardado"

        ''' <summary>
        ''' Guarda la serie (la inserta cuando su Id es 0 o menos y le asigna el nuevo Id) y, salvo
        ''' con SoloEncabezado, las autorizaciones de Folios que aún no tienen Id. Devuelve el Id.
        ''' </summary>
        Public Function Save(ByVal SerieInfo As CLS_SerieInfo, ByVal SoloEncabezado As Boolean) As Integer
            If SerieInfo Is Nothing Then Throw New ArgumentNullException(NameOf(SerieInfo))
            If String.IsNullOrWhiteSpace(SerieInfo.Serie) Then Throw New ArgumentException("La serie no tiene nombre.")
            Dim values() As Object = {"Serie", SerieInfo.Serie.Trim(), "BookId", SerieInfo.BookId, "OperationType", SerieInfo.OperationType,
                                      "Active", SerieInfo.Active, "Rfc", If(SerieInfo.Rfc, String.Empty),
                                      "ApprovalNumber", SerieInfo.ApprovalNumber, "ApprovalYear", SerieInfo.ApprovalYear,
                                      "FirstFolio", SerieInfo.FirstFolio, "LastFolio", SerieInfo.LastFolio, "NextFolio", SerieInfo.NextFolio,
                                      "SerialKey", If(SerieInfo.SerialKey, String.Empty), "XmlFolios", If(SerieInfo.XmlFolios, String.Empty),
                                      "IsRetencion", SerieInfo.IsRetencion, "TimbraFactura", If(SerieInfo.TimbraFactura, String.Empty),
                                      "OmitirFactura", SerieInfo.OmitirFactura, "Id", SerieInfo.Id}
            If SerieInfo.Id > 0 Then
                If Execute("UPDATE FACTURAK_SERIES SET Serie = @Serie, BookId = @BookId, OperationType = @OperationType, Active = @Active, Rfc = @Rfc, " &
                           "ApprovalNumber = @ApprovalNumber, ApprovalYear = @ApprovalYear, FirstFolio = @FirstFolio, LastFolio = @LastFolio, " &
                           "NextFolio = @NextFolio, SerialKey = @SerialKey, XmlFolios = @XmlFolios, IsRetencion = @IsRetencion, " &
                           "TimbraFactura = @TimbraFactura, OmitirFactura = @OmitirFactura WHERE Id = @Id", values) = 0 Then
                    Throw New InvalidOperationException(String.Format("No existe la serie {0}.", SerieInfo.Id))
                End If
            Else
                SerieInfo.Id = CInt(Scalar("INSERT INTO FACTURAK_SERIES (Serie, BookId, OperationType, Active, Rfc, ApprovalNumber, ApprovalYear, " &
                                           "FirstFolio, LastFolio, NextFolio, SerialKey, XmlFolios, IsRetencion, TimbraFactura, OmitirFactura) " &
                                           "VALUES (@Serie, @BookId, @OperationType, @Active, @Rfc, @ApprovalNumber, @ApprovalYear, @FirstFolio, " &
                                           "@LastFolio, @NextFolio, @SerialKey, @XmlFolios, @IsRetencion, @TimbraFactura, @OmitirFactura) RETURNING Id", values))
            End If
            If Not SoloEncabezado AndAlso SerieInfo.Folios IsNot Nothing Then
                For Each folio As CLS_FoliosInfo In SerieInfo.Folios.Where(Function(f) f.Id <= 0)
                    folio.SerieId = SerieInfo.Id
                    folio.Id = CInt(Scalar("INSERT INTO FACTURAK_FOLIOS (SerieId, ApprovalNumber, ApprovalYear, FirstFolio, LastFolio, SerialKey, XmlFolios) " &
                                           "VALUES (@SerieId, @ApprovalNumber, @ApprovalYear, @FirstFolio, @LastFolio, @SerialKey, @XmlFolios) RETURNING Id",
                                           "SerieId", folio.SerieId, "ApprovalNumber", folio.ApprovalNumber, "ApprovalYear", folio.ApprovalYear,
                                           "FirstFolio", folio.FirstFolio, "LastFolio", folio.LastFolio,
                                           "SerialKey", If(folio.SerialKey, String.Empty), "XmlFolios", If(folio.XmlFolios, String.Empty)))
                Next
            End If
            Return SerieInfo.Id
        End Function

#End Region

#Region "SAT"

        ''' <summary>
        ''' Descarga la lista de folios aprobados que publica el SAT.
        ''' </summary>
        ''' <remarks>
        ''' El SAT ya no publica la lista de folios aprobados de los CFD; sin ella no hay qué descargar.
        ''' </remarks>
        Public Function DownloadFoliosFromSAT() As Boolean
            Throw New NotSupportedException("El SAT no tiene disponible la lista de folios aprobados para su descarga.")
        End Function

#End Region

    End Class

End Namespace
