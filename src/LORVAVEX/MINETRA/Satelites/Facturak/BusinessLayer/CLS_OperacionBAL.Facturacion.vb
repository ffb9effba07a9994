Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Operaciones pendientes de facturar y búsquedas de una operación por folio, número de control
    ''' o UUID; pólizas de cuentas por cobrar y el registro temporal de los recibos de prepago.
    ''' </summary>
    Partial Public Class CLS_OperacionBAL

#Region "Pendientes"

        ''' <summary>
        ''' Columnas de la lista de pendientes, con los nombres que leen las pantallas: iOperationID, Folio
        ''' e "Id." (el Id de la operación), Serie, Estado (0 pendiente), StatusInternal (1 disponible) y bGeneradoEnSatelite;
        ''' FacturaTerminado, OPERACIONID, Operacion, FolioSerie y CustomerRfc, que lee la facturación de clientes (xFEC500210).
        ''' </summary>
        Private Const PendientesSelect As String =
            "SELECT o.Id AS iOperationID, o.Id AS Folio, o.Id AS DocumentNumber, o.Id, o.Id AS ""Id."", o.BookId, o.FolioSerie AS Serie, 0 AS Estado, 1 AS StatusInternal, 0 AS bGeneradoEnSatelite, " &
            "o.InvoiceDate AS FechaOperacion, o.ReceptorRfc AS RFC, o.ReceptorRazonSocial AS Cliente, o.NumeroOrden, " &
            "o.NumeroControl AS Referencia, o.Moneda, o.Subtotal, o.TotalIva, o.TotalImporte AS Total, " &
            "CASE WHEN o.IsGenerated THEN 1 ELSE 0 END AS FacturaTerminado, o.Id AS OPERACIONID, o.Id AS Operacion, o.FolioSerie, o.ReceptorRfc AS CustomerRfc, CASE WHEN o.IsCancelled THEN 1 ELSE 0 END AS bCancelado, s.Id AS SerieId, o.Id AS NumeroOperacion{0} " &
            "FROM FACTURAK_OPERACIONES o LEFT JOIN FACTURAK_SERIES s ON s.Serie = o.FolioSerie " &
            "WHERE NOT o.IsGenerated AND NOT o.IsCancelled"

        ''' <summary>
        ''' Operaciones aún no generadas ni canceladas. CamposAdicionales son columnas más de la
        ''' consulta (separadas por coma); SeriesIds, si se da, deja solo las de esas series.
        ''' </summary>
        Public Function GetOperacionesPendientesTable(ByVal CamposAdicionales As String, ByVal SeriesIds As List(Of Integer)) As DataTable
            Dim SQL As String = String.Format(PendientesSelect, If(String.IsNullOrWhiteSpace(CamposAdicionales), String.Empty, ", " & CamposAdicionales))
            If SeriesIds Is Nothing Then Return Query(SQL & " ORDER BY o.Id")
            Return Query(SQL & " AND s.Id = ANY(@SeriesIds) ORDER BY o.Id", New NpgsqlParameter("SeriesIds", SeriesIds.ToArray()))
        End Function

        ''' <summary>
        ''' Operaciones pendientes de las series en que puede facturar el usuario de la sesión.
        ''' </summary>
        Public Function GetOperacionesPendientesTablePorUsuario() As DataTable
            Return Query(String.Format(PendientesSelect, String.Empty) & " AND o.FolioSerie IN (SELECT Serie FROM FACTURAK_USUARIO_SERIE WHERE Usuario = @Usuario) ORDER BY o.Id",
                         New NpgsqlParameter("Usuario", If(PROCNASA.GLOBAL.gUsuario Is Nothing, String.Empty, PROCNASA.GLOBAL.gUsuario.Login)))
        End Function

#End Region

#Region "Búsquedas"

        ''' <summary>
        ''' Id (en texto) de la operación de la serie con ese folio, o vacío.
        ''' </summary>
        Public Function GetOperacionByFolioNumber(ByVal Serie As CLS_SerieInfo, ByVal FolioNumber As String) As String
            Dim folio As Integer
            If Serie Is Nothing OrElse Not Integer.TryParse(If(FolioNumber, String.Empty).Trim(), folio) Then Return String.Empty
            Dim dt As DataTable = Query("SELECT Id FROM FACTURAK_OPERACIONES WHERE FolioSerie = @Serie AND FolioNumber = @Folio ORDER BY Id DESC LIMIT 1",
                                        New NpgsqlParameter("Serie", Serie.Serie), New NpgsqlParameter("Folio", folio))
            Return If(dt.Rows.Count = 0, String.Empty, CStr(dt.Rows(0)(0)))
        End Function

        ''' <summary>
        ''' La operación del libro de la serie con el mismo número de control que la dada, o Nothing.
        ''' </summary>
        Public Function GetOperacionByNumeroControl(ByVal Serie As CLS_SerieInfo, ByVal Operacion As CLS_OperacionInfo) As CLS_OperacionInfo
            If Serie Is Nothing OrElse Operacion Is Nothing OrElse String.IsNullOrEmpty(Operacion.NumeroControl) Then Return Nothing
            Dim dt As DataTable = Query("SELECT Id FROM FACTURAK_OPERACIONES WHERE BookId = @BookId AND NumeroControl = @NumeroControl ORDER BY Id DESC LIMIT 1",
                                        New NpgsqlParameter("BookId", Serie.BookId), New NpgsqlParameter("NumeroControl", Operacion.NumeroControl))
            If dt.Rows.Count = 0 Then Return Nothing
            Return GetOperacion(Serie, CInt(dt.Rows(0)(0)))
        End Function

        ''' <summary>
        ''' La operación (de la serie) cuyo comprobante tiene ese UUID, con su póliza de cuentas por
        ''' cobrar; Nothing si no hay.
        ''' </summary>
        Public Function GetOperacionPolizaCXCByUUID(ByVal Serie As CLS_SerieInfo, ByVal UUID As String) As CLS_OperacionInfo
            Dim dt As DataTable = Query("SELECT Id, BookId FROM FACTURAK_OPERACIONES WHERE UPPER(UUID) = UPPER(@UUID) ORDER BY Id DESC LIMIT 1",
                                        New NpgsqlParameter("UUID", If(UUID, String.Empty).Trim()))
            If dt.Rows.Count = 0 Then Return Nothing
            Return GetOperacionByComprobante(Serie, CInt(dt.Rows(0)("BookId")), CInt(dt.Rows(0)("Id")))
        End Function

