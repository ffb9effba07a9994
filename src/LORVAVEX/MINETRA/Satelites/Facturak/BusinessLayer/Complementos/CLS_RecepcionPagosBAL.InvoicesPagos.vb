Imports System.IO
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Lo que las acciones de la lista de comprobantes de pago (CLS_InvoicesPagos) piden a los pagos:
    ''' buscarlos por su comprobante, borrarlos, exportar y enviar su comprobante timbrado, reportes del
    ''' mes y las pólizas de su cancelación.
    ''' </summary>
    Partial Public Class CLS_RecepcionPagosBAL

#Region "Consultas por comprobante"

        ''' <summary>
        ''' El Id del pago timbrado en el comprobante Num_Doc del libro BookId; 0 cuando no hay.
        ''' </summary>
        Public Function GetComplementoByNumDocP(ByVal Num_Doc As Integer, ByVal BookId As Integer) As Integer
            Dim Pago As CLS_Pago = GetComplementoByNumDocMulti(Num_Doc, BookId)(0)
            Return Pago.Id
        End Function

        ''' <summary>
        ''' Los pagos timbrados en un mismo comprobante con el pago IDP (él incluido); un solo pago
        ''' vacío (Id 0) cuando IDP no existe.
        ''' </summary>
        Public Function GetComplementoByNumDocMulti(ByVal IDP As Integer) As List(Of CLS_Pago)
            Dim Pago As CLS_Pago = GetComplementoByNumDoc(IDP)
            If Pago Is Nothing Then Return New List(Of CLS_Pago) From {New CLS_Pago}
            If Pago.ComprobanteId <= 0 Then Return New List(Of CLS_Pago) From {Pago}
            Return GetComplementoByNumDocMulti(Pago.ComprobanteId, Pago.ComprobanteBookId)
        End Function

        ''' <summary>
        ''' Los pagos (con sus documentos) timbrados en el comprobante ComprobanteId del libro BookId;
        ''' un solo pago vacío (Id 0) cuando no hay.
        ''' </summary>
        Public Function GetComplementoByNumDocMulti(ByVal ComprobanteId As Integer, ByVal BookId As Integer) As List(Of CLS_Pago)
            Dim Pagos As New List(Of CLS_Pago)
            For Each Pago As CLS_Pago In Query(Of CLS_Pago)(String.Format("SELECT Id FROM {0} WHERE ComprobanteId = @Id AND ComprobanteBookId = @BookId ORDER BY Id", PagosTable),
                                                             New NpgsqlParameter("Id", ComprobanteId), New NpgsqlParameter("BookId", BookId))
                Pagos.Add(GetComplementoByNumDoc(Pago.Id))
            Next
            If Pagos.Count = 0 Then Pagos.Add(New CLS_Pago)
            Return Pagos
        End Function

        ''' <summary>
        ''' Las facturas que paga el pago IDP: un renglón (ID_Doc, BookID, Serie) de la tabla que las
        ''' tiene todas; Nothing cuando no paga ninguna factura del sistema.
        ''' </summary>
        Public Function PagoActual(ByVal IDP As Integer) As DataRow
            Dim dt As DataTable = Table("SELECT c.Id AS ID_Doc, c.ComprobanteBookId AS BookID, c.FolioSeries AS Serie FROM FACTURAK_PAGOS_DOCTOS d " &
                                        "JOIN FACTURAK_COMPROBANTES c ON UPPER(c.UUID) = UPPER(d.IdDocumento) WHERE d.OperacionId = @Id ORDER BY d.Id",
                                        New NpgsqlParameter("Id", IDP))
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

#End Region

#Region "Borrar"

        ''' <summary>
        ''' Borra el pago IDP con sus documentos; con Pregunta, después de confirmarlo.
        ''' </summary>
        Public Sub SuprimirPago(ByVal IDP As Integer, ByVal Pregunta As Boolean)
            Dim Pago As CLS_Pago = GetComplementoByNumDoc(IDP)
            If Pago Is Nothing Then Throw New InvalidOperationException(String.Format("No existe el pago {0}.", IDP))
            If Pregunta AndAlso MessageBox.Show(String.Format("¿Desea borrar el pago {0}?", IDP), "Pagos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("DELETE FROM {0} WHERE OperacionId = @Id; DELETE FROM {1} WHERE Id = @Id", DoctosTable, PagosTable), cn)
                    cmd.Parameters.AddWithValue("Id", IDP)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Borra los pagos del comprobante de pago Num_Doc de la fecha FechaAlta.
        ''' </summary>
        Public Sub SuprimirPago(ByVal Num_Doc As Integer, ByVal Pregunta As Boolean, ByVal FechaAlta As DateTime)
            Dim Comp As CLS_ComprobanteInfo = New CLS_ComprobanteBAL().GetComprobanteByNum_DocFecha(Num_Doc, FechaAlta)
            If Comp Is Nothing Then Throw New InvalidOperationException(String.Format("No existe el comprobante {0}.", Num_Doc))
            For Each Pago As CLS_Pago In GetComplementoByNumDocMulti(Comp.Id, Comp.ComprobanteBookId).Where(Function(p) p.Id > 0)
                SuprimirPago(Pago.Id, Pregunta)
            Next
        End Sub

