' Lists payment receipts in a date range, checks each one against the SAT status query, and stamps
' the receipts the user checks in the grid. Submit fills dtComprobantesParaPagar and binds it to
' the grid. ConsultaPagosContraSAT then removes the rows whose status comes back valid or
' cancelled, and sets Orden SAT to False on the other rows it looked up. The add-payment button
' walks the checked rows, rebuilds each receipt's payments from its stored XML, and hands them to
' CreateCFDI. It then writes the new UUID and dates back into the row. Both handlers run only
' while bEnableEvents is true and clear it while working, so a click during work is ignored.
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.TabSettings
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports CFDLib
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos


Public Class xFEC1000110
    ''' <summary>
    ''' Replaced in Load by an instance bound to GridView1; the add-payment handler reads the
    ''' checked rows through it by index.
    ''' </summary>
    Private GridCheckMarksSelection As New WinForms.Common.GridCheckMarksSelection()
    ''' <summary>
    ''' Filled by the submit button and bound as the grid's data source; ConsultaPagosContraSAT
    ''' removes rows from it, so the grid shows only the rows that survive that check.
    ''' </summary>
    Private dtComprobantesParaPagar As DataTable
    ''' <summary>
    ''' Set by CreateCFDI each time it builds a payment operation, so after a stamping run it holds
    ''' the operation of the last receipt processed.
    ''' </summary>
    Public OperacionPago As CLS_OperacionInfo
    Private ClsRecPagos As New CLS_RecepcionPagosBAL
    ''' <summary>
    ''' Replaced for each stamped row with the payments parsed from that receipt's XML.
    ''' </summary>
    Private DoctosPendientes As New List(Of CLS_Pago)
    ''' <summary>
    ''' Filled by CreateCFDI only while empty; once filled, OperacionList(0) supplies the postal
    ''' code and tax fields for every later payment stamped by this form instance.
    ''' </summary>
    Public OperacionList As New List(Of CLS_OperacionInfo)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub xFEC1000110_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both ends of the range start at today, so the first query covers a single day.
        Me.FromDateEdit.EditValue = Now.Date
        Me.ToolDateEdit.EditValue = Now.Date
        Me.FormNameBarStaticItem.Caption = Me.Name
        '' Clases.
        GridCheckMarksSelection = New WinForms.Common.GridCheckMarksSelection(Me.GridView1)
    End Sub

    Private Sub SubmitSimpleButton_Click(sender As Object, e As EventArgs) Handles SubmitSimpleButton.Click
        ' Reentrancy guard: the flag is cleared for the whole run and restored in Finally even
        ' when the query fails.
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                '' Splash.
                If Not Me.WaitFormSplashScreenManager1.IsSplashFormVisible Then
                    Me.WaitFormSplashScreenManager1.ShowWaitForm()
                End If
                Me.WaitFormSplashScreenManager1.SetWaitFormCaption("Por favor espere")
                Me.WaitFormSplashScreenManager1.SetWaitFormDescription("Obteniendo Comprobantes Timbrados...")
                Dim CLSComprobantes As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                '' Obtengo comprobantes de pago pendientes de timbrar.
                Me.dtComprobantesParaPagar = CLSComprobantes.GetComprobantesPagoByFechas(Me.FromDateEdit.EditValue, Me.ToolDateEdit.EditValue)
                ' Binding comes before the SAT check so the rows appear at once; RefreshDataSource
                ' afterwards shows the removals and flag changes.
                Me.GridControl1.DataSource = Me.dtComprobantesParaPagar
                Me.WaitFormSplashScreenManager1.SetWaitFormDescription("Verificando estatus de comprobantes de pago en el SAT...")
                ' ConsultaPagosContraSAT catches and shows its own errors, so the outer Catch here
                ' sees only failures from the query and binding.
                Me.ConsultaPagosContraSAT()
                Me.GridControl1.RefreshDataSource()
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al consultar. Error: {0}", ex.Message))
            Finally
                If Me.WaitFormSplashScreenManager1.IsSplashFormVisible Then Me.WaitFormSplashScreenManager1.CloseWaitForm()
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub ConsultaPagosContraSAT()
        Try
            ' An empty result ends the check at once; the Finally block still clears the message
            ' and resets the flag and cursor.
            If dtComprobantesParaPagar.Rows.Count = 0 Then
                Exit Sub
            Else
                If dtComprobantesParaPagar.Rows.Count > 0 Then
                    ' Rows to drop are collected here and removed after the loop, because removing
                    ' from Rows inside For Each would break the enumeration.
                    Dim ComprobantesList As New List(Of DataRow)
                    Dim Counter As Integer = 0
                    For Each RowItem As DataRow In dtComprobantesParaPagar.Rows
                        Counter += 1
                        Me.WaitFormSplashScreenManager1.SetWaitFormDescription(String.Format("Obteniendo Estatus SAT de Comprobante {0} de {1}", Counter, dtComprobantesParaPagar.Rows.Count))
                        ' These column names must match what GetComprobantesPagoByFechas returns.
                        ' "Serie" holds the receipt's book id, which GetComprobante2 takes with the
                        ' UUID.
                        Dim comID As Integer = CInt(RowItem.Item("Id"))
                        Dim bookinfo As New CoreFoundation.eBook.BusinessLayer.CLS_Book
                        Dim serieID As Integer = RowItem.Item("Serie")
                        Dim Serie As String = RowItem.Item("filfolioserie")
                        Dim Uuid As String = RowItem.Item("Folio Fiscal")
                        Dim folio As String = RowItem.Item("folio")

                        Dim compdal As New BusinessLayer.CLS_ComprobanteBAL
                        Dim ComprobanteItem As New CLS_ComprobanteInfo
                        ComprobanteItem.Id = comID
                        ComprobanteItem.ComprobanteBookId = serieID
                        ComprobanteItem.FolioSeries = Serie
                        ' The comprobante found by UUID and series is what the status check uses;
                        ' a Nothing result or an Id of 0 leaves the row unchanged and kept.
                        ComprobanteItem = compdal.GetComprobante2(Uuid, serieID)
                        If ComprobanteItem IsNot Nothing Then
                            If ComprobanteItem.Id > 0 Then
                                Dim CanConsult As Boolean = False
                                Dim RfcEmisor = ComprobanteItem.EmisorRFC
                                Dim RfcReceptor = ComprobanteItem.ReceptorRfc
                                Dim Total As Decimal
                                Dim ComprobanteUuid = ComprobanteItem.UUID
                                Dim xmldoc As New System.Xml.XmlDocument
                                Dim ds As New DataSet
                                Dim dt As DataTable


                                ' The stored CFDI XML is read into a DataSet, and Total is taken
                                ' from the first row of the first table it infers, then sent with
                                ' both RFCs and the UUID.
                                xmldoc.LoadXml(ComprobanteItem.CFDXML)
                                Dim xnr As New System.Xml.XmlNodeReader(xmldoc)
                                ds.ReadXml(xnr)
                                dt = New DataTable
                                Total = CDec(ds.Tables(0).Rows(0)("Total").ToString)
                                Dim SatStatus As String
                                SatStatus = compdal.EstatusAnteSAT(RfcEmisor, RfcReceptor, CDec(Total), ComprobanteUuid)
                                ' A receipt reported as valid or cancelled is dropped from the
                                ' list; any other answer keeps the row with Orden SAT set to
                                ' False, which makes it eligible for stamping.
                                If SatStatus = CoreFoundation.eBook.EntityObjects.CLS_BookInfo.ESTATUS_CANCELADO Or SatStatus = CoreFoundation.eBook.EntityObjects.CLS_BookInfo.ESTATUS_VIGENTE Then
                                    CanConsult = True
                                    ComprobantesList.Add(RowItem)
                                End If

                                If CanConsult = False Then
                                    RowItem.Item("Orden SAT") = False
                                End If
                            End If
                        End If
                    Next
                    ' For example, with 5 rows of which 3 come back valid, 2 rows remain in the
                    ' grid.
                    For Each Comprobante In ComprobantesList
                        Me.dtComprobantesParaPagar.Rows.Remove(Comprobante)
                    Next
                End If
            End If
        Catch ex As Exception
            ' An exception stops the loop before the removal step, so rows already flagged stay
            ' flagged and no row is removed.
            MessageBox.Show(ex.Message, ProgramSettings.SystemMessageInformation, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' When called from the submit handler, whose own Finally sets the same values again,
            ' these resets run before the grid refresh.
            Me.SetProgramMessage(String.Empty)
            Me.bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub xFEC1000110_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub AddPagoButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddPagoButtonItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' SelectedCount counts the grid's check marks, not the focused row.
                If GridCheckMarksSelection.SelectedCount = 0 Then
                    MessageBox.Show("Seleccione por lo menos un Comprobante")
                Else
                    If GridCheckMarksSelection.SelectedCount > 0 Then
                        '' Splash.
                        If Not Me.WaitFormSplashScreenManager1.IsSplashFormVisible Then
                            Me.WaitFormSplashScreenManager1.ShowWaitForm()
                        End If
                        Me.WaitFormSplashScreenManager1.SetWaitFormCaption("Por favor espere")
                        Dim DoctoPendiente As New CLS_Pago
                        Dim CompBAL As New BusinessLayer.CLS_ComprobanteBAL
                        Dim ComprobanteItem As New CLS_ComprobanteInfo
                        Dim CompInfo As CLS_ComprobanteInfo
                        For index As Integer = 0 To Me.GridCheckMarksSelection.SelectedCount - 1
                            Me.WaitFormSplashScreenManager1.SetWaitFormDescription(String.Format("Obteniendo y Timbrando Pago  {0} de {1}", index + 1, GridCheckMarksSelection.SelectedCount))
                            Try
                                ' Rows with Orden SAT True are skipped, so pressing the button
                                ' again does not restamp them; a null Orden SAT makes CBool throw,
                                ' and the inner Catch skips that row.
                                If Not CBool(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Orden SAT")) Then
                                    CompInfo = New CLS_ComprobanteInfo
                                    Dim comID As Integer = CInt(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Id"))
                                    Dim bookinfo As New CoreFoundation.eBook.BusinessLayer.CLS_Book
                                    Dim serieID As Integer = CInt(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Serie"))
                                    Dim Serie As String = CStr(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("filfolioserie"))
                                    Dim Uuid As String = CStr(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Folio Fiscal"))
                                    Dim folio As String = CStr(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("folio"))
                                    Dim dtFecha As Date = CDate(TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Fecha Comprobante"))
                                    ComprobanteItem.Id = comID
                                    ComprobanteItem.ComprobanteBookId = serieID
                                    ComprobanteItem.FolioSeries = Serie
                                    ' The receipt found by UUID and series is used from here on,
                                    ' with the grid's Fecha Comprobante set as its InvoiceDate
                                    ' before the payment is built.
                                    ComprobanteItem = CompBAL.GetComprobante2(Uuid, serieID)
                                    ComprobanteItem.InvoiceDate = dtFecha

                                    Dim ClsOperacion As New CLS_OperacionInfo
                                    ' The payments and their related documents come from the
                                    ' receipt's own XML, not from the grid.
                                    DoctosPendientes = ClsRecPagos.GetListPagosFromXML(ComprobanteItem.CFDXML)
                                    CompInfo = CreateCFDI(DoctosPendientes, ComprobanteItem)
                                    ' Only a result with a UUID counts as stamped; a Nothing
                                    ' result from CreateCFDI also ends in the inner Catch, leaving
                                    ' the row unchanged.
                                    If Not CompInfo Is Nothing And Not String.IsNullOrEmpty(CompInfo.UUID) Then
                                        TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Orden SAT") = True
                                        TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Folio Fiscal") = CompInfo.UUID
                                        ' The FolioFiscal column, distinct from Folio Fiscal,
                                        ' receives the certificate serial number.
                                        TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("FolioFiscal") = CompInfo.CertificateSerialNumber
                                        TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Fecha Comprobante") = CompInfo.InvoiceDate
                                        TryCast(GridCheckMarksSelection.GetSelectedRow(index), DataRowView).Item("Fecha Factura") = CompInfo.FechaTimbrado

                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        ' Per-row errors are swallowed by the inner Catch, so this message appears
                        ' even when no row was stamped; the refresh then shows the updated
                        ' columns.
                        MessageBox.Show("Proceso Terminado", "Timbrar Pagos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.GridControl1.RefreshDataSource()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al timbrar las Complementos de Pago. Error: {0}", ex.Message))
            Finally
                '' Splash.
                If Me.WaitFormSplashScreenManager1.IsSplashFormVisible Then Me.WaitFormSplashScreenManager1.CloseWaitForm()
                Me.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds and stamps a payment receipt from the parsed payments and the original receipt, and
    ''' returns the stamped comprobante or Nothing on any error.
    ''' </summary>
    Private Function CreateCFDI(ByVal Pagos As List(Of CLS_Pago), ByVal ComprobanteInfo As CLS_ComprobanteInfo) As CLS_ComprobanteInfo
        Dim InfoOperacionPago As CLS_OperacionInfo
        Dim ComprobantePago As CLS_ComprobanteInfo
        Try
            Dim SerieDAL As New BusinessLayer.CLS_SerieBAL
            Dim OperacionDAL As New CLS_OperacionBAL
            Dim CompDal As New BusinessLayer.CLS_ComprobanteBAL
            ' The lookup runs only when the cache is empty; a list filled by an earlier call is
            ' reused as it is.
            If OperacionList Is Nothing OrElse OperacionList.Count <= 0 Then
                For Each Pago As CLS_Pago In Pagos
                    For Each Documento As CLS_DoctoRelacionado In Pago.Documentos
                        InfoOperacionPago = New CLS_OperacionInfo
                        Dim ItemSerie As New CLS_SerieInfo
                        Dim ComprobantePendiente As New CLS_ComprobanteInfo
                        ' Each related document's UUID leads to the invoice it pays, then to that
                        ' invoice's operation through its series; operations not found are left
                        ' out.
                        ComprobantePendiente = CompDal.GetComprobanteByUUID(Documento.IdDocumento)
                        ItemSerie = SerieDAL.GetSeriesBySerie(Documento.Serie)
                        InfoOperacionPago = OperacionDAL.GetOperacion(ItemSerie, ComprobantePendiente.OperationId)
                        If Not InfoOperacionPago Is Nothing Then
                            OperacionList.Add(InfoOperacionPago)
                        End If
                    Next
                Next
            End If
            ' Only the first cached operation feeds the new operation; if none was found,
            ' OperacionList(0) throws and the function returns Nothing.
            OperacionPago = ClsRecPagos.CreateOperacionPago(OperacionList(0).ExpedidoEn.CodigoPostal, OperacionList(0).Receptor.Rfc, OperacionList(0).Receptor.RazonSocial, OperacionList(0).ResidenciaFiscal, OperacionList(0).NumRegIdTrib, String.Empty, String.Empty, Nothing, ComprobanteInfo.FolioSeries)
            ' The receiver RFC and name come from the receipt itself and replace those copied from
            ' the cached operation.
            OperacionPago.Receptor.Rfc = ComprobanteInfo.ReceptorRfc
            OperacionPago.Receptor.RazonSocial = ComprobanteInfo.ReceptorName
            ' The payments are converted to the library's payment type and stamped together with
            ' the original receipt; an exception here also yields Nothing.
            ComprobantePago = ClsRecPagos.CreateCfdWithLorvavexLibrary2(OperacionPago, ClsRecPagos.ConvertPagotoCFDPago(Pagos), Nothing, ComprobanteInfo)
            Return ComprobantePago
        Catch ex As Exception

        End Try
    End Function

End Class