#End Region

#Region "Pólizas y prepagos"

        ''' <summary>
        ''' Guarda el folio de la póliza de cuentas por cobrar de la operación: el de su cancelación
        ''' (cxcFolioPolizaCanc) cuando Cancelacion, si no el de su registro (cxcFolioPoliza).
        ''' </summary>
        Public Function UpdateFolioPolizaCXC(ByVal Operacion As CLS_OperacionInfo, ByVal Cancelacion As Boolean) As Integer
            If Operacion Is Nothing Then Throw New ArgumentNullException(NameOf(Operacion))
            Dim column As String = If(Cancelacion, "cxcFolioPolizaCanc", "cxcFolioPoliza")
            Return Execute(String.Format("UPDATE FACTURAK_OPERACIONES SET {0} = @Folio WHERE Id = @Id", column),
                           New NpgsqlParameter("Folio", If(If(Cancelacion, Operacion.cxcFolioPolizaCanc, Operacion.cxcFolioPoliza), String.Empty)),
                           New NpgsqlParameter("Id", Operacion.Id))
        End Function

        ''' <summary>
        ''' Prepara el registro temporal de los recibos de prepago para sus observaciones.
        ''' </summary>
        Public Sub AlterObservacionesPagos()
            Execute("ALTER TABLE FACTURAK_PREPAGOS_TEMP ADD COLUMN IF NOT EXISTS Observaciones text")
        End Sub

        ''' <summary>
        ''' Escribe el recibo de prepago (sin timbrar) de la serie en el registro temporal que lee su
        ''' vista previa; lo reemplaza si ya estaba.
        ''' </summary>
        Public Function UpdatePrepagoTEMP(ByVal Serie As CLS_SerieInfo, ByVal Comprobante As CLS_ComprobanteInfo) As Integer
            If Serie Is Nothing Then Throw New ArgumentNullException(NameOf(Serie))
            If Comprobante Is Nothing Then Throw New ArgumentNullException(NameOf(Comprobante))
            Return Execute("INSERT INTO FACTURAK_PREPAGOS_TEMP (SerieId, ComprobanteId, CFDXML, CertificateSerialNumber, CertificadoSAT, DigitalSeal, OriginalString, Total) " &
                           "VALUES (@SerieId, @ComprobanteId, @CFDXML, @CertificateSerialNumber, @CertificadoSAT, @DigitalSeal, @OriginalString, @Total) " &
                           "ON CONFLICT (SerieId, ComprobanteId) DO UPDATE SET CFDXML = EXCLUDED.CFDXML, CertificateSerialNumber = EXCLUDED.CertificateSerialNumber, " &
                           "CertificadoSAT = EXCLUDED.CertificadoSAT, DigitalSeal = EXCLUDED.DigitalSeal, OriginalString = EXCLUDED.OriginalString, Total = EXCLUDED.Total",
                           New NpgsqlParameter("SerieId", Serie.Id), New NpgsqlParameter("ComprobanteId", Comprobante.Id),
                           New NpgsqlParameter("CFDXML", If(Comprobante.CFDXML, String.Empty)),
                           New NpgsqlParameter("CertificateSerialNumber", If(Comprobante.CertificateSerialNumber, String.Empty)),
                           New NpgsqlParameter("CertificadoSAT", If(Comprobante.CertificadoSAT, String.Empty)),
                           New NpgsqlParameter("DigitalSeal", If(Comprobante.DigitalSeal, String.Empty)),
                           New NpgsqlParameter("OriginalString", If(Comprobante.OriginalString, String.Empty)),
                           New NpgsqlParameter("Total", Comprobante.Total))
        End Function

        Private Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As NpgsqlParameter) As Integer
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.Parameters.AddRange(Parameters)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

#End Region

    End Class

End Namespace