#End Region

#Region "Exportar y enviar"

        ''' <summary>
        ''' Escribe en la carpeta el XML timbrado del pago IDP (nombre: serie, folio y UUID, o
        ''' FileName cuando se da); devuelve la ruta, vacía cuando el pago no está timbrado.
        ''' </summary>
        Public Function ExportToXML(ByVal IDP As Integer, ByVal Folder As String, ByVal FileName As String, ByVal Extension As String) As String
            Dim Pago As CLS_Pago = GetComplementoByNumDoc(IDP)
            If Pago Is Nothing OrElse Pago.ComprobanteId <= 0 Then Return String.Empty
            Return WriteXML(New CLS_ComprobanteBAL().GetComprobanteByBookIdNum_Doc(Pago.ComprobanteId, Pago.ComprobanteBookId), Folder, FileName, Extension)
        End Function

        ''' <summary>
        ''' Escribe en la carpeta el XML del comprobante de pago Num_Doc de la fecha FechaAlta;
        ''' devuelve la ruta.
        ''' </summary>
        Public Function ExportToXML2(ByVal Num_Doc As Integer, ByVal Folder As String, ByVal FechaAlta As DateTime) As String
            Return WriteXML(New CLS_ComprobanteBAL().GetComprobanteByNum_DocFecha(Num_Doc, FechaAlta), Folder, String.Empty, String.Empty)
        End Function

        ''' <summary>
        ''' Escribe en la carpeta el XML del comprobante de pago Num_Doc del libro de facturas;
        ''' devuelve la ruta.
        ''' </summary>
        Public Function ExportToXMLRECPAG(ByVal Num_Doc As Integer, ByVal Folder As String) As String
            Dim Libro = New CoreFoundation.eBook.BusinessLayer.CLS_Book With {.ConnectionString = ConnectionString}.GetBook(EntityObjects.eDefaultBook.Facturas)
            Return WriteXML(New CLS_ComprobanteBAL().GetComprobanteByBookIdNum_Doc(Num_Doc, If(Libro Is Nothing, 0, Libro.Id)), Folder, String.Empty, String.Empty)
        End Function

        Private Shared Function WriteXML(ByVal Comp As CLS_ComprobanteInfo, ByVal Folder As String, ByVal FileName As String, ByVal Extension As String) As String
            If Comp Is Nothing OrElse String.IsNullOrEmpty(Comp.CFDXML) Then Return String.Empty
            If String.IsNullOrEmpty(FileName) Then FileName = New CLS_ComprobanteBAL().GetComprobanteOutputFileName(Comp)
            Dim FilePath As String = Path.Combine(Folder, FileName & If(String.IsNullOrEmpty(Extension), ".xml", Extension))
            File.WriteAllText(FilePath, Comp.CFDXML, Text.Encoding.UTF8)
            Return FilePath
        End Function

        ''' <summary>
        ''' Envía el comprobante timbrado del pago IDP (su PDF y su XML) a Email cuando se da, si no al
        ''' correo del comprobante o, vacío, al del cliente del receptor (el que CLS_InvoicesPagos.UpdateEmail
        ''' cambia), por el servidor de correo de la configuración, como los comprobantes emitidos.
        ''' </summary>
        ''' <returns>1 cuando se envió; 0 cuando el pago no está timbrado.</returns>
        Public Function EnvioCorreoPago(ByVal IDP As Integer, ByVal Email As String, ByVal Imprimir As Boolean, ByVal Vista As Boolean, ByVal UnaSola As Boolean, ByVal Asunto As String, ByVal Mensaje As String) As Integer
            Dim Pago As CLS_Pago = GetComplementoByNumDoc(IDP)
            If Pago Is Nothing OrElse Pago.ComprobanteId <= 0 Then Return 0
            Dim BolComp As New CLS_ComprobanteBAL
            Dim Comp As CLS_ComprobanteInfo = BolComp.GetComprobanteByBookIdNum_Doc(Pago.ComprobanteId, Pago.ComprobanteBookId)
            If Comp Is Nothing OrElse String.IsNullOrEmpty(Comp.UUID) Then Return 0
            If Not String.IsNullOrWhiteSpace(Email) Then Comp.Email = Email
            If String.IsNullOrWhiteSpace(Comp.Email) Then
                Dim Cliente As CLS_ClienteInfo = New CLS_ClienteBAL().GetClienteByRfc(Comp.ReceptorRfc)
                If Cliente IsNot Nothing Then Comp.Email = Cliente.Email
            End If
            Return BolComp.SendByMailEx(Comp, New eFacturasWinForms.XtraReportFactura, BolComp.GetComprobantePrintRule(Comp))
        End Function

