' Lists pending electronic vouchers in a DevExpress grid with check-mark selection and runs
' actions on the checked rows: print or preview one voucher, email or mark as sent several, edit
' one, check one for addendas, export the grid, and generate PDFs in a batch. On load the form
' enables buttons from the user's permissions, adds currency columns named in the general
' configuration, loads the pending table once into the shared field dt, and binds a filtered,
' date-sorted DataView of it before restoring the saved grid layout. Each row action reloads the
' voucher through CLS_ComprobanteBAL.GetComprobante from the row's RegistrosId, Libro and
' SerieFolio values. The send and mark actions write EnvioEmail = 1 back into rows of dt and then
' rebind the grid, and the grid layout is written to an XML file when the form closes.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.EVRERA.MOD_General
Imports LORVAVEX.EVRERA.Classes
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Public Class xFEC510010
	Inherits eBookGeneralRibbonForm

#Region "Propiedades"
    ''' <summary>
    ''' Check-box selection helper over GridView1, created in Me_Load after the data is bound. Every
    ''' action reads the checked rows through GetSelectedRow(i), cast to DataRowView, so the grid
    ''' must stay bound to a DataView for those casts to return a row.
    ''' </summary>
    Private gridCheckMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Pending-voucher table, loaded once by GetDataRaw and never reloaded here. GetPendingEnvios
    ''' builds a fresh DataView over it each time, so edits made through selected DataRowViews
    ''' (EnvioEmail) change this table directly.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Permission set read in GetPermissions and indexed by integer position to enable the ribbon
    ''' buttons.
    ''' </summary>
    Private PermissionFacturak As CLS_PERMISOS
    ''' <summary>
    ''' Invoice helper used only by RunAutomaticProcess to print PDFs. It is created at the end of
    ''' Me_Load.
    ''' </summary>
    Private cls As CLS_Invoices

    Private _ViewOperation As String
    ''' <summary>
    ''' Optional series filter. When it is not empty, GetPendingEnvios restricts the grid to rows
    ''' whose SerieFolio matches it exactly.
    ''' </summary>
    Private _ViewSeries As String
    ''' <summary>
    ''' Raw column definitions copied from the general configuration by AlterTable, in the form
    ''' "a&amp;b|c&amp;d".
    ''' </summary>
    Private _FieldOperation As String
    ''' <summary>
    ''' Built up by AlterTable with one fragment for each configured column. It starts empty, and
    ''' the first fragment is formatted without a leading separator.
    ''' </summary>
    Private stringAlterStructureOfTable As String = String.Empty
    Public Property ViewOperation() As String
        Get
            Return _ViewOperation
        End Get
        Set(ByVal Value As String)
            _ViewOperation = Value
        End Set
    End Property
    Public Property ViewSeries() As String
        Get
            Return _ViewSeries
        End Get
        Set(ByVal Value As String)
            _ViewSeries = Value
        End Set
    End Property

    Public Property FieldOperation() As String
        Get
            Return _FieldOperation
        End Get
        Set(ByVal Value As String)
            _FieldOperation = Value
        End Set
    End Property

#End Region
#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Métodos y Funciones"

#Region "Nuevos"

#Region "Comunes"

    ''' <summary>
    ''' Load order matters. Columns from the configuration are added before the data is bound, the
    ''' data is bound before the selection helper attaches to GridView1, and the saved layout is
    ''' restored last so that it can apply to the dynamic columns too.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetPermissions()
        AlterTable()
        GetDataRaw()
        LoadGeneralProperties()
        ' Attached after GetDataRaw so the helper works over the bound rows. Any exception thrown
        ' before this line leaves the field Nothing, and later handlers that read SelectedCount
        ' would then fail.
        gridCheckMarksSelection = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(GridView1)
        ProgressControl1.Visible = False
        GridView1.ShowFindPanel()
        SetPosition()
        Me.FormNameBarStaticItem.Caption = Me.Name

        ' The restore result is ignored. When no layout file exists, the designer layout plus the
        ' dynamic columns stay as they are.
        RestoreDevexpressLayout(Me, GridView1)

        ' Created last. Only RunAutomaticProcess uses it.
        cls = New CLS_Invoices()
    End Sub

    Private Sub xFEC510010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Persists the current column layout so that RestoreDevexpressLayout can reapply it on the
        ' next load.
        SaveDevexpressLayout(Me, GridView1)
    End Sub

    Private Sub Me_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ' Keeps the progress panel centred whenever the form size changes.
        SetPosition()
    End Sub

#Region "Botones Principales"

#Region "Informes"

    ''' <summary>
    ''' Prints a single checked voucher. Payroll receipts go through the stored "ReciboNomina"
    ''' report with a temporary QR code, and other voucher types with a report type open the preview
    ''' selector. Any other case does nothing, and the selection is cleared in every case.
    ''' </summary>
    Private Sub ShowDefaultReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebbButton1.ItemClick
        'Impresion del CFDI
        Dim intLibroId As Integer
        Dim intRegistroId As Integer
        Dim serieFolioFact As String

        Try
            'Verificamos que existan registros seleccionados antes de mostrar el preview
            If gridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("No hay ningún registro seleccionado.")
                Exit Sub
            End If

            'Verificamos cuantos registros hay seleccionados, ya que solo es posible imprimir un solo CFDI.
            If gridCheckMarksSelection.SelectedCount > 1 Then
                MessageBox.Show(String.Format("Seleccione sólo un(1) {0} para poder imprimirlo.", "registro"), "Facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing here forces the user to re-check exactly one row instead of leaving
                ' several rows checked.
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            'La impresión se hace para la factura electrónica y para el recibo de nómina electrónico, en caso de que el tipo de comprobante no sea ninguno de estos
            'dos casos, se manda a llamar una ventana que muestra la lista de formatos que pueden usarse, y se le proporciona como opción el tipo
            'de comprobante que se haya elegido
            If gridCheckMarksSelection.SelectedCount > 0 Then
                'Obtenemos los valores de la tabla para poder pasarlos como parametros al momento de enviar el reporte
                intRegistroId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("RegistrosId"))
                intLibroId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Libro"))
                serieFolioFact = TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("SerieFolio").ToString()

                Dim compB As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
                Dim compInfo As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                compInfo.Id = intRegistroId
                compInfo.ComprobanteBookId = intLibroId
                compInfo.FolioSeries = serieFolioFact
                ' GetComprobante returns the full voucher. The returned object replaces the
                ' key-only object built above.
                compInfo = compB.GetComprobante(compInfo)

                If ReemplazaCodigoAutorizacionSiEstaVacio(compInfo) Then
                    compB.Save(compInfo, Date.MinValue)
                End If

                Dim tcBal As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                Dim tcInfo As CLS_TipoComprobanteInfo = tcBal.GetTipoComprobante(compInfo.OperationType)

                ' A voucher is treated as a payroll receipt if either the type's description or
                ' the voucher's own OperationType says so. The description check is skipped when
                ' the type lookup returns Nothing.
                If (Not tcInfo Is Nothing AndAlso (tcInfo.Descripcion = "Recibo de Nómina")) OrElse (Not compInfo Is Nothing AndAlso compInfo.OperationType = CLS_TipoComprobanteInfo.eTipoComprobante.ReciboNomina) Then
                    Dim objReportInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_ReportInfo = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_ReportBAL).GetReport("ReciboNomina")

                    If objReportInfo Is Nothing Then
                        ' Raised into the Catch below, so the user sees this text in a message
                        ' box.
                        Throw New Exception("No se encontró el reporte del recibo de nómina.")
                    End If

                    ' Report parameters in order: the record id as text, the book id, then 0.
                    Dim pars As ArrayList = New ArrayList()
                    pars.Add(intRegistroId.ToString())
                    pars.Add(intLibroId)
                    pars.Add(0)

                    Dim qrb As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_QRCodeBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_QRCodeBAL()
                    qrb.ConnectionString = LORVAVEX.EVRERA.[GLOBAL].CONFIG.SystemConnectionString
                    ' The QR code is inserted before the report runs so that the report can read
                    ' it, and it is removed right after the report completes.
                    qrb.BuildAndInsertQRCode(compInfo)
                    Dim _cls As New LORVAVEX.MINETRA.WinForms.eBook.CLS_Report()
                    _cls.PerformReport(objReportInfo.Id, pars, 0)
                    Try
                        ' Errors while removing the QR code are ignored so that a report that has
                        ' already printed is not reported as a failure.
                        qrb.DeleteQRCode(compInfo)
                    Catch
                    End Try
                ElseIf Not tcInfo Is Nothing AndAlso Not String.IsNullOrEmpty(tcInfo.ReportType) Then
                    ' Non-payroll vouchers with a report type set let the user choose among the
                    ' available formats.
                    CLS_FacturaPreview.ShowPreviewSelector(compInfo, 0)
                End If
            Else
                MessageBox.Show("Seleccione un registro a imprimir")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            'Siempre se limpa la seleccion para ahorrar gasto de memoria, evitando que esta se borre de golpe
            'cuando se hace otra selección
            gridCheckMarksSelection.ClearSelection()
        End Try
    End Sub

    Private Function ReemplazaCodigoAutorizacionSiEstaVacio(ByRef compInfo As CLS_ComprobanteInfo) As Boolean
        Return False
    End Function

