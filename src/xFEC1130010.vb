' Builds payment complements against issued invoices on one form. A month's invoices are loaded
' into one checkmark grid, and the user adds numbered complement rows to a second grid. For one
' checked complement at a time, the checked invoices are turned into a payment by a business-layer
' call and attached to it. DtComplementos rows (Id 1, 2, ...), PagosList and plistDescripPago are
' kept in step by position, so the payment for complement Id n sits at index n - 1, while
' DtDocRelacionados holds each complement's document rows keyed by that Id and shown as details
' through a DataSet relation. Load must run before any handler, and creating the complements turns
' the whole PagosList into one document, saves everything and closes the form.
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.GLOBAL

Partial Public Class xFEC1130010

    ''' <summary>
    ''' Checkmark selection over GridView5, the grid of loaded invoices; its checked rows supply
    ''' ComprobanteId, ComprobanteBookId, Serie, Total and IdDocumento to the handlers.
    ''' </summary>
    Private GridViewPago As GridCheckMarksSelection
    ''' <summary>
    ''' Checkmark selection over GridView2, which shows DtComplementos; most actions require exactly
    ''' one checked complement row and read its Id.
    ''' </summary>
    Private GridViewDocRel As GridCheckMarksSelection
    ''' <summary>
    ''' When not blank, the filter switches to the query variants that take this value, and the
    ''' ...Table33 variants also take FolioOperacion.
    ''' </summary>
    Private Incluir_Operacion As String = String.Empty
    Private FolioOperacion As String = String.Empty
    ''' <summary>
    ''' Complement rows; every column is a string column because only names are given, so Id values
    ''' such as "3" are compared with integers through late-bound conversion.
    ''' </summary>
    Public DtComplementos As New DataTable
    ''' <summary>
    ''' Related-document rows; their Id column holds the Id of the complement they belong to, which
    ''' is what the DataSet relation joins on.
    ''' </summary>
    Public DtDocRelacionados As New DataTable
    Public OperacionPago As CLS_OperacionInfo
    ''' <summary>
    ''' Operations behind the invoices checked at the last add; creating complements reads receptor,
    ''' address and tax data from its first entry only.
    ''' </summary>
    Private OperacionesPagos As List(Of CLS_OperacionInfo)
    Private RecepcionPagosBAL As New CLS_RecepcionPagosBAL
    ''' <summary>
    ''' Payments generated so far; the payment for complement Id n is at index n - 1, which the add
    ''' handler relies on when it decides between updating and appending.
    ''' </summary>
    Private PagosList As New List(Of CLS_Pago)
    ''' <summary>
    ''' Parallel to PagosList: one comma-separated text per payment, whose first two parts fill
    ''' ResidenciaFiscal and NumRegIdTrib when complements are created.
    ''' </summary>
    Private plistDescripPago As New List(Of String)
    Private infoDescPago As String = String.Empty
    ''' <summary>
    ''' Zero until GuardarCopDocRel has put both tables into objDataset and linked them; then 1, so
    ''' that setup runs once.
    ''' </summary>
    Private keyPago As Integer = 0
    Private objDataset As New DataSet("DataSetRecepcionPagos")
    ''' <summary>
    ''' Id of the complement row checked at the last add; it also picks which plistDescripPago entry
    ''' is used when complements are created.
    ''' </summary>
    Private idPagoEncabezado As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Métodos y Funciones"

    Private Sub xFEC1130010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim RecepcionPagos As New CLS_RecepcionPagosBAL
            ' OperacionPago starts as an empty placeholder and is replaced when complements are
            ' created.
            OperacionPago = RecepcionPagos.CreateOperacionPago(String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Nothing, String.Empty)
            ' The tables must have their columns before any row is added, and the checkmark
            ' wrappers below are created here because every handler dereferences them.
            CrearColumnasDtComplementos()
            CrearColumnasDtDocRelacionados()
            ' Year and month default to today; the month box gets its name from MonthName, which
            ' SetNumeroMes must later map back to a number.
            SeDate.Value = New Decimal(Now.Year)
            teMes.Text = MonthName(Now.Month, False)
            GridViewPago = New GridCheckMarksSelection(GridView5)
            GridViewDocRel = New GridCheckMarksSelection(GridView2)
            FormNameBarStaticItem.Caption = MyBase.Name
            UserNameBarStaticItem.Caption = CONFIG.Username
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma: {0}", ex.Message))
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Adds one empty complement row and rebinds the grid to the table, so the row shows
            ' even before GuardarCopDocRel switches the binding to the DataSet table of the same
            ' object.
            AgregarFilaDtComplementos()
            GridControl4.DataSource = DtComplementos
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Crear las columnas para el bloque de complementos
    ''' </summary>
    Private Sub CrearColumnasDtComplementos()
        DtComplementos.Columns.Add("Id")
        DtComplementos.Columns.Add("Descripcion")
        DtComplementos.Columns.Add("CuentaPago")
        DtComplementos.Columns.Add("FormaDePagoP")
        DtComplementos.Columns.Add("MonedaP")

        DtComplementos.Columns.Add("TipoCambioP")
        DtComplementos.Columns.Add("Monto")
        DtComplementos.Columns.Add("NumOperacion")
        DtComplementos.Columns.Add("RfcEmisorCtaOrd")
        DtComplementos.Columns.Add("NomBancoOrdExt")

        DtComplementos.Columns.Add("CtaOrdenante")
        DtComplementos.Columns.Add("RfcEmisorCtaBen")
        DtComplementos.Columns.Add("CtaBeneficiario")
        DtComplementos.Columns.Add("TipoCadPago")
        DtComplementos.Columns.Add("CertPago")

        DtComplementos.Columns.Add("CadPago")
        DtComplementos.Columns.Add("SelloPago")
        DtComplementos.Columns.Add("Rfc")
        DtComplementos.Columns.Add("FechaPago")
    End Sub

    Private Sub AgregarFilaDtComplementos()
        ' The next Id is one past the Id of the last row, not a row count: with rows 1 and 3 left
        ' after a deletion the next one is 4. An empty table starts at 1.
        Dim ultimoId As Integer = If(DtComplementos IsNot Nothing AndAlso DtComplementos.Rows.Count > 0, DtComplementos.Rows.Item(DtComplementos.Rows.Count - 1).Item("Id"), 0)
        Dim dr As DataRow = DtComplementos.NewRow
        ' Columns are filled by position, in the order CrearColumnasDtComplementos added them;
        ' TipoCambioP, Monto and NumOperacion start as "--" and the rest stay empty until a
        ' payment is attached.
        dr(0) = ultimoId + 1
        dr(1) = "Complemento Pago # " & CStr(ultimoId + 1)
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = "--"
        dr(6) = "--"
        dr(7) = "--"
        dr(8) = ""
        dr(9) = ""
        dr(10) = ""
        dr(11) = ""
        dr(12) = ""
        dr(13) = ""
        dr(14) = ""
        dr(15) = ""
        dr(16) = ""
        dr(17) = ""
        dr(18) = ""

        DtComplementos.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Crear las columnas para el bloque de DoctoRelacionado
    ''' </summary>
    Private Sub CrearColumnasDtDocRelacionados()
        DtDocRelacionados.Columns.Add("Id")
        ' Ok is the only typed column (Boolean); the rest are strings, which is why later code
        ' converts amounts with CDbl and CInt.
        DtDocRelacionados.Columns.Add("Ok", System.Type.GetType("System.Boolean"))
        DtDocRelacionados.Columns.Add("IdDocumento")
        DtDocRelacionados.Columns.Add("Serie")
        DtDocRelacionados.Columns.Add("Folio")

        DtDocRelacionados.Columns.Add("MonedaDR")
        DtDocRelacionados.Columns.Add("TipoCambio")
        DtDocRelacionados.Columns.Add("MetodoDePagoDR")
        DtDocRelacionados.Columns.Add("NumParcialidad")
        DtDocRelacionados.Columns.Add("ImpSaldoAnt")

        DtDocRelacionados.Columns.Add("ImpPagado")
        DtDocRelacionados.Columns.Add("ImpSaldoInsoluto")
    End Sub

    ''' <summary>
    ''' The keyPago parameter hides the field of the same name; here it is the Id of the complement
    ''' the row belongs to.
    ''' </summary>
    Private Sub AgregarFilaDtDocRelacionados(dr As CLS_DoctoRelacionado, keyPago As String)
        Dim row As DataRow
        row = DtDocRelacionados.NewRow

        With dr
            row(0) = keyPago
            row(1) = False
            row(2) = .IdDocumento
            row(3) = .Serie
            row(4) = .Folio
            row(5) = .MonedaDR
            ' A blank exchange rate is stored as 1.
            row(6) = If(String.IsNullOrWhiteSpace(.TipoCambioDR), 1, .TipoCambioDR)
            row(7) = .MetodoDePagoDR
            row(8) = .NumParcialidad
            row(9) = .ImpSaldoAnt
            row(10) = .ImpPagado
            row(11) = .ImpSaldoInsoluto
        End With

        DtDocRelacionados.Rows.Add(row)
    End Sub

    Private Sub AgregarFilaCuentaPagoConDatosDtComplementos(complemento As CLS_Pago)

        Dim idComplemento As Integer = 0

        ' This works only when exactly one complement row is checked: its Id is read, and every
        ' GridView2 row with that Id gets the payment's account, method, currency, amount, bank
        ' and stamp fields. Callers must invoke it before clearing the selection, or nothing is
        ' written.
        If GridViewDocRel IsNot Nothing AndAlso GridViewDocRel.SelectedCount = 1 Then
            idComplemento = CType(GridViewDocRel.GetSelectedRow(0), DataRowView).Row.Item("Id").ToString()
            For i = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellValue(i, "Id") = idComplemento Then
                    GridView2.SetRowCellValue(i, "CuentaPago", complemento.CuentaPago)
                    GridView2.SetRowCellValue(i, "FormaDePagoP", complemento.FormaDePagoP)
                    GridView2.SetRowCellValue(i, "MonedaP", complemento.MonedaP)
                    ' A blank TipoCambioP shows as 1, the same default used for related documents.
                    GridView2.SetRowCellValue(i, "TipoCambioP", If(String.IsNullOrWhiteSpace(complemento.TipoCambioP), 1, complemento.TipoCambioP))
                    GridView2.SetRowCellValue(i, "Monto", complemento.Monto)
                    GridView2.SetRowCellValue(i, "NumOperacion", complemento.NumOperacion)
                    GridView2.SetRowCellValue(i, "RfcEmisorCtaOrd", complemento.RfcEmisorCtaOrd)
                    GridView2.SetRowCellValue(i, "NomBancoOrdExt", complemento.NomBancoOrdExt)
                    GridView2.SetRowCellValue(i, "CtaOrdenante", complemento.CtaOrdenante)
                    GridView2.SetRowCellValue(i, "RfcEmisorCtaBen", complemento.RfcEmisorCtaBen)
                    GridView2.SetRowCellValue(i, "CtaBeneficiario", complemento.CtaBeneficiario)
                    GridView2.SetRowCellValue(i, "TipoCadPago", complemento.TipoCadPago)
                    GridView2.SetRowCellValue(i, "CertPago", complemento.CertPago)
                    GridView2.SetRowCellValue(i, "CadPago", complemento.CadPago)
                    GridView2.SetRowCellValue(i, "SelloPago", complemento.SelloPago)
                    GridView2.SetRowCellValue(i, "Rfc", complemento.RFC)
                    GridView2.SetRowCellValue(i, "FechaPago", complemento.FechaPago)
                End If
            Next
        End If
    End Sub

    Private Sub UpdateComplementoPago(PagoActual As CLS_Pago, PagoViejo As CLS_Pago, i As Integer)

        ' Despite the names, PagoActual is the stored payment at index i and PagoViejo is the one
        ' just generated. Only when the generated payment has a different number of documents does
        ' anything change: every field of the stored payment is overwritten from the new one and
        ' its documents are replaced. With equal counts the method does nothing, and the
        ' selections stay as they were.
        If PagoActual.Documentos.Count <> PagoViejo.Documentos.Count Then

            PagosList(i).CadPago = PagoViejo.CadPago
            PagosList(i).CertPago = PagoViejo.CertPago
            PagosList(i).ComprobanteBookId = PagoViejo.ComprobanteBookId
            PagosList(i).ComprobanteId = PagoViejo.ComprobanteId
            PagosList(i).CtaBeneficiario = PagoViejo.CtaBeneficiario
            PagosList(i).CtaOrdenante = PagoViejo.CtaOrdenante
            PagosList(i).CuentaPago = PagoViejo.CuentaPago
            PagosList(i).FechaPago = PagoViejo.FechaPago
            PagosList(i).FormaDePagoP = PagoViejo.FormaDePagoP
            PagosList(i).GranTotalPago = PagoViejo.GranTotalPago
            PagosList(i).Id = PagoViejo.Id
            PagosList(i).Impuestos = PagoViejo.Impuestos
            PagosList(i).IsGenerated = PagoViejo.IsGenerated
            PagosList(i).MonedaP = PagoViejo.MonedaP
            ' The new payment already holds the entry's earlier documents with what they pay, so its
            ' Monto is the entry's whole amount, formatted with the current culture.
            PagosList(i).Monto = CStr(CDbl(PagoViejo.Monto))
            PagosList(i).NomBancoOrdExt = PagoViejo.NomBancoOrdExt
            PagosList(i).NumOperacion = PagoViejo.NumOperacion
            PagosList(i).OperacionId = PagoViejo.OperacionId
            PagosList(i).RFC = PagoViejo.RFC
            PagosList(i).RfcEmisorCtaBen = PagoViejo.RfcEmisorCtaBen
            PagosList(i).RfcEmisorCtaOrd = PagoViejo.RfcEmisorCtaOrd
            PagosList(i).SelloPago = PagoViejo.SelloPago
            PagosList(i).TipoCadPago = PagoViejo.TipoCadPago
            PagosList(i).TipoCambioP = PagoViejo.TipoCambioP
            PagosList(i).TotalPropina = PagoViejo.TotalPropina
            PagosList(i).Documentos.Clear()
            PagosList(i).Documentos = PagoViejo.Documentos

            ' The description is replaced at the same index, keeping plistDescripPago aligned with
            ' PagosList.
            plistDescripPago(i) = infoDescPago
            ' i + 1 turns the list index back into the complement Id (index 1 gives Id 2), so only
            ' that complement's document rows are compared and extended.
            GuardarCopDocRel(PagoViejo, CStr(i + 1))
            AgregarFilaCuentaPagoConDatosDtComplementos(PagoViejo)
            ' Selections are cleared only after the grid cells are written, since that step looks
            ' up the checked complement.
            GridViewPago.ClearSelection()
            GridViewDocRel.ClearSelection()

        End If

    End Sub

    Private Sub BtnFiltrar_Click(sender As Object, e As EventArgs) Handles BtnFiltrar.Click

        ' bEnableEvents guards against re-entry: it is cleared here and restored in Finally, which
        ' also runs on the early Returns for an invalid year or month.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormDescription(SysMessages.WaitGetCfdis)

                Dim ComprobanteBAL = New CLS_ComprobanteBAL

                Dim anio As Integer = Convert.ToInt32(SeDate.Value)
                ' SetNumeroMes returns an Integer that is stored in a String and converted back
                ' with CDbl below; an unknown month name gives 0 and is rejected.
                Dim mes As String = Me.SetNumeroMes(teMes.Text)

                ' Years up to 2008 are refused; for example 2008 shows the invalid-year message
                ' and loads nothing.
                If anio <= 2008 Then
                    MessageBox.Show(SysMessages.ErrMsgInvalidYear, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                If CDbl(mes) <= 0 Then
                    MessageBox.Show(SysMessages.ErrMsgInvalidMonth, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If

                ' Validar la facturación de todos
                'Consulta el proyecto actual para saber en cual cliente se consulta

                If gGeneralConfig Is Nothing Then
                    ' Configuration is loaded once into the shared variable;
                    ' FindProjectSinfGuardata below reads it.
                    gGeneralConfig = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
                End If

                Dim hasProject = New CLS_ProjectInfo
                ' A non-empty result is the database name of the configured SINF project from the
                ' locally stored project list; only when it is empty is the project looked up
                ' through the system and then the license service.
                Dim sinfGuardata As String = FindProjectSinfGuardata("SINF")

                If String.IsNullOrWhiteSpace(sinfGuardata) Then
                    ' An unset SINF project id falls back to the configured project code and is
                    ' written into the shared configuration.
                    If gGeneralConfig.IdSINFProject = 0 Then gGeneralConfig.IdSINFProject = CType(CONFIG.ProjectCode, Integer)

                    ' Obtener los detalles del proyecto que esta siendo facturado
                    Dim chkNet = New CLS_LicenseServiceProxy
                    chkNet.LicenseServiceActive()
                    ' The local system is asked first; the license service is queried only when
                    ' that returns Nothing.
                    hasProject = (New CLS_Project()).GetProjectFromSys(gGeneralConfig.IdSINFProject)

                    If hasProject Is Nothing Then
                        hasProject = chkNet.GetProject(gGeneralConfig.IdSINFProject)
                    End If
                End If


                Dim cfdis As DataTable
                ' Two tests pick the query: whether an operation filter is set, and whether the
                ' configured version is CFDI. For CFDI the ...Table33 query gets the project's
                ' database when a project with a positive Id was found, otherwise the SINF
                ' database name, and with neither the query without a database argument is used.
                If String.IsNullOrEmpty(Incluir_Operacion.Trim()) Then
                    If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.CFDI Then

                        If hasProject IsNot Nothing AndAlso hasProject.Id > 0 Then
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosTable33(anio, mes, hasProject.EbookDatabase)
                        ElseIf Not String.IsNullOrWhiteSpace(sinfGuardata) Then
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosTable33(anio, mes, sinfGuardata)
                        Else
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosTable(anio, mes)
                        End If

                    Else
                        cfdis = ComprobanteBAL.GetComprobantesEmitidosTable(anio, mes)

                    End If
                Else
                    If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.CFDI Then

                        If hasProject IsNot Nothing AndAlso hasProject.Id > 0 Then
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosWithOperationTable33(anio, mes, Incluir_Operacion, FolioOperacion, hasProject.EbookDatabase)
                        ElseIf Not String.IsNullOrWhiteSpace(sinfGuardata) Then
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosWithOperationTable33(anio, mes, Incluir_Operacion, FolioOperacion, sinfGuardata)
                        Else
                            cfdis = ComprobanteBAL.GetComprobantesEmitidosWithOperationTable(anio, mes, Incluir_Operacion)
                        End If

                    Else
                        cfdis = ComprobanteBAL.GetComprobantesEmitidosWithOperationTable(anio, mes, Incluir_Operacion)

                    End If


                End If

                ' A Nothing result leaves the previous grid contents in place.
                If Not cfdis Is Nothing Then


                    ' Invoices whose Serie equals any series returned by GetSeriesPAG are dropped
                    ' from the list. Rows are gathered first and removed afterwards because
                    ' removing rows while enumerating the same collection throws.
                    Dim bSeries As DataTable = (New CLS_SerieBAL).GetSeriesPAG()
                    Dim todelete As New List(Of DataRow)()
                    Dim todeleteNoTimbrados As New List(Of DataRow)()

                    For Each cfdi As DataRow In cfdis.Rows
                        For Each sat As DataRow In bSeries.Rows
                            'if the serie is Ok
                            If cfdi.Item("Serie").ToString() = sat.Item("Serie").ToString() Then
                                todelete.Add(cfdi)
                            End If
                        Next
                    Next

                    For Each row As DataRow In todelete
                        cfdis.Rows.Remove(row)
                    Next

                    For Each cfdi As DataRow In cfdis.Rows
                        ' Rows with a Total of zero are removed too, in a second pass for the same
                        ' reason.
                        If cfdi.Item("Total") = 0 Then
                            todeleteNoTimbrados.Add(cfdi)
                        End If
                    Next

                    For Each row As DataRow In todeleteNoTimbrados
                        cfdis.Rows.Remove(row)
                    Next

                    GridControl2.DataSource = cfdis

                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al intentar consultar los comprobantes : {0}", ex.Message))
            Finally
                ' Reloading replaces the invoice rows, so any checks made on the old rows are
                ' cleared.
                GridViewPago.ClearSelection()
                SetProgramMessage(String.Empty)
                If (SplashScreenManager1.IsSplashFormVisible) Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub bsiAgregar_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        Try

            Dim PagoInfo As CLS_Pago
            Dim PagoTemp As CLS_Pago

            ' The checks run in this order: exactly one complement checked, no checked invoice
            ' already paid off in a stored payment, and at least one complement row. Any failed
            ' check further down throws, the Catch shows its message, and nothing is added to
            ' PagosList.
            If GridViewDocRel.SelectedCount = 1 Then

                If SelectedDocRelValid(PagosList) Then

                    If DtComplementos.Rows.Count > 0 Then

                        If GridViewDocRel.SelectedCount > 0 Then

                            ' Loads the operation behind each checked invoice; a negative Total
                            ' among them throws before any wait form is shown.
                            OperacionesPagos = GetOperacionesPago()

                            If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                            SplashScreenManager1.SetWaitFormDescription(SysMessages.WaitSavingCfdiData)

                            If gGeneralConfig Is Nothing Then
                                gGeneralConfig = (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
                            End If

                            If gGeneralConfig IsNot Nothing Then
                                ' The accounting connection string is loaded once and reused by
                                ' the balance queries below.
                                If String.IsNullOrEmpty(gSinfConnectionString) Then GetSinfConnectionString()
                            Else
                                Throw New Exception("El archivo de configuración no ha propiedad colgante!")
                            End If


                            SplashScreenManager1.SetWaitFormDescription("Espere un momento por favor... ")

                            Dim PagoBAL = New CLS_RecepcionPagos With {
                                    .SplashScreenManager1 = SplashScreenManager1,
                                    .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
                            }

                            Dim clientBAL = New Client

                            ' Each operation must pass three checks, and the first failure stops
                            ' the add. The receptor RFC must map to a client with an accounting
                            ' account, the invoice must have a receivables folio other than empty
                            ' or "--", and its receivables balance must be above zero.
                            For c = 0 To OperacionesPagos.Count - 1

                                Dim CteCliente As CLS_ClientInfo = clientBAL.GetClient(OperacionesPagos(c).Receptor.Rfc)

                                If CteCliente Is Nothing OrElse String.IsNullOrEmpty(CteCliente.CveCtaContable) Then
                                    Throw New Exception(String.Format("Verifique la configuración del cliente número: {0} ", OperacionesPagos(c).Receptor.Rfc))
                                End If

                                Dim saldo As Double

                                ' The balance is read from the accounting database by the client's
                                ' account and the invoice's folio number.
                                saldo = Convert.ToDouble((New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}).GetSaldoFactura(CteCliente.CveCtaContable, OperacionesPagos(c).FolioNumber))

                                If String.IsNullOrEmpty(OperacionesPagos(c).cxcFolioPoliza) OrElse OperacionesPagos(c).cxcFolioPoliza = "--" Then 'envio de complementos y facturas
                                    Throw New Exception(String.Format("Verifique la factura :  {0} no está afectando a cuentas por cobrar.", OperacionesPagos(c).FolioNumber))
                                End If

                                If Not saldo > 0 Then
                                    Throw New Exception("Verifique el saldo de la factura ya se encuentra saldada en Cuentas por cobrar.")
                                End If

                            Next

                            PagoTemp = New CLS_Pago()

                            If GridViewDocRel.SelectedCount > 0 Then
                                ' The checked complement's Id decides which payment is built; Id n
                                ' maps to PagosList index n - 1.
                                idPagoEncabezado = TryCast(GridViewDocRel.GetSelectedRow(0), DataRowView)("Id")
                            Else
                                MessageBox.Show(SysMessages.SelectCompPayments, SysMessages.WarningTitle, MessageBoxButtons.OK)
                            End If

                            ' Example: Id 1 with one stored payment takes PagosList(0) as the base
                            ' to extend; Id 2 with one stored payment gives Nothing, so a new
                            ' payment is appended at index 1.
                            If PagosList.Count > 0 Then
                                If PagosList.Count >= idPagoEncabezado Then
                                    PagoTemp = PagosList(idPagoEncabezado - 1)
                                Else
                                    PagoTemp = Nothing
                                End If
                            Else
                                PagoTemp = Nothing
                            End If


                            PagoInfo = New CLS_Pago


                            If OperacionesPagos IsNot Nothing AndAlso OperacionesPagos.Count >= 0 Then

                                ' infoDescPago is emptied before the call; whatever it holds
                                ' afterwards is what gets stored for this payment in
                                ' plistDescripPago.
                                infoDescPago = String.Empty
                                PagoInfo = PagoBAL.GenerarPagoMulti(OperacionesPagos, PagoTemp, PagosList, infoDescPago, String.Empty, False, Nothing)

                                ' A stored base payment means an update, which takes effect only
                                ' when the document count differs (see UpdateComplementoPago); no
                                ' base means the result is appended.
                                If PagoTemp IsNot Nothing Then
                                    If PagoInfo IsNot Nothing Then

                                        UpdateComplementoPago(PagoTemp, PagoInfo, idPagoEncabezado - 1)

                                    End If
                                Else
                                    If PagoInfo IsNot Nothing Then

                                        ' The new payment and its description are appended
                                        ' together so both lists keep the same index. Its
                                        ' documents are then added under the complement Id, and
                                        ' its fields are written to the grid before the selections
                                        ' are cleared.
                                        PagosList.Add(PagoInfo)
                                        plistDescripPago.Add(infoDescPago)
                                        GuardarCopDocRel(PagoInfo, CStr(idPagoEncabezado))
                                        AgregarFilaCuentaPagoConDatosDtComplementos(PagoInfo)

                                        GridViewPago.ClearSelection()
                                        GridViewDocRel.ClearSelection()

                                    End If

                                End If

                                bEnableEvents = True
                                If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                            End If

                        Else
                            MessageBox.Show(SysMessages.WarningSelectInvoices, SysMessages.WarningTitle, MessageBoxButtons.OK)
                        End If
                    Else
                        MessageBox.Show(SysMessages.SelectCompPayments, SysMessages.WarningTitle, MessageBoxButtons.OK)
                    End If

                Else
                    MessageBox.Show(SysMessages.ErrMsgNotDocRel, "Error", MessageBoxButtons.OK)
                End If

            Else
                MessageBox.Show(SysMessages.RowSelectMsg)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK)
        Finally

            ' The Finally closes the wait form whichever branch or exception ended the add.
            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
        End Try

    End Sub

    Private Sub bsiCrearComplementos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bsiFacturar.ItemClick

        ' All stored payments become one document. Receptor, address, residence and tax id come
        ' from the first operation of the last add, and the description used is that of the
        ' complement checked at that add.
        If DtComplementos.Rows.Count > 0 Then 'Existe más de un pago
            If DtDocRelacionados.Rows.Count > 0 Then 'Existen facturas relacionadas
                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                ' The description is split on commas: part 0 fills ResidenciaFiscal and part 1
                ' fills NumRegIdTrib, each only when the operation's own value is empty.
                Dim cadenas() As String = plistDescripPago(idPagoEncabezado - 1).Split(","c)

                If String.IsNullOrEmpty(OperacionesPagos(0).ResidenciaFiscal) Then
                    OperacionesPagos(0).ResidenciaFiscal = If(cadenas(0) IsNot Nothing, cadenas(0), String.Empty)
                End If

                If String.IsNullOrEmpty(OperacionesPagos(0).NumRegIdTrib) Then
                    OperacionesPagos(0).NumRegIdTrib = If(cadenas(1) IsNot Nothing, cadenas(1), String.Empty)
                End If

                OperacionPago = RecepcionPagosBAL.CreateOperacionPago(OperacionesPagos(0).ExpedidoEn.CodigoPostal, OperacionesPagos(0).Receptor.Rfc, OperacionesPagos(0).Receptor.RazonSocial, OperacionesPagos(0).ResidenciaFiscal, OperacionesPagos(0).NumRegIdTrib, String.Empty, String.Empty, Nothing, String.Empty)
                SplashScreenManager1.SetWaitFormDescription(SysMessages.CreatingOperation)

                ' The document is built from every payment in PagosList, not only the checked
                ' complement.
                Dim NuevoCfd As CLS_ComprobanteInfo = RecepcionPagosBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, RecepcionPagosBAL.ConvertPagotoCFDPago(PagosList), Nothing, Nothing)

                ' An accounting entry is generated here only when no accounting process is
                ' configured (id 0); its folio is stored on the operation and shown in the final
                ' message.
                If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                    SplashScreenManager1.SetWaitFormDescription(SysMessages.SaveAccountingData)
                    OperacionPago.cxcFolioPoliza = RecepcionPagosBAL.GenerarPolizaPagoMulti(PagosList, False, 0, Nothing)
                End If

                SplashScreenManager1.SetWaitFormDescription(SysMessages.PadByOperation)
                ' Only the first payment gets the operation id before saving; every payment is
                ' linked to the new document afterwards through UpdatePagoGen.
                PagosList(0).OperacionId = OperacionPago.Id
                RecepcionPagosBAL.SaveMulti(PagosList)

                Dim bOperaciones = New CLS_OperacionBAL
                ' The operation takes its id and book id from the new document before it is saved,
                ' so UpdatePagoGen below receives the ids of the document's operation.
                OperacionPago.Id = NuevoCfd.OperationId
                OperacionPago.BookId = NuevoCfd.OperationBookId
                bOperaciones.Save(OperacionPago)

                If NuevoCfd IsNot Nothing Then
                    For Each Pago In PagosList
                        RecepcionPagosBAL.UpdatePagoGen(Pago.Id, NuevoCfd.Id, NuevoCfd.ComprobanteBookId, OperacionPago.Id)
                    Next
                End If

                ' The document is shown as "serie - number"; for example, serie P and number 15
                ' give "P - 15".
                Dim CfdNomenclature As String = IIf(OperacionPago IsNot Nothing, String.Format("{0} - {1}", OperacionPago.FolioSerie, OperacionPago.FolioNumber), String.Empty)

                MessageBox.Show(String.Format(SysMessages.WarningRecepcionPagoEmitted, OperacionPago.cxcFolioPoliza, CfdNomenclature), SysMessages.InfoTitle, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

                If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                Me.Close()
            Else
                MessageBox.Show(SysMessages.SelectCompDocRel, "Descripcion", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show(SysMessages.NotCompPayments, "Aviso", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub btnCreateExcel_Click(sender As Object, e As EventArgs) Handles btnCreateExcel.Click

    End Sub

    Private Sub btnEliminate_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        Dim numDoc As Integer = 0
        Dim id As Integer = 0
        Dim mensaje As String = String.Empty
        Dim flgrow As Boolean = False
        Dim rowsToDelete As New List(Of DataRow)()
        Dim changerows As New List(Of CLS_DoctoRelacionado)()

        ' With exactly one complement checked and the deletion confirmed, that complement, its
        ' payment and its document rows are removed, and later complements paying the same
        ' invoices are adjusted. Otherwise the only action is clearing everything when all rows
        ' are checked.
        If GridViewDocRel IsNot Nothing AndAlso GridViewDocRel.SelectedCount = 1 Then
            numDoc = CType(GridViewDocRel.GetSelectedRow(0), DataRowView).Row.Item("Id").ToString
            mensaje = String.Format("¿Desea eliminar el {0}?", CType(GridViewDocRel.GetSelectedRow(0), DataRowView).Row.Item("Descripcion").ToString)

            If System.Windows.Forms.DialogResult.OK = MessageBox.Show(mensaje, SysMessages.WarningTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) Then

                ' Table rows are removed by the grid row index i, so this relies on GridView2
                ' showing DtComplementos in table order; PagosList is trimmed at the same index.
                For i = 0 To GridView2.DataRowCount - 1

                    If GridView2.GetRowCellValue(i, "Id") = numDoc Then

                        DtComplementos.Rows.RemoveAt(i)

                        If PagosList.Count > i Then
                            PagosList.RemoveAt(i)
                        End If

                        ' Each removed document row is kept as a snapshot of its id, partial
                        ' number and amounts, so later payments can be adjusted after the rows are
                        ' gone.
                        For Each row As DataRow In DtDocRelacionados.Rows
                            If row.Item("Id") = numDoc Then
                                rowsToDelete.Add(row)

                                Dim docRl As New CLS_DoctoRelacionado
                                docRl.IdDocumento = row("IdDocumento")
                                docRl.NumParcialidad = row("NumParcialidad")
                                docRl.ImpSaldoAnt = row("ImpSaldoAnt")
                                docRl.ImpPagado = row("ImpPagado")
                                docRl.ImpSaldoInsoluto = row("ImpSaldoInsoluto")
                                changerows.Add(docRl)

                            End If
                        Next

                        ' Removal happens after the scan because deleting from Rows inside its For
                        ' Each would throw.
                        For indx = 0 To rowsToDelete.Count - 1
                            DtDocRelacionados.Rows.Remove(rowsToDelete(indx))
                        Next

                        flgrow = True
                        GridViewDocRel.ClearSelection()
                        ' After RemoveAt, index i in PagosList refers to the payment that followed
                        ' the deleted one.
                        id = i

                    End If
                Next
            End If

            ' Every later complement paying the same invoice moves back one partial number and
            ' gets the deleted amount added back to its balances. Example: an invoice of 1000 is
            ' paid 300 in complement 1 (partial 1, 1000 to 700) and 200 in complement 2 (partial
            ' 2, 700 to 500). Deleting complement 1 leaves complement 2 as partial 1, 1000 to 800.
            If flgrow AndAlso PagosList IsNot Nothing AndAlso PagosList.Count > 0 Then
                Dim idm As Integer = 0
                For Each doc As CLS_DoctoRelacionado In changerows

                    ' For each snapshot, idm restarts at the payment after the deleted one and
                    ' advances once per matching row, so matching rows are expected in complement
                    ' order, one per later payment.
                    idm = id

                    For Each row As DataRow In DtDocRelacionados.Rows

                        ' Ids are strings compared numerically through late binding, so "10"
                        ' counts as greater than 9.
                        If row.Item("Id") > numDoc AndAlso row.Item("IdDocumento") = doc.IdDocumento Then

                            row.Item("NumParcialidad") -= 1
                            row.Item("ImpSaldoAnt") = CDbl(row.Item("ImpSaldoAnt")) + CDbl(doc.ImpPagado)
                            row.Item("ImpSaldoInsoluto") = CDbl(row.Item("ImpSaldoInsoluto")) + CDbl(doc.ImpPagado)

                            ' The matching document inside the payment object is updated too,
                            ' keeping PagosList in step with the grid rows.
                            For j = 0 To PagosList(idm).Documentos.Count - 1

                                If PagosList(idm).Documentos(j).IdDocumento = doc.IdDocumento Then
                                    PagosList(idm).Documentos(j).NumParcialidad = CInt(row.Item("NumParcialidad"))
                                    PagosList(idm).Documentos(j).ImpSaldoAnt = CDbl(row.Item("ImpSaldoAnt"))
                                    PagosList(idm).Documentos(j).ImpSaldoInsoluto = CDbl(row.Item("ImpSaldoInsoluto"))
                                    Exit For
                                End If
                            Next
                            idm = idm + 1
                        End If

                    Next
                Next

            End If

            ' Refreshes the master grid so removed and adjusted rows show; the method returns here
            ' whether or not the user confirmed.
            GridControl4.RefreshDataSource()
            Return
        End If

        ' This is reached only when not exactly one complement is checked. If every row is
        ' checked, all complements, documents and payments are cleared; with zero rows and zero
        ' checks the test also holds and there is nothing to clear.
        If GridViewDocRel.IsSelectedAll = True Or GridView2.RowCount = GridViewDocRel.SelectedCount Then

            DtComplementos.Rows.Clear()
            DtDocRelacionados.Rows.Clear()
            PagosList.Clear()
            GridViewPago.ClearSelection()
            GridViewDocRel.ClearSelection()

        Else

            MessageBox.Show(SysMessages.RowSelectMsg)

        End If

    End Sub

    ''' <summary>
    ''' Maps a Spanish month name, case-insensitively, to 1–12; "02-febrero" is also accepted, and
    ''' any other text, including English names, gives 0, which the filter rejects.
    ''' </summary>
    Private Function SetNumeroMes(mes As String) As Integer

        Select Case mes.ToLower

            Case "enero"
                Return 1
            Case "febrero", "02-febrero"
                Return 2
            Case "marzo"
                Return 3
            Case "abril"
                Return 4
            Case "mayo"
                Return 5
            Case "junio"
                Return 6
            Case "julio"
                Return 7
            Case "agosto"
                Return 8
            Case "septiembre"
                Return 9
            Case "octubre"
                Return 10
            Case "noviembre"
                Return 11
            Case "diciembre"
                Return 12
            Case Else
                Return 0

        End Select
    End Function

    Private Function GetOperacionesPago() As List(Of CLS_OperacionInfo)

        Dim bSerie = New CLS_SerieBAL
        Dim bComprobante = New CLS_ComprobanteBAL
        Dim bOperaciones = New CLS_OperacionBAL
        Dim listOperaciones As New List(Of CLS_OperacionInfo)

        ' Checked invoice rows are walked in selection order, and a negative Total stops
        ' everything with an exception. Otherwise the serie, the stored invoice (by id and book
        ' id) and then its operation (by the invoice's operation book id and id) are loaded,
        ' giving one operation per checked invoice.
        For i = 0 To GridViewPago.SelectedCount - 1
            If CDbl(TryCast(GridViewPago.GetSelectedRow(i), DataRowView)("Total")) < 0 Then
                listOperaciones.Clear()
                Throw New Exception("Verifique los datos, hay montos incorrectos.")
            End If

            Dim ComprobanteId As Integer = TryCast(GridViewPago.GetSelectedRow(i), DataRowView)("ComprobanteId")
            Dim ComprobanteCommonBookId As Integer = TryCast(GridViewPago.GetSelectedRow(i), DataRowView)("ComprobanteBookId")
            Dim Serie As String = TryCast(GridViewPago.GetSelectedRow(i), DataRowView)("Serie").ToString()

            Dim serieInfo As New CLS_SerieInfo
            Dim comprobanteInfo As New CLS_ComprobanteInfo
            serieInfo = bSerie.GetSeriesBySerie(Serie)
            comprobanteInfo.Id = ComprobanteId
            comprobanteInfo.ComprobanteBookId = ComprobanteCommonBookId
            comprobanteInfo = bComprobante.GetComprobante(comprobanteInfo)
            listOperaciones.Add(bOperaciones.GetOperacionByComprobante(serieInfo, comprobanteInfo.OperationBookId, comprobanteInfo.OperationId))
        Next

        Return listOperaciones
    End Function

    Public Function FindProjectSinfGuardata(Proyecto As String) As String
        Try

            ' SINF returns the matching project's database name, and GUARDATA returns a connection
            ' string built from its server, user, password and database. Projects match on the
            ' configured id, or on the configured project code when that id is 0. The loop does
            ' not stop at a match, so the last match wins; no match, an empty list, another key or
            ' any exception gives Nothing.
            Dim ProjectList As List(Of CLS_ProjectInfo) = (New CLS_Project).DeserializeProjects()

            If Not ProjectList Is Nothing AndAlso ProjectList.Count > 0 Then


                Select Case Proyecto
                    Case "SINF"
                        Dim projeinfo As CLS_ProjectInfo
                        For Each projeinfo In ProjectList
                            If gGeneralConfig.IdSINFProject = 0 Then
                                If projeinfo.Id = CType(CONFIG.ProjectCode, Double) Then
                                    FindProjectSinfGuardata = projeinfo.EbookDatabase
                                End If
                            Else
                                If projeinfo.Id = gGeneralConfig.IdSINFProject Then
                                    FindProjectSinfGuardata = projeinfo.EbookDatabase
                                End If
                            End If
                        Next
                    Case "GUARDATA"
                        For Each pi As CLS_ProjectInfo In ProjectList
                            If gGeneralConfig.IdGuardataProject = 0 Then
                                If pi.Id = CType(CONFIG.ProjectCode, Double) Then
                                    FindProjectSinfGuardata = SqlHelper.BuildSQLConnectionString(pi.EbookServer, pi.EbookUser, pi.EbookPassword, pi.EbookDatabase)
                                End If
                            Else
                                If pi.Id = gGeneralConfig.IdGuardataProject Then
                                    FindProjectSinfGuardata = SqlHelper.BuildSQLConnectionString(pi.EbookServer, pi.EbookUser, pi.EbookPassword, pi.EbookDatabase)
                                End If
                            End If
                        Next

                End Select

            End If

        Catch ex As Exception
        End Try

    End Function


    Private Function SelectedDocRelValid(ByVal ListaPagos As List(Of CLS_Pago)) As Boolean

        Dim ReturnResult As Boolean = False
        Dim i As Integer
        Dim DocRelId As String = String.Empty

        ' Returns True when no payments are stored yet. Otherwise it returns False as soon as a
        ' checked invoice appears in a stored payment with ImpSaldoInsoluto of zero or less,
        ' meaning it was already paid off, and any other comparison sets True. With stored
        ' payments but no checked invoice, nothing is compared and the result stays False.
        If Not ListaPagos Is Nothing AndAlso ListaPagos.Count > 0 Then

            ' Iterar en la lista de pagos
            For Each Pagoinfo As CLS_Pago In ListaPagos

                ' Recorrer el grid de comprobantes para saber cuales estan seleccionados.
                If Not GridViewPago Is Nothing AndAlso GridViewPago.SelectedCount >= 1 Then

                    For i = 0 To GridViewPago.SelectedCount - 1

                        DocRelId = CType(GridViewPago.GetSelectedRow(i), DataRowView).Row.Item("IdDocumento").ToString

                        ' Recorrer los dorelinfo buscando el que esta seleccionado.
                        For Each dorelinfo As CLS_DoctoRelacionado In Pagoinfo.Documentos

                            If DocRelId = dorelinfo.IdDocumento Then

                                If dorelinfo.ImpSaldoInsoluto > 0 Then
                                    ReturnResult = True
                                Else
                                    Return False

                                End If

                            Else

                                ReturnResult = True

                            End If

                        Next

                    Next

                End If

            Next
        Else

            ReturnResult = True

        End If

        Return ReturnResult

    End Function


    Private Sub GuardarCopDocRel(Pago As CLS_Pago, idPago As String)

        ' On the first call both tables join objDataset, related by Id without constraints, so the
        ' grid can show document rows as details under each complement. keyPago then prevents
        ' adding them again, which the DataSet would refuse for a table it already holds.
        If keyPago = 0 Then

            objDataset.Tables.Add(DtComplementos)
            objDataset.Tables.Add(DtDocRelacionados)

            Dim dtRelacion = New DataRelation("relPaymentsDoctoRelated", DtComplementos.Columns("Id"), DtDocRelacionados.Columns("Id"), False)
            objDataset.Relations.Add(dtRelacion)
            keyPago += 1

        End If


        ' Id is a string column, so the filter quotes the value, for example Id = '2'.
        Dim filasHijas As DataRow() = DtDocRelacionados.Select(String.Format("Id = '{0}'", idPago))

        If Not filasHijas Is Nothing AndAlso filasHijas.Length > 0 Then

            Dim flgExiste As Boolean = False
            Dim itemView As New CLS_DoctoRelacionado

            ' Only documents not yet listed under this complement are added: flgExiste ends False
            ' when a matching row is found and True when none match. For example, with existing
            ' rows A and B, document C is added while A and B are skipped.
            For Each dr As CLS_DoctoRelacionado In Pago.Documentos

                For Each fh As DataRow In filasHijas

                    If fh.Item("IdDocumento").ToString.Trim() = dr.IdDocumento Then

                        flgExiste = False
                        Exit For
                    Else

                        flgExiste = True

                        'Guardar una instancia del objeto a insertar en el grid 
                        itemView = dr

                    End If

                Next
                'Si no existe entonces guardarlo al grid sin duplicados
                If flgExiste Then

                    AgregarFilaDtDocRelacionados(itemView, idPago)
                    ' These names make objDataset.Tables("CuentasPagos") resolve to
                    ' DtComplementos, which becomes the grid's master source.
                    DtComplementos.TableName = "CuentasPagos"
                    DtDocRelacionados.TableName = "relPaymentsDoctoRelated"
                    GridControl4.DataSource = objDataset.Tables("CuentasPagos")

                End If
            Next
        Else
            ' A complement with no document rows yet gets every document of the payment.
            For Each item As CLS_DoctoRelacionado In Pago.Documentos
                AgregarFilaDtDocRelacionados(item, idPago)
                DtComplementos.TableName = "CuentasPagos"
                DtDocRelacionados.TableName = "relPaymentsDoctoRelated"
                GridControl4.DataSource = objDataset.Tables("CuentasPagos")
            Next
        End If

        GridControl4.RefreshDataSource()

    End Sub


#End Region

End Class