#End Region

#Region "Reportes"

        ''' <summary>
        ''' Los pagos con fecha de pago en el mes dado y las facturas que pagan, un renglón por
        ''' documento relacionado.
        ''' </summary>
        Public Function GetRepSubPagosAnt(ByVal Year As String, ByVal Month As String) As DataTable
            ' La fecha de pago se guarda como texto, con el mes de dos dígitos o de uno.
            Return Table(RepSubPagosSelect & "WHERE p.FechaPago LIKE @Mes OR p.FechaPago LIKE @MesCorto ORDER BY p.Id, d.Id",
                         New NpgsqlParameter("Mes", String.Format("{0:0000}-{1:00}-%", CInt(Year), CInt(Month))),
                         New NpgsqlParameter("MesCorto", String.Format("{0:0000}-{1}-%", CInt(Year), CInt(Month))))
        End Function

        ''' <summary>
        ''' Como GetRepSubPagosAnt, de los pagos cuyo comprobante se emitió en el mes dado.
        ''' </summary>
        Public Function GetRepSubPagosAntRECPAG(ByVal Year As String, ByVal Month As String) As DataTable
            Return Table(RepSubPagosSelect & "JOIN FACTURAK_COMPROBANTES c ON c.Id = p.ComprobanteId " &
                         "WHERE EXTRACT(YEAR FROM c.InvoiceDate) = @Anio AND EXTRACT(MONTH FROM c.InvoiceDate) = @Mes ORDER BY p.Id, d.Id",
                         New NpgsqlParameter("Anio", CInt(Year)), New NpgsqlParameter("Mes", CInt(Month)))
        End Function

        Private Const RepSubPagosSelect As String =
            "SELECT p.Id AS Pago, p.FechaPago, p.FormaDePagoP, p.MonedaP, p.TipoCambioP, p.Monto, p.NumOperacion, p.ComprobanteId, " &
            "d.IdDocumento, d.Serie, d.Folio, d.MonedaDR, d.NumParcialidad, d.ImpSaldoAnt, d.ImpPagado, d.ImpSaldoInsoluto " &
            "FROM FACTURAK_PAGOS p LEFT JOIN FACTURAK_PAGOS_DOCTOS d ON d.OperacionId = p.Id "

        Private Function Table(ByVal SQL As String, ByVal ParamArray Parameters() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(SQL, cn)
                    cmd.Parameters.AddRange(Parameters)
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

#End Region

#Region "Pólizas de pagos"

        ''' <summary>
        ''' Registra la póliza de cada pago (la de su cancelación, con Cancelacion) en la cuenta del
        ''' cliente, como GenerarPolizaPago; devuelve el folio de la última.
        ''' </summary>
        Public Function GenerarPolizaPagoMulti(ByVal Pagos As List(Of CLS_Pago), ByVal Cancelacion As Boolean, ByVal ClienteId As Integer, ByVal Facturas As DataTable) As String
            Dim Folio As String = String.Empty
            For Each Pago As CLS_Pago In Pagos
                Folio = GenerarPolizaPago(Pago, Cancelacion, ClienteId, Facturas)
            Next
            Return Folio
        End Function

        ''' <summary>
        ''' Registra la póliza de un pago (la de su cancelación, con Cancelacion) en la cuenta del
        ''' cliente del RFC del pago; devuelve su folio.
        ''' </summary>
        Public Function GenerarPolizaPago_Aldevia(ByVal Pago As CLS_Pago, ByVal Cancelacion As Boolean) As String
            Return GenerarPolizaPago(Pago, Cancelacion, 0, Nothing)
        End Function

        ''' <summary>
        ''' Cancela la póliza con el folio dado: una póliza nueva con sus movimientos, cargos y abonos
        ''' invertidos; devuelve su folio.
        ''' </summary>
        Public Function GenerarPolizaPagoCancela_DorlaTix(ByVal FolioPoliza As String) As String
            Using cn As New NpgsqlConnection(PolizaConnectionString())
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT 'PAG-' || nextval('EBOOK_POLIZAS_FOLIO')", cn)
                    Dim Folio As String = CStr(cmd.ExecuteScalar())
                    cmd.CommandText = "INSERT INTO EBOOK_POLIZAS_MOVIMIENTOS (Poliza, Concepto, CveCta, Serie, Folio, Cargo, Abono) " &
                                      "SELECT @Folio, 'Cancelación de la póliza ' || Poliza, CveCta, Serie, Folio, Abono, Cargo FROM EBOOK_POLIZAS_MOVIMIENTOS WHERE Poliza = @Poliza"
                    cmd.Parameters.AddWithValue("Folio", Folio)
                    cmd.Parameters.AddWithValue("Poliza", If(FolioPoliza, String.Empty))
                    cmd.ExecuteNonQuery()
                    Return Folio
                End Using
            End Using
        End Function

#End Region

    End Class

End Namespace