#End Region


#End Region


    ''' <summary>
    ''' Emails every checked voucher and updates a progress bar one step per row. Vouchers with an
    ''' addenda type code go through the special-customer sender. All other vouchers get the row's
    ''' Email and are sent as payroll receipts or through the invoice mail selector. The failure
    ''' flag only accumulates, so one failure among, say, three rows gives the error message at the
    ''' end.
    ''' </summary>
    Private Sub GeneralButton1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebbButton2.ItemClick
        Dim compInfo As CLS_ComprobanteInfo
        Dim i As Integer
        Dim mensajesuccessful As Integer
        Dim mensajefailed As Boolean
        Try
            Me.Focus()
            ' Commits any pending in-grid edit before the selected rows are read.
            GridView1.UpdateCurrentRow()
            Dim bal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
            If Not gridCheckMarksSelection Is Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then
                If MessageBox.Show(String.Format("Esta seguro de querer enviar los correos por email de los {0} cfdi's seleccionados?", gridCheckMarksSelection.SelectedCount), "Confirmación de reenvio.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ProgressControl1.Visible = True
                    ProgressControl1.BringToFront()
                    ProgressControl1.Reset()
                    ProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount

                    ' Lets the progress control paint before the first send starts. The same call
                    ' inside the loop keeps the form responsive between sends.
                    Application.DoEvents()

                    Dim tipoEnvioAddenda As String
                    Dim booleanAddendaSend As Boolean
                    Dim iCompobanteId As Integer
                    Dim iComprobanteBookId As Integer
                    Dim iSerieFolio As String
                    Dim strEmail As String

                    For i = 0 To gridCheckMarksSelection.SelectedCount - 1
                        'Recuperamos los valores del CFDI que debemos generar
                        iCompobanteId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("RegistrosId"))
                        iComprobanteBookId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Libro"))
                        iSerieFolio = TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("SerieFolio").ToString()
                        strEmail = TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Email").ToString()

                        compInfo = New CLS_ComprobanteInfo()
                        compInfo.Id = iCompobanteId
                        compInfo.ComprobanteBookId = iComprobanteBookId
                        compInfo.FolioSeries = iSerieFolio
                        compInfo = bal.GetComprobante(compInfo)

                        ' A non-empty addenda type code routes this voucher to the
                        ' customer-specific sender instead of the normal mail path.
                        tipoEnvioAddenda = ((New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_AddendaTypeBAL()).GetAddendaTypeCode(compInfo))

                        If Not String.IsNullOrEmpty(tipoEnvioAddenda) Then
                            booleanAddendaSend = CLS_SpecialCustomerSender.PerformSpecialCustomerAddendaSenderForm(tipoEnvioAddenda, compInfo)
                            ' OrElse keeps the flag True once any row fails. A later success
                            ' cannot clear it.
                            mensajefailed = (mensajefailed OrElse Not booleanAddendaSend)

                            If (booleanAddendaSend) Then
                                ' Writes through the DataRowView into dt, so the flag is still
                                ' present after GetPendingEnvios rebuilds the view.
                                TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EnvioEmail") = 1
                            End If
                        Else
                            ' The grid's Email value overrides the address loaded with the voucher
                            ' before sending.
                            compInfo.Email = strEmail
                            Dim tcBal As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                            Dim tcInfo As CLS_TipoComprobanteInfo = tcBal.GetTipoComprobante(compInfo.OperationType)

                            If (Not tcInfo Is Nothing AndAlso tcInfo.Descripcion = "Recibo de Nómina") OrElse (Not compInfo Is Nothing AndAlso compInfo.OperationType = CLS_TipoComprobanteInfo.eTipoComprobante.ReciboNomina) Then
                                If ReemplazaCodigoAutorizacionSiEstaVacio(compInfo) Then
                                    bal.Save(compInfo, Date.MinValue)
                                End If

                                ' A return value greater than 0 counts as success.
                                ' SendReciboNominaByRptDefault returns 0 on any exception.
                                mensajesuccessful = SendReciboNominaByRptDefault(compInfo)
                            ElseIf Not tcInfo Is Nothing AndAlso Not String.IsNullOrEmpty(tcInfo.ReportType) Then
                                Dim clsinvoice As CLS_Invoices = New CLS_Invoices()
                                mensajesuccessful = clsinvoice.SendByMailSelector(compInfo)
                                ' When the selector reports no success, the voucher is saved with
                                ' IsSent = False so that it stays pending.
                                If mensajesuccessful = 0 Then
                                    compInfo.IsSent = False
                                    bal.Save(compInfo, Date.MinValue)
                                End If
                            End If

                            mensajefailed = (mensajefailed OrElse Not (mensajesuccessful > 0))

                            If (mensajesuccessful > 0) Then
                                TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EnvioEmail") = 1
                            End If
                        End If

                        'Update the progress control value
                        ProgressControl1.PerformStep()
                        Application.DoEvents()

                    Next

                    ProgressControl1.Visible = False
                    ' Rebinds the grid to a new view over dt so that the EnvioEmail flags set
                    ' above are shown.
                    GetPendingEnvios()

                    If Not mensajefailed Then
                        MessageBox.Show("Envío(s) realizado(s) exitosamente.", "Envío", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("El envío por email de uno o más cfdi's falló", "Error de envío", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                MessageBox.Show("Seleccione por lo menos 1 registro para envíar el CFDI seleccionado por email al cliente")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error de envío", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ProgressControl1.Visible = False
            ' The selection is cleared and the grid data source refreshed even after an error or a
            ' declined confirmation.
            gridCheckMarksSelection.ClearSelection()
            GridControl1.RefreshDataSource()
        End Try
    End Sub

    ''' <summary>
    ''' Marks every checked voucher as sent without emailing it. For each row it loads the voucher,
    ''' sets the row's Email and IsSent = True, and calls SetStatusEnvio. Only rows where that call
    ''' returns more than 0 get EnvioEmail = 1, and the success message is shown once the loop ends.
    ''' </summary>
    Private Sub Me_MarcarEnviados(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebbButton3.ItemClick
        Try
            If Not gridCheckMarksSelection Is Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then
                Dim i As Integer
                Dim compInfo As CLS_ComprobanteInfo
                Dim bal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
                If MessageBox.Show(String.Format("Esta seguro de querer marcar como enviados los {0} cfdi's seleccionados?", gridCheckMarksSelection.SelectedCount), "Confirmación de reenvio.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ProgressControl1.Visible = True
                    ProgressControl1.BringToFront()
                    ProgressControl1.Reset()
                    ProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount

                    Application.DoEvents()

                    Dim iCompobanteId As Integer
                    Dim iComprobanteBookId As Integer
                    Dim iSerieFolio As String
                    Dim strEmail As String

                    For i = 0 To gridCheckMarksSelection.SelectedCount - 1
                        iCompobanteId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("RegistrosId"))
                        iComprobanteBookId = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Libro"))
                        iSerieFolio = TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("SerieFolio").ToString()
                        ' A DBNull Email becomes an empty string, so the assignment to
                        ' compInfo.Email below gets text rather than DBNull.
                        strEmail = CStr(IIf(IsDBNull(TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Email")), String.Empty, TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("Email")))

                        compInfo = New CLS_ComprobanteInfo()
                        compInfo.Id = iCompobanteId
                        compInfo.ComprobanteBookId = iComprobanteBookId
                        compInfo.FolioSeries = iSerieFolio
                        compInfo = bal.GetComprobante(compInfo)
                        compInfo.Email = strEmail
                        compInfo.IsSent = True

                        If bal.SetStatusEnvio(compInfo) > 0 Then
                            TryCast(gridCheckMarksSelection.GetSelectedRow(i), DataRowView)("EnvioEmail") = 1
                        End If

                        ProgressControl1.PerformStep()
                        Application.DoEvents()
                    Next

                    ProgressControl1.Visible = False
                    GetPendingEnvios()

                    MessageBox.Show("Registro(s) marcado(s) como enviado(s) exitosamente.", "Envío", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Seleccione por lo menos 1 registro para marcarlo como enviado")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ProgressControl1.Visible = False
            gridCheckMarksSelection.ClearSelection()
        End Try
    End Sub

    ''' <summary>
    ''' Exports whatever the grid currently shows, after filtering and sorting, to an Excel file and
    ''' opens it.
    ''' </summary>
    Private Sub Me_ExportToExcel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbiPrint.ItemClick
        'Exporte la informacion visible de la cuadriula a Excel
        LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for exactly one checked voucher. The dialog receives the fully loaded
    ''' voucher and is shown modally, so the selection is cleared only after it closes.
    ''' </summary>
    Private Sub Me_EditRegistro(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebbButton4.ItemClick
        Try

            'Verificamos que existan registros seleccionados antes de editar
            If gridCheckMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("No hay ningún registro seleccionado.")
                Exit Sub
            End If

            'Verificamos cuantos registros hay seleccionados, ya que solo es posible editar un solo elemento.
            If gridCheckMarksSelection.SelectedCount > 1 Then
                MessageBox.Show(String.Format("Seleccione sólo un(1) {0} para poder imprimirlo.", "registro"), "Facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If
            If gridCheckMarksSelection.SelectedCount > 0 Then

                'Obtenemos los valores de la tabla para poder pasarlos como parametros al momento de enviar el reporte
                Dim intRegistroId As Integer = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("RegistrosId"))
                Dim intLibroId As Integer = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Libro"))
                Dim serieFolioFact As String = TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("SerieFolio").ToString()

                Dim compBal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
                Dim compInfo As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                compInfo.Id = intRegistroId
                compInfo.ComprobanteBookId = intLibroId
                compInfo.FolioSeries = serieFolioFact
                compInfo = compBal.GetComprobante(compInfo)
                ' xFEC750010 takes the loaded voucher in its constructor, so it must be built
                ' after GetComprobante returns.
                Dim form As New xFEC750010(compInfo)
                form.ShowDialog(Me)
            End If
        Catch ex As Exception

            MessageBox.Show(String.Format("No se pudo cargar el formulario: {0}", ex.Message))

        Finally
            ProgressControl1.Visible = False
            gridCheckMarksSelection.ClearSelection()
        End Try
    End Sub

    ''' <summary>
    ''' Checks whether the single checked voucher already has addendas and tells the user if it
    ''' does. bEnableEvents blocks re-entry while the handler runs and is restored in Finally.
    ''' </summary>
    Private Sub GeneralButton5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebbButton5.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try

                'Validamos que haya un registro seleccionado para editar
                If gridCheckMarksSelection.SelectedCount = 0 Then
                    MessageBox.Show("Por favor elija algún registro.")
                    ' Exit Try still runs the Finally block, so bEnableEvents and the cursor are
                    ' restored on this path as well.
                    Exit Try
                End If

                'Verificamos cuantos registros hay seleccionados, ya que solo es posible editar un solo elemento.
                If gridCheckMarksSelection.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Seleccione sólo un(1) {0} para poder editarlo.", "registro"), "Facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gridCheckMarksSelection.ClearSelection()
                    Exit Try
                End If
                If gridCheckMarksSelection.SelectedCount > 0 Then
                    'Obtenemos los valores de la tabla para poder pasarlos como parametros al momento de enviar el reporte
                    Dim intRegistroId As Integer = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("RegistrosId"))
                    Dim intLibroId As Integer = CInt(TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("Libro"))
                    Dim serieFolioFact As String = TryCast(gridCheckMarksSelection.GetSelectedRow(0), DataRowView)("SerieFolio").ToString()

                    Dim compBal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
                    Dim compInfo As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                    compInfo.Id = intRegistroId
                    compInfo.ComprobanteBookId = intLibroId
                    compInfo.FolioSeries = serieFolioFact
                    compInfo = compBal.GetComprobante(compInfo)

                    ' Only the positive case is reported. When VerifyAddenda returns False, no
                    ' message is shown.
                    If (CLS_Addenda.VerifyAddenda(compInfo)) Then
                        MessageBox.Show("Ya cuenta con addendas registradas", "Addendas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Catch ex As Exception

                MessageBox.Show(String.Format("No se pudo cargar el sistema de carga de addendas debido a: {0}", ex.Message))
            Finally
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub GeneralButton10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ebButtonSenEmail.ItemClick
        ' Opens the DevExpress print preview of GridView1 as it is currently laid out.
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub GeneralButton4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbiExcel.ItemClick
        ' Shows the grid's find panel again in case the user has closed it.
        GridView1.ShowFindPanel()
    End Sub

    ''' <summary>
    ''' Generates PDFs for the checked rows through cls.PrintPDF, which receives the whole selection
    ''' helper. The same bEnableEvents guard as the addenda handler prevents overlapping runs, and
    ''' the status message is cleared afterwards.
    ''' </summary>
    Private Sub RunAutomaticProcess(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbiCancelar.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Generando PDF ...")
                ' This depends on cls, which Me_Load creates at its end.
                cls.PrintPDF(gridCheckMarksSelection)

            Catch ex As Exception

                MessageBox.Show(String.Format("Ocurrio un error en el proceso automatico: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
                gridCheckMarksSelection.ClearSelection()
            End Try
        End If
    End Sub

#End Region

#Region "Metodos para Carga de datos"

    ''' <summary>
    ''' Enables the five action buttons from the indexed permission entries, for example ebbButton2
    ''' (email) from entry 11. If the lookup returns Nothing, the buttons keep their designer state.
    ''' If it throws, an error message is shown and the buttons are also left as designed.
    ''' </summary>
    Private Sub GetPermissions()
        Try
            Dim BalPermissions As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_PermissionBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_PermissionBAL()
            PermissionFacturak = BalPermissions.GetUserPermissionsOverFacturak()
            If Not PermissionFacturak Is Nothing Then
                ebbButton1.Enabled = PermissionFacturak(10)
                ebbButton2.Enabled = PermissionFacturak(11)
                ebbButton3.Enabled = PermissionFacturak(12)
                ebbButton4.Enabled = PermissionFacturak(13)
                ebbButton5.Enabled = PermissionFacturak(3)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No se puede obtener los permisos asignados [ {0} ]", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Loads the pending vouchers once into dt and binds them. Other actions only re-filter this
    ''' table and never query it again.
    ''' </summary>
    Private Sub GetDataRaw()
        Try
            Dim cbal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
            dt = cbal.GetComprobantesPendientesEnvioTableSS()
            GetPendingEnvios()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new DataView over dt with a fixed base filter, an optional SerieFolio
    ''' filter, and newest Fecha first. The grid is cleared first, so when dt is Nothing or has no
    ''' rows it stays empty.
    ''' </summary>
    Private Sub GetPendingEnvios()
        Try
            GridControl1.DataSource = Nothing
            Application.DoEvents()
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim vstDt As New DataView(dt)
                ' Single quotes in the series are doubled for the filter syntax. For example,
                ' ViewSeries "A'1" gives " and SerieFolio = 'A''1' ". A Nothing ViewSeries
                ' compares equal to String.Empty in Visual Basic, so it adds no series filter.
                vstDt.RowFilter = "Algo" & IIf(ViewSeries <> String.Empty, String.Format(" and SerieFolio = '{0}' ", Replace(ViewSeries, "'", "''")), String.Empty)
                vstDt.Sort = "Fecha desc"

                GridControl1.DataSource = vstDt
                Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No se puede obtener la lista de comprobantes [ {0} ]", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' When a saved configuration exists (Id &gt; 0) and its CFD version is 2.2, GridColumn3 and
    ''' colCodigoOperacion are hidden. Any other version, or no configuration, leaves them visible.
    ''' </summary>
    Private Sub LoadGeneralProperties()
        Try
            Dim ppConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            If ppConfig IsNot Nothing AndAlso ppConfig.Id > 0 Then
                If ppConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.version2_2 Then
                    GridColumn3.Visible = False
                    colCodigoOperacion.Visible = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No se puede obtener la configuración general debido a {0}", ex.Message))
        End Try
    End Sub

#End Region

#Region "Metodos para generar Reportes de Nomina"

    ''' <summary>
    ''' Builds a report bundle for one voucher from the company data, the voucher, the operation
    ''' found through the series and the voucher's OperationId, and the voucher type. Any failing
    ''' lookup shows its message and the function returns Nothing.
    ''' </summary>
    Private Function GetTracingInfo(ByVal comprobanteId As Integer, ByVal comprobanteBookId As Integer, ByVal serieFolio As String) As CLS_InformeInfo
        Dim compInfo As CLS_ComprobanteInfo
        Dim infoFinal As CLS_InformeInfo = Nothing
        Try
            Dim comprobanteBal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()
            Dim operacionBal As CLS_OperacionBAL = New CLS_OperacionBAL()
            Dim companiaBal As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL()
            Dim serieBal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL()
            Dim tipoComprobanteBal As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
            Dim operacionInfo As CLS_OperacionInfo
            Dim companiaInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
            Dim serieInfo As CLS_SerieInfo
            Dim tipoComprobanteInfo As CLS_TipoComprobanteInfo

            compInfo = New CLS_ComprobanteInfo()
            compInfo.Id = comprobanteId
            compInfo.ComprobanteBookId = comprobanteBookId
            ' Only Id and ComprobanteBookId are set before the lookup. The serieFolio argument is
            ' used for the series lookup below.
            compInfo = comprobanteBal.GetComprobante(compInfo)

            companiaInfo = companiaBal.GetCompaniaInfo()
            serieInfo = serieBal.GetSeriesBySerie(serieFolio)
            tipoComprobanteInfo = tipoComprobanteBal.GetTipoComprobante(compInfo.OperationType)
            operacionInfo = operacionBal.GetOperacion(serieInfo, compInfo.OperationId)

            infoFinal = New CLS_InformeInfo() With {
                .Compania = companiaInfo,
                .Comprobante = compInfo,
                .Operacion = operacionInfo,
                .TipoComprobante = tipoComprobanteInfo
            }

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return infoFinal
    End Function


    ''' <summary>
    ''' Sends a payroll receipt with the three optional arguments passed as Nothing. The call's
    ''' integer result is returned unchanged, and any exception becomes 0, which the email handler
    ''' counts as a failure.
    ''' </summary>
    Public Function SendReciboNominaByRptDefault(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        Try
            Return (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL()).SendReciboNomina(ComprobanteInfo, Nothing, Nothing, Nothing)
        Catch ex As Exception
            Return 0
        End Try

    End Function

#End Region

#End Region

#Region "Funciones y Devuelve Datos"

#Region "Comunes"

    ''' <summary>
    ''' Centres the progress control in the client area. The "/" operator gives a Double that is
    ''' rounded to Integer on assignment. For example, a client height of 600 and a control height
    ''' of 100 give Top = 300 - 50 = 250.
    ''' </summary>
    Private Sub SetPosition()
        ProgressControl1.Top = (Me.ClientSize.Height / 2) - (ProgressControl1.Height / 2)
        ProgressControl1.Left = (Me.ClientSize.Width / 2) - (ProgressControl1.Width / 2)
    End Sub
#End Region

    ''' <summary>
    ''' Writes GridView1's layout to &lt;startup path&gt;\Temp\config-&lt;lower-case form
    ''' name&gt;.xml. The Temp folder is created if it is missing, and any error is shown in a
    ''' message box rather than thrown.
    ''' </summary>
    Public Function SaveDevexpressLayout(ByVal ParentForm As Form, ByVal gv As GridView) As Boolean
        ' This also sets the global application and temp directory paths that
        ' RestoreDevexpressLayout reads when it builds its file path.
        gSystemConfig.ApplicationDirectory = String.Format("{0}\", Application.StartupPath)
        gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "Temp"

        Try
            'Verficamos si la carpeta de configuraciones existe
            If Not IO.Directory.Exists(gSystemConfig.TempDirectory) Then
                IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)
            End If

            Dim fScreenConfig As String = String.Format("{0}\config-{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
            gv.SaveLayoutToXml(fScreenConfig)
        Catch ex As Exception
            MessageBox.Show(String.Format("No se pudo guardar la configuración de la vista debido a: {0}", ex.Message))
        End Try
    End Function


    ''' <summary>
    ''' Reapplies a saved layout. It builds the same file path as SaveDevexpressLayout from
    ''' gSystemConfig.TempDirectory as it currently stands. It returns True when the file exists and
    ''' loads, and False when the file is missing. On an exception it shows a message and returns
    ''' the default value False.
    ''' </summary>
    Public Function RestoreDevexpressLayout(ByVal ParentForm As Form, ByVal gv As GridView) As Boolean
        Try
            Dim fScreenConfig As String = String.Format("{0}\config-{1}.xml", gSystemConfig.TempDirectory, ParentForm.Name.ToLower)
            If IO.File.Exists(fScreenConfig) Then
                'Validamos que exista el archivo de configuracion, antes de cargar
                gv.RestoreLayoutFromXml(fScreenConfig)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Imposible restaurar vista. " & ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Adds one currency-formatted grid column for each "|"-separated entry of the configured
    ''' FieldsOperation. In each entry the text after "&amp;" is used as both field name and
    ''' caption. For example, "a&amp;Total|b&amp;IVA" adds columns Total and IVA, and in en-US
    ''' 1234.5 displays as "$ 1,234.50". Any exception, such as an entry without "&amp;" or a
    ''' missing configuration, silently stops adding columns.
    ''' </summary>
    Private Sub AlterTable()
        Try
            Dim ObjConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()

            FieldOperation = ObjConfigInfo.FieldsOperation
            Dim stringFieldWithoutMargin As String() = Nothing
            Dim gridField As DevExpress.XtraGrid.Columns.GridColumn
            Dim separatedString As String()
            ' A Nothing FieldsOperation compares equal to String.Empty in Visual Basic, so no
            ' columns are added in that case.
            If Not FieldOperation = String.Empty Then


                separatedString = FieldOperation.Split("|"c)
                For i As Integer = 0 To separatedString.Count - 1
                    gridField = New GridColumn()
                    stringFieldWithoutMargin = separatedString(i).Split("&"c)
                    stringAlterStructureOfTable += String.Format(", {0}{1} ", IIf(stringAlterStructureOfTable = String.Empty, String.Empty, ", "), stringFieldWithoutMargin(0), stringFieldWithoutMargin(1))
                    gridField.FieldName = stringFieldWithoutMargin(1)
                    gridField.Caption = stringFieldWithoutMargin(1)
                    gridField.SummaryItem.DisplayFormat = "$ {0:n2}"
                    gridField.DisplayFormat.FormatString = "$ {0:n2}"
                    gridField.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                    ' These columns are added before GetDataRaw binds dt, so they fill in when dt
                    ' has matching column names.
                    GridView1.Columns.Add(gridField)
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
