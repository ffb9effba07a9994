' Implements the refacturación of xFEC540011 for one selected grid row from an earlier period. It
' validates the stored CFDI, cancels it through hcCFDIs.Cancel, optionally synchronizes that
' cancellation with Guardata and posts it, then calls CopyOperationRefacturacion and stamps a
' replacement dated now, with an optional related credit note. The order is fixed: checks on
' selection, month, version and totals come first. The cancellation comes before the copy, and the
' integer returned by the copy drives loading the new operation. Shared state is the bEnableEvents
' re-entry guard, the gvOperaciones selection and MOD_General.gGeneralConfig, whose
' idCxCProcesoDeContabilizacion value picks the ContabilizaBAL or ContabilizaSMBAL posting path.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Procesos
Imports LORVAVEX.MINETRA.CoreFoundation.Facturak.Entities
Imports LORVAVEX.MINETRA.CoreFoundation.Scheme1.Entities
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.PROCNASA.DataAccess
Imports cl = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Constantes
Imports clMinetra = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.ConstantesMinetra
Imports eCFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion
Imports ContabilizaBAL = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.CLS_ContabilizaBAL
Imports ContabilizaSMBAL = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL

Partial Public Class xFEC540011
    Inherits eBookGeneralRibbonForm

#Region "Refacturar para meses anteriores"

    ''' <summary>
    ''' Runs the whole process for the one selected row. Any exception that escapes the steps below
    ''' is shown in a plain message box by the outer Catch. The Finally block clears the status
    ''' text, closes the wait form if it is open, restores the cursor and sets bEnableEvents back to
    ''' True, and it also runs after every Exit Sub inside the Try.
    ''' </summary>
    Private Sub pRefacturacionMesesAnteriores(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnRefacturar.ItemClick

        ' bEnableEvents acts as a re-entry guard: while the process runs it is False, so a second
        ' click on btnRefacturar does nothing instead of starting a parallel cancellation. When
        ' the flag is already False on entry, the handler leaves without touching the cursor or
        ' the flag.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            ' dFechaAntes receives the invoice date of the stored comprobante and is passed to
            ' CopyOperationRefacturacion, so the copy gets the original date while the new
            ' document is dated now.
            Dim dFechaAntes As Date = Date.MinValue

            ' mes and ano start at the system month and year, but both are overwritten from the
            ' project variables before the date check uses them.
            Dim mes As Integer = Now.Month

            Dim ano As Integer = Now.Year

            ' idCxC and bPasoDocument live outside all loops. Once a detail line is found whose
            ' product has no accounting account, bPasoDocument stays False for the rest of the run
            ' and idCxC keeps the last such product id. Both the CFDI creation and the final
            ' summary depend on this flag.
            Dim idCxC As String = String.Empty

            Dim bPasoDocument As Boolean = True

            ' _CanceDisplayMessage is set when the new invoice date falls before the first day of
            ' the process month. Its only other effect is to change which status text the final
            ' summary uses.
            Dim _CanceDisplayMessage As Boolean = False

            Dim iQtySelected As Integer = 0

            Dim bCanceloTodos As Boolean = False

            ' bseCancelo keeps the return value of hcCFDIs.Cancel and gates posting of the
            ' cancellation. The Guardata sync instead asks hcCFDIs.GetSeCancelo, so these two
            ' steps are gated by separate results.
            Dim bseCancelo As Boolean = False

            ' saved starts at zero because VB initializes Integer locals. It becomes 1 only after
            ' a new CFDI or its credit note is created, and both posting of the new invoice and
            ' the final summary require it.
            Dim saved As Integer

            ' serieInfo is replaced by the series looked up from the row's serie code. It then
            ' serves the type checks, the posting calls and the loading of the operation to
            ' reissue.
            Dim serieInfo As CLS_SerieInfo = New CLS_SerieInfo()
            Dim objSerieBal As New CLS_SerieBAL()
            Dim operacionBal As New CLS_OperacionBAL()
            Dim clienteBal As New Client()

            Try

                ' dtf is the date format of the culture named by Constantes.CULTURAL_ES_MX. The
                ' month name it gives is title-cased with the current culture's rules, so a
                ' lowercase name comes out with a capital first letter, and MesActual feeds the
                ' prompt and the current-month message.
                Dim dtf = New System.Globalization.CultureInfo(Constantes.CULTURAL_ES_MX, False).DateTimeFormat
                Dim MesActual As String = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(dtf.GetMonthName(DateAndTime.Month(DateAndTime.Now)))

                ' The confirmation comes before any check or wait form. Cancel leaves through Exit
                ' Sub, and the Finally block still restores the cursor and the guard.
                If (MessageBox.Show(String.Format("Estas Seguro(a) de refacturar estas operaciones." + Constantes.cCRLF +
                                   "Se generarán las Facturas y Notas de Crédito, las cuales se asignaron en el mes {0}", ConstantesMinetra.Facturacion, MesActual),
                        Constantes.APLICACION,
                        MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel) Then
                    Exit Sub
                End If

                ' ShowWaitForm is called only when the form is not already visible, and Finally
                ' closes it under the same visibility test.
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_INICIANDO_PROCESO)

                MyBase.SetProgramMessage("Iniciando Proceso....")

                ' With no row selected the process stops with a message. With more than one, it
                ' stops and clears the selection, so the user must pick again. After these checks
                ' iQtySelected is always 1, so each loop below runs exactly once, and
                ' GetSelectedRow(0) and GetSelectedRow(iRowHandle) read the same row.
                If Me.gvOperaciones.SelectedCount = 0 Then
                    MessageBox.Show("No ha seleccionado ningún comprobante", cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If Me.gvOperaciones.SelectedCount > 1 Then
                    MessageBox.Show(String.Format("Solo puede refacturar un operación por cliente a la vez", ConstantesMinetra.Facturacion), cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.gvOperaciones.ClearSelection()
                    Exit Sub
                End If

                iQtySelected = gvOperaciones.SelectedCount

                ' Only earlier periods pass. If the current month is 6 and tePeriodo is the
                ' current year, a teMes value of 6 or more stops the process, while teMes 5
                ' passes. Any month passes when tePeriodo holds an earlier year. The current month
                ' must go through the normal stamping path.
                If ConvierteAEntero(Me.teMes.Text) >= Month(Now()) And Convert.ToInt32(Me.tePeriodo.Value) = Year(Now()) Then
                    MessageBox.Show(String.Format("Para el mes actual se debe de timbrar por el boton {0}", MesActual), cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_INICIANDO_PROCESO)
                MyBase.SetProgramMessage(Constantes.MSG_ESPERE_UN_MOMENTO)

                ' comprobante is first filled with the row's id and book id, then replaced by the
                ' stored record from GetComprobante. Later it is set to Nothing and reused for the
                ' newly created CFDI.
                Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                Dim comprobanteBal As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()

                For iRowHandle As Integer = 0 To (iQtySelected - 1)

                    ' Each value comes from the DataRowView behind the selected grid row. The
                    ' totals pass through ToString and CDec, so a DBNull cell becomes an empty
                    ' string and the conversion throws; the outer Catch then reports the message
                    ' and the run ends.
                    Dim idcomprobante As Integer = TryCast(gvOperaciones.GetSelectedRow(iRowHandle), DataRowView)(MOD_General.ECMP_ID)
                    Dim idLibro As Integer = TryCast(gvOperaciones.GetSelectedRow(iRowHandle), DataRowView)(MOD_General.IMPT01_START_ID)

                    Dim vtotalfactura As Double = Convert.ToDouble(CDec(TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.ORDESIVA).ToString()))
                    Dim vtotalXML As Double = Convert.ToDouble(CDec(TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.EIMP01I).ToString()))
                    Dim RFCCliente As String = TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.EIMP02D).ToString()
                    Dim serie As String = TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.EIMP01).ToString()
                    Dim folio As String = TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.IMPT01_FLIO).ToString()
                    ' EsPrespago and EsCancelada are converted straight to Boolean. A cancelled
                    ' row stops the process later, and EsPrespago gates resending the cancellation
                    ' acknowledgement.
                    Dim EsPrespago As Boolean = TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.AF016S)
                    Dim EsCancelada As Boolean = TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.AF016C)

                    comprobante.Id = idcomprobante
                    comprobante.ComprobanteBookId = idLibro
                    comprobante = comprobanteBal.GetComprobante(comprobante)
                    dFechaAntes = comprobante.InvoiceDate

                    ' The series' OperationType is resolved to a comprobante type. Any type other
                    ' than TypeCFD.CFDI stops the whole run before anything is cancelled.
                    serieInfo = objSerieBal.GetSeriesBySerie(serie)

                    If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd <> TypeCFD.CFDI Then

                        MessageBox.Show("La serie no es de tipo CFDi", cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_VALIDANDO_RECALCULO)
                    MyBase.SetProgramMessage(Constantes.MSG_ESPERE_UN_MOMENTO)

                    ' The cancel-and-reissue sequence runs only when the global configuration is
                    ' v40 and the stored comprobante carries constVersion40. For any other
                    ' combination the row is left untouched and the handler ends without a
                    ' message.
                    If MOD_General.gGeneralConfig.CFDVersion = eCFDVersion.v40 And comprobante.Version = constVersion40 Then

                        ' A row already flagged as cancelled stops here, before hcCFDIs.Cancel is
                        ' reached.
                        If EsCancelada Then

                            MessageBox.Show("El comprobante ya se encuentra cancelado", cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Exit Sub
                        End If

                        ' Both totals are rounded to two decimals before they are compared. For
                        ' example, 100.004 and 100.00 match and the process goes on, while 100.01
                        ' against 100.00 stops and suggests a recalculation before anything is
                        ' cancelled.
                        If Math.Round(vtotalfactura, 2) <> Math.Round(vtotalXML, 2) Then

                            MessageBox.Show("El total del documento no coinside con la factura, Se sugiere recalcular", cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Exit Sub
                        End If

                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_CANCELANDO_CFDI)
                        MyBase.SetProgramMessage(Constantes.MSG_ESPERE_UN_MOMENTO_LA_SERIE_DE_LA_FACTURA_ESTA_FALTA_DE_FOLIOS)

                        ' The cancellation acts on the grid's current selection. Every later Exit
                        ' Sub leaves an already cancelled document behind; nothing below reverses
                        ' it.
                        bseCancelo = Me.hcCFDIs.Cancel(Me.gvOperaciones, Me.gcOperaciones, bCanceloTodos, True)

                        ' The Guardata sync runs only when hcCFDIs reports a cancellation, the
                        ' configuration is loaded, a Guardata project id above zero is set and
                        ' automatic sending is on.
                        If hcCFDIs.GetSeCancelo() Then

                            If MOD_General.gGeneralConfig IsNot Nothing Then

                                If _
                                    MOD_General.gGeneralConfig.IdGuardataProject > 0 AndAlso
                                    MOD_General.gGeneralConfig.IsAutomaticSending2Guardata Then

                                    SplashScreenManager1.SetWaitFormDescription("Sincronizando Documentos")

                                    Dim projectTmp As New CLS_ProjectInfo()

                                    Dim connectionString As String = Nothing

                                    ' The connection string comes first from
                                    ' FindProjectSinfGuardata. Only a blank or whitespace result
                                    ' triggers the license-service lookup below.
                                    connectionString = FindProjectSinfGuardata("Sincronizando comprobante")

                                    If String.IsNullOrWhiteSpace(connectionString) Then

                                        ' In the fallback, the license service is activated and
                                        ' the project is read from the local system, or from the
                                        ' license proxy if that returns Nothing. The project's
                                        ' Ebook server, user, password and database then build the
                                        ' SQL connection string. If both lookups return Nothing,
                                        ' reading those fields throws and the outer Catch ends the
                                        ' run.
                                        Dim licenseProxy As New CLS_LicenseServiceProxy()
                                        licenseProxy.LicenseServiceActive()
                                        projectTmp = New CLS_Project().GetProjectFromSys(MOD_General.gGeneralConfig.IdGuardataProject)
                                        If projectTmp Is Nothing Then
                                            projectTmp = licenseProxy.GetProject(MOD_General.gGeneralConfig.IdGuardataProject)
                                        End If

                                        connectionString =
                                            SqlHelper.BuildSQLConnectionString(projectTmp.EbookServer, projectTmp.EbookUser, projectTmp.EbookPassword, projectTmp.EbookDatabase)
                                    End If

                                    Dim m_BAL As CLS_Interface2Guardata
                                    Dim booksTmp As Hashtable
                                    Dim guardataCore As New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore()

                                    m_BAL = New CLS_Interface2Guardata

                                    Dim iErrors As Integer = 0
                                    ' The inner Try keeps sync failures local. Any error is shown
                                    ' under its own caption, and the refacturación continues with
                                    ' posting and reissue.
                                    Try

                                        ' StartCancelacion returns a Hashtable whose values are
                                        ' error texts. The first entry found is thrown and
                                        ' reported by the Catch below, so only one error is shown.
                                        ' An empty or Nothing table marks the row's
                                        ' ESINCRONIZADO_GUARDATA column as 1, and DoEvents lets
                                        ' the grid repaint.
                                        booksTmp = m_BAL.StartCancelacion(RFCCliente, connectionString, SplashScreenManager1, clMinetra.Facturacion, iErrors)

                                        If booksTmp IsNot Nothing AndAlso booksTmp.Keys.Count > 0 Then
                                            For Each errMsg As String In booksTmp.Keys
                                                Throw New Exception(CType(booksTmp(errMsg), String))
                                            Next
                                        Else
                                            TryCast(Me.gvOperaciones.GetSelectedRow(iRowHandle), DataRowView)(ESINCRONIZADO_GUARDATA) = 1
                                            Application.DoEvents()
                                        End If

                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message, "Error al sincronizar la información de cancelación con Guardata", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                    End Try
                                End If
                            End If

                        End If

                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_ASIGNANDO_INFORMACION)
                        MyBase.SetProgramMessage(Constantes.MSG_ASIGNANDO_INFORMACION)

                        Dim idOperacion As String = Nothing

                        If bseCancelo Then

                            ' The cancellation is posted only when automatic posting is on and the
                            ' folio maps to an operation that is neither blank nor
                            ' clMinetra.OperacionFacturacionFiscal_Evlerio. The
                            ' non-short-circuit And still compares a Nothing idOperacion without
                            ' failing, because VB string comparison treats Nothing as empty.
                            idOperacion = operacionBal.GetOperacionByFolioNumber(serieInfo, folio)

                            If gGeneralConfig.CxCContabilizaAutomatica AndAlso (Not String.IsNullOrWhiteSpace(idOperacion) And idOperacion <> clMinetra.OperacionFacturacionFiscal_Evlerio) Then

                                ' idCxCProcesoDeContabilizacion picks the posting path. A value of
                                ' 0 uses ContabilizaBAL; the Select below uses ContabilizaSMBAL
                                ' for 2 and does nothing for 1 or any other value. The folio
                                ' string is converted implicitly to Integer, so a non-numeric
                                ' folio throws and ends the run in the outer Catch.
                                If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                    Dim RetorndoDeConta As String = String.Empty
                                    Dim BoContabiliza As New ContabilizaBAL()
                                    Dim IdCliente As Integer = serieInfo.BookId

                                    Dim ConsecutivoFactura As Integer = folio

                                    ' ObtenInfoFACTURA loads the stored document by series code
                                    ' and folio. The series type then chooses ContabilizaFactura
                                    ' for CFDI or ContabilizaNotaDeCredito for CNCR, and the
                                    ' returned text is shown to the user.
                                    Dim ParamObtenInfoFactura As CLS_Book_Document = BoContabiliza.ObtenInfoFACTURA(serieInfo.Serie, ConsecutivoFactura)

                                    If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CFDI Then

                                        RetorndoDeConta = BoContabiliza.ContabilizaFactura(clMinetra.Contabilizacionautomaticadefacturas, ParamObtenInfoFactura)
                                        MessageBox.Show(clMinetra.ResultadodeContabilizaFactura_ + RetorndoDeConta, String.Empty,
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                    If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CNCR Then

                                        RetorndoDeConta = BoContabiliza.ContabilizaNotaDeCredito(clMinetra.Contabilizacionautomaticadefacturas,
                                                                                                                ParamObtenInfoFactura)
                                        MessageBox.Show(clMinetra.ResultadodeContabilizaNC_ + RetorndoDeConta, String.Empty,
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Else
                                    Select Case MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion
                                        Case 1
                                        Case 2
                                            Dim RetorndoDeConta As String = String.Empty
                                            ' On this path the ContabilizaSMBAL instance is cast
                                            ' to ContabilizaBAL to read the document, then its own
                                            ' ContabilizaFactura posts it. Only the CFDI type is
                                            ' posted here.
                                            Dim BoContabiliza As New ContabilizaSMBAL()
                                            Dim IdCliente As Integer = serieInfo.BookId

                                            Dim ConsecutivoFactura As Integer = folio

                                            Dim ParamObtenInfoFactura As CLS_Book_Document = CType(BoContabiliza, ContabilizaBAL).ObtenInfoFACTURA(serieInfo.Serie, ConsecutivoFactura)

                                            If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CFDI Then

                                                RetorndoDeConta = BoContabiliza.ContabilizaFactura(clMinetra.Contabilizacionautomaticadefacturas, ParamObtenInfoFactura)
                                                MessageBox.Show(clMinetra.ResultadodeContabilizaFactura_ + RetorndoDeConta, String.Empty,
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            End If

                                            Exit Select

                                    End Select
                                End If
                            End If
                        End If

                        ' The acknowledgement is resent only with a non-null AF016S cell, a row
                        ' flagged EsPrespago, IsAutoSendAcuse on and a loaded comprobante with a
                        ' positive Id.
                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_IMPRIMIENDO_Y_ENVIANDO_POR_CORREO)
                        MyBase.SetProgramMessage(Constantes.MSG_VALIDANDO_ACUSE_DE_CANCELACION)

                        If Not Information.IsDBNull(TryCast(gvOperaciones.GetSelectedRow(0), DataRowView)(MOD_General.AF016S)) Then

                            If EsPrespago AndAlso _
                                MOD_General.gGeneralConfig.IsAutoSendAcuse AndAlso _
                                Not comprobante Is Nothing AndAlso _
                                comprobante.Id > 0 Then

                                ' A DBNull acknowledgement counts as empty. Any non-empty value
                                ' resends the grid selection by e-mail through
                                ' hcCFDIs.ReSendByEmail. Otherwise only an error text goes to the
                                ' status bar, and the run continues.
                                If (If(Information.IsDBNull(comprobante.AcuseCancelado), String.Empty, comprobante.AcuseCancelado)) <> String.Empty Then

                                    MyBase.SetProgramMessage(Constantes.MSG_ENVIANDO_DOCUMENTOS)
                                    MyBase.ProcessTabKey(True)

                                    Me.hcCFDIs.ReSendByEmail(Me.gvOperaciones, Me.gcOperaciones, False)

                                    MyBase.SetProgramMessage(String.Empty)
                                Else
                                    MyBase.SetProgramMessage(Constantes.ERROR_VERIFICA_ACUSE_DE_CANCELACION)
                                End If

                            End If

                        End If

                        'Pedir periodo y mes de la herramienta


                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_CREANDO_REFACTURACION)
                        MyBase.SetProgramMessage(Constantes.MSG_CREANDO_REFACTURACION)

                        ' CopyOperationRefacturacion receives the selection count, ids, serie,
                        ' application name, RFC and original date, and returns an integer.
                        ' GetOperacion later uses it with serieInfo to load the operation to
                        ' stamp, and every user message below appends it after the serie.
                        Dim bookTmp As Integer = hcCFDIs.CopyOperationRefacturacion(iQtySelected, idcomprobante, idLibro, serie, cl.APLICACION_NOMBRE, RFCCliente, dFechaAntes)

                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_TERMINANDO_EL_PROCESO)
                        MyBase.SetProgramMessage(Constantes.MSG_SPLASH_FINALIZANDO)

                        ' datinicial fixes one timestamp. It is used as both InvoiceDate and
                        ' FechaFactura of the new operation, and in the process-month check.
                        Dim datinicial As Date = Now

                        ' GlbResultadoEnvioEmail is OK here and nothing changes it before its
                        ' test, so the generation block below runs.
                        Dim GlbResultadoEnvioEmail As DialogResult = DialogResult.OK

                        Dim bTipoCfiObj As New CLS_TipoComprobanteBAL()

                        Dim bLibroInternalVar As New CLS_ProjectVariableBAL
                        ' The process month and year come from the project variables ProceMes and
                        ' ProceAnio under cl.FACT000012, with the system month and year as
                        ' fallback. A stored month outside 1 to 12 makes the later New DateTime
                        ' throw, which the outer Catch reports.
                        Dim InternalVariable As CLS_ProjectVariableInfo = bLibroInternalVar.GetProjectVariable(cl.FACT000012, cl.FACT000012, clMinetra.ProceMes)
                        If InternalVariable IsNot Nothing Then
                            mes = InternalVariable.NumeroValue
                        Else
                            'Se toma el mes del sistema
                            mes = Now.Month
                        End If

                        InternalVariable = bLibroInternalVar.GetProjectVariable(cl.FACT000012, cl.FACT000012, clMinetra.ProceAnio)
                        If InternalVariable IsNot Nothing Then
                            ano = InternalVariable.NumeroValue
                        Else
                            'Se toma el año del sistema
                            ano = Now.Year
                        End If

                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_VALIDANDO_SERIE)

                        Dim serieBal As New CLS_SerieBAL()
                        ' For non-v40 configurations, ultimofolio10 is LastFolio minus ten
                        ' percent, rounded to Integer. With LastFolio 500 it is 450, so the
                        ' warning appears only when NextFolio - 1 equals exactly 450, that is,
                        ' with 50 folios left.
                        Dim seriesList As List(Of CLS_SerieInfo) = serieBal.GetSeriesComprobantes()
                        If gGeneralConfig.CFDVersion <> eCFDVersion.v40 Then
                            For Each serie1 As CLS_SerieInfo In seriesList
                                Dim serieTmp As CLS_SerieInfo = serieBal.GetSerie(serie1.Id)
                                Dim ultimofolio10 As Integer = -(serieTmp.LastFolio * 0.1) + serieTmp.LastFolio
                                If ultimofolio10 = (serieTmp.NextFolio - 1) Then
                                    MessageBox.Show(String.Format("La serie {0}, se encuentras con {1} folio restantes,{2} Por favor solicite más Folios al Banco",
                                                              serieTmp.Serie.ToString().Trim, serieTmp.LastFolio - ultimofolio10), "Folios",
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Next
                        End If

                        ' pagosForm only supplies the account picker used when the user chooses to
                        ' generate a payment. It shares this form's message bar item and splash
                        ' manager.
                        Dim pagosForm As New CLS_RecepcionPagos() With {
                            .ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem,
                            .SplashScreenManager1 = Me.SplashScreenManager1
                        }
                        If GlbResultadoEnvioEmail = DialogResult.OK Then

                            For iRow As Integer = 0 To (iQtySelected - 1)

                                ' A series flagged OmitirFactura gets only a message and no new
                                ' CFDI.
                                If serieInfo.OmitirFactura Then

                                    MessageBox.Show("Serie omitir de la fact global{0}.")
                                Else

                                    Dim tipoComprobante As CLS_TipoComprobanteInfo = bTipoCfiObj.GetTipoComprobante(serieInfo.OperationType)
                                    ' The loaded operation is re-dated to datinicial and given the
                                    ' comprobante type resolved from the series' OperationType
                                    ' before any validation reads it.
                                    Dim objOperacion As CLS_OperacionInfo = operacionBal.GetOperacion(serieInfo, bookTmp)

                                    objOperacion.InvoiceDate = datinicial
                                    objOperacion.FechaFactura = datinicial
                                    objOperacion.TipoComprobante = tipoComprobante

                                    ' The new date is compared with day 1 of the process period.
                                    ' With process month 7 and a new date in month 6 of the same
                                    ' year, the date is earlier, so the flag is set and no CFDI is
                                    ' created. A date on or after day 1 of that month continues.
                                    If objOperacion.InvoiceDate < New DateTime(ano, mes, 1) Then
                                        _CanceDisplayMessage = True
                                    Else
                                        Dim Cclient As CLS_ClientInfo = Nothing
                                        ' When IDCliente is 0, the client is looked up by receptor
                                        ' RFC alone; otherwise the RFC and the id together pick
                                        ' the client whose account is checked below.
                                        If objOperacion.IDCliente = 0 Then
                                            Cclient = clienteBal.GetClient(objOperacion.Receptor.Rfc)
                                        Else
                                            Cclient = clienteBal.GetClient(objOperacion.Receptor.Rfc, objOperacion.IDCliente)
                                        End If

                                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_CONTABILIZA_FACTURA)

                                        ' An operation without detail lines skips all validation
                                        ' and creation.
                                        If objOperacion.Detalle.Count > 0 Then
                                            ' Posting eligibility starts from
                                            ' CxCContabilizaAutomatica. The IMPT01 book is loaded
                                            ' at document 1. When its first header row has
                                            ' Tipo_documento equal to Constantes.NOTADECREDITO
                                            ' (ignoring case), posting also requires the header's
                                            ' FACT000003 value to differ, case-sensitively, from
                                            ' the operation's MetodoPago; an exact match turns
                                            ' posting off.
                                            Dim bAplicaContabilizacionAutomaticaDeFacturas As Boolean = gGeneralConfig.CxCContabilizaAutomatica

                                            Dim ProArmadoBook As New CLS_Book_Document(New CLS_Book().GetBook(Constantes.IMPT01))
                                            ProArmadoBook.SetNumDocto(1)

                                            If String.Compare(ProArmadoBook.dtEnc.Rows(0)("Tipo_documento"), Constantes.NOTADECREDITO, True) = 0 Then
                                                bAplicaContabilizacionAutomaticaDeFacturas =
                                                    gGeneralConfig.CxCContabilizaAutomatica _
                                                        And
                                                    (String.Compare(ProArmadoBook.dtEnc.Rows(0)(FACT000003),
                                                                    objOperacion.MetodoPago, False) <> 0)
                                            End If

                                            ' For process 0, a client without CveCtaContable is
                                            ' skipped with a message when v40 and posting apply,
                                            ' and Continue For moves on without creating a CFDI.
                                            ' Each detail's Identificacion is then searched in the
                                            ' table from cxc_ObtenProductosSinCuenta; any hit
                                            ' records the id in idCxC and clears bPasoDocument.
                                            If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                                If String.IsNullOrEmpty(Cclient.CveCtaContable) Then
                                                    If MOD_General.gGeneralConfig.CFDVersion = eCFDVersion.v40 Then
                                                        If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                            MessageBox.Show(clMinetra.ElclienteD & Cclient.RFC & clMinetra.NocuentaPcontabilizar & serie & bookTmp, clMinetra.Facturacion,
                                                                        MessageBoxButtons.OK)
                                                            Continue For
                                                        End If

                                                    End If
                                                End If

                                                If gGeneralConfig.CFDVersion = eCFDVersion.v40 Then
                                                    If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                        Dim Retorno As DataTable = CLS_ProductoBAL.cxc_ObtenProductosSinCuenta()

                                                        For i As Integer = 0 To (objOperacion.Detalle.Count - 1)
                                                            ' The filter is built by concatenation as
                                                            ' ID_Concepto = value. An empty result array means
                                                            ' the product does have an account.
                                                            Dim Resultado As DataRow() = Retorno.Select("ID_Concepto = " +
                                                                                                            objOperacion.Detalle(i).
                                                                                                                Identificacion.
                                                                                                                ToString())
                                                            If Not IsNothing(Resultado) Then
                                                                If Resultado.Length > 0 Then
                                                                    idCxC = objOperacion.Detalle(i).Identificacion.ToString()
                                                                    bPasoDocument = False
                                                                End If
                                                            End If
                                                        Next
                                                    End If
                                                End If
                                            End If

                                            ' For process 2, the client is replaced by
                                            ' ContabilizaSMBAL.GetClient by RFC and commercial
                                            ' name. Each of these shows a message and skips the
                                            ' row through Continue For: a missing client, a peso
                                            ' operation whose client lacks CveCtaContable, missing
                                            ' dollar accounts, or products lacking accounts.
                                            If bAplicaContabilizacionAutomaticaDeFacturas Then
                                                If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                                    Dim BOCuentasStandar As New ContabilizaSMBAL()

                                                    Cclient = Nothing

                                                    Cclient =
                                                            BOCuentasStandar.GetClient(objOperacion.Receptor.Rfc,
                                                                                        objOperacion.Receptor.NombreComercial)

                                                    If Cclient Is Nothing Then
                                                        MessageBox.Show(
                                                            String.Concat(clMinetra.ElclienteD, objOperacion.Receptor.Rfc,
                                                                            clMinetra.Conelsiguientenombredecliente,
                                                                        objOperacion.Receptor.NombreComercial,
                                                                        clMinetra.ypresentaerroralitentardeclonarlacuentacontable, serie, CStr(bookTmp)),
                                                            clMinetra.Facturacion,
                                                            MessageBoxButtons.OK)

                                                        Continue For
                                                    End If

                                                    If (objOperacion.Moneda = cl.PESOS) Then
                                                        If String.IsNullOrEmpty(Cclient.CveCtaContable) Then
                                                            If MOD_General.gGeneralConfig.CFDVersion = eCFDVersion.v40 Then
                                                                If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                                    MessageBox.Show(clMinetra.ElclienteD & Cclient.RFC & clMinetra.NocuentaPcontabilizar & serie & bookTmp, clMinetra.Facturacion, MessageBoxButtons.OK)
                                                                    Continue For

                                                                End If
                                                            End If
                                                        End If
                                                    End If

                                                    If objOperacion.Moneda = cl.DOLARES Then

                                                        ' ValidaCuentasConfiguradasDolares returns a
                                                        ' description of the missing accounts, or an empty
                                                        ' string when nothing is missing.
                                                        Dim resultadoFalla As String =
                                                                BOCuentasStandar.ValidaCuentasConfiguradasDolares(
                                                                    Cclient.RFC, Cclient.NombreComercial)

                                                        If Not String.IsNullOrEmpty(resultadoFalla) Then
                                                            MessageBox.Show(clMinetra.Faltanlassiguientescuentasconfiguradadmindeclientes & resultadoFalla &
                                                                            clMinetra.Paraeliclienteasc & Cclient.RFC &
                                                                            clMinetra.PorTanto & serie & bookTmp, clMinetra.Facturacion,
                                                                            MessageBoxButtons.OK)
                                                            Continue For
                                                        End If
                                                    End If

                                                    ' Product failures are collected rather than
                                                    ' reported one by one. A single message lists every
                                                    ' detail line whose trimmed id fails
                                                    ' ValidaProductosSin2cuentas, and then the row is
                                                    ' skipped.
                                                    Dim productoFalla As String = String.Empty
                                                    For i As Integer = 0 To (objOperacion.Detalle.Count - 1)
                                                        Dim ProductoS = objOperacion.Detalle(i).Identificacion.ToString().Trim()
                                                        Dim Resultado = BOCuentasStandar.ValidaProductosSin2cuentas(
                                                            (ProductoS))

                                                        If Not String.IsNullOrEmpty(Resultado) Then
                                                            productoFalla &=
                                                                    clMinetra.ElproductoD2 & ProductoS & clMinetra.Nocuentacontabledefinidaparaeliva & Resultado &
                                                                                    clMinetra.PorTanto & serie & bookTmp & ConstantesMinetra.Facturacion

                                                        End If
                                                    Next

                                                    If Not String.IsNullOrEmpty(productoFalla) Then

                                                        MessageBox.Show(productoFalla, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                                        Continue For
                                                    End If
                                                End If
                                            End If

                                            ' Creation goes ahead only if no product without an
                                            ' account was found earlier; otherwise the Else
                                            ' reports idCxC.
                                            If bPasoDocument Then
                                                SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_CREANDO_CFDI)

                                                ' The addenda is chosen by receptor RFC, operation
                                                ' type and order number, and handed to the CFDI
                                                ' builder.
                                                Dim VMAddenda As CLS_AddendaInfo = _
                                                    CLS_Addenda.SelectAddenda(objOperacion.Receptor.Rfc,
                                                                              objOperacion.TipoComprobante.TipoOperacion,
                                                                              objOperacion.NumeroOrden)


                                                ' These extra steps apply only to a v40 CFDI with
                                                ' MetodoPago equal to Constantes.MprNeutro and
                                                ' posting enabled. The client's account must exist
                                                ' in the catalog: always checked for process 0, and
                                                ' for process 2 only in pesos. Otherwise Exit Sub
                                                ' ends the whole run, not just this row, and leaves
                                                ' the earlier cancellation and copy as they are.
                                                If (MOD_General.gGeneralConfig.CFDVersion = eCFDVersion.v40 _
                                                    AndAlso objOperacion.TipoComprobante.TipoCfd = TypeCFD.CFDI _
                                                    AndAlso objOperacion.MetodoPago = Constantes.MprNeutro) Then

                                                    If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                        If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                                            Dim ctaB = New CLS_CuentaContableBAL()
                                                            Dim Busqueda = ctaB.GetCuentaInfo(Cclient.CveCtaContable)

                                                            If IsNothing(Busqueda) Then
                                                                MessageBox.Show(String.Format(clMinetra.LaCuentaContableNoExisteEnElCatalogo, Cclient.CveCtaContable))
                                                                Exit Sub
                                                            End If
                                                        End If
                                                        If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                                                            If (objOperacion.Moneda = cl.PESOS) Then

                                                                Dim ctaB = New CLS_CuentaContableBAL()
                                                                Dim Busqueda = ctaB.GetCuentaInfo(Cclient.CveCtaContable)

                                                                If IsNothing(Busqueda) Then
                                                                    MessageBox.Show(String.Format(clMinetra.LaCuentaContableNoExisteEnElCatalogo, Cclient.CveCtaContable))
                                                                    Exit Sub
                                                                End If

                                                            End If
                                                        End If
                                                        ' The answer to the payment question becomes
                                                        ' GenPago. Yes without a CveCtaContablePago opens
                                                        ' the account picker on a throwaway ButtonEdit and
                                                        ' copies its EditValue; no selection stops the run.
                                                        ' No also stops the run before the CFDI is created.
                                                        Dim resultadoGenPago As Object =
                                                                MessageBox.Show(cl.GENPAGODOCTOS, cl.APLICACION, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                                        objOperacion.GenPago = IIf((resultadoGenPago = Windows.Forms.DialogResult.Yes), True, False)

                                                        If resultadoGenPago = Windows.Forms.DialogResult.Yes Then

                                                            If String.IsNullOrEmpty(objOperacion.CveCtaContablePago) Then
                                                                Dim tbPagos As New ButtonEdit
                                                                pagosForm.AyudaCuentasPago(tbPagos)
                                                                If tbPagos.EditValue IsNot Nothing Then
                                                                    objOperacion.CveCtaContablePago = tbPagos.EditValue
                                                                Else
                                                                    MessageBox.Show(cl.NO_SELECCIONO_CLTPROPIEDAD)
                                                                    Exit Sub
                                                                End If
                                                            End If

                                                        Else

                                                            Exit Sub

                                                        End If
                                                    End If
                                                End If

                                                ' comprobante is cleared so the test below reflects
                                                ' only this creation attempt, not the record loaded
                                                ' earlier.
                                                comprobante = Nothing

                                                ' Creation has one retry. An error whose message
                                                ' contains cl.ERRORLIMITES sets
                                                ' operacionBal.m_ErrorLimites and calls the builder
                                                ' again, and an error in that retry escapes to the
                                                ' outer Catch. Any other error is shown and
                                                ' comprobante stays Nothing, so saved is not set and
                                                ' nothing is posted.
                                                Try
                                                    SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_IMPRIMIENDO_Y_ENVIANDO_POR_CORREO)
                                                    comprobante = operacionBal.CreateCfdWithLorvavexLibrary2(objOperacion, VMAddenda)

                                                Catch ex As Exception

                                                    If ex.Message.Contains(cl.ERRORLIMITES) Then

                                                        operacionBal.m_ErrorLimites = True

                                                        comprobante = operacionBal.CreateCfdWithLorvavexLibrary2(objOperacion, VMAddenda)
                                                    Else

                                                        MessageBox.Show(ex.Message, cl.APLICACION, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                                    End If

                                                End Try

                                                If comprobante IsNot Nothing Then

                                                    ' The configuration flags map to PrintAndSendByMail
                                                    ' arguments: send and print give (True, True), send
                                                    ' only gives (False, True), and print only gives
                                                    ' (True, False), so the first argument is print and
                                                    ' the second is send.
                                                    If (gGeneralConfig.SeEnviaAlGenerar Or gGeneralConfig.SeImprimeAlGenerar) Then

                                                        If gGeneralConfig.SeEnviaAlGenerar And gGeneralConfig.SeImprimeAlGenerar Then

                                                            comprobanteBal.PrintAndSendByMail(comprobante, True, True)

                                                        ElseIf gGeneralConfig.SeEnviaAlGenerar Then

                                                            comprobanteBal.PrintAndSendByMail(comprobante, False, True)

                                                        Else

                                                            comprobanteBal.PrintAndSendByMail(comprobante, True, False)

                                                        End If

                                                    End If

                                                    ' saved is set for any created comprobante, even
                                                    ' when neither printing nor sending is configured.
                                                    saved = 1

                                                End If

                                                ' The new invoice is posted through the same two
                                                ' paths as the cancellation, each only for a CFDI
                                                ' series type. Process 0 uses ContabilizaBAL with
                                                ' the folio as a String, and process 2 uses
                                                ' ContabilizaSMBAL with it as an Integer.
                                                If saved > 0 Then
                                                    If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                        SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_ENVIANDO_MAIL_AL_CLIENTE)

                                                        If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                                                            Dim RetorndoDeConta1 As String = String.Empty
                                                            Dim BoContabiliza As New ContabilizaBAL()
                                                            Dim IdCliente As Integer = serieInfo.BookId
                                                            Dim ConsecutivoFactura1 As String = objOperacion.FolioNumber

                                                            Dim ParamObtenInfoFactura As CLS_Book_Document = BoContabiliza.ObtenInfoFACTURA(serieInfo.Serie, ConsecutivoFactura1)
                                                            If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CFDI Then

                                                                RetorndoDeConta1 = BoContabiliza.ContabilizaFactura(clMinetra.Contabilizacionautomaticadefacturas, ParamObtenInfoFactura)

                                                                MessageBox.Show(
                                                                    clMinetra.ResultadodeContabilizaFactura_ + RetorndoDeConta1, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                            End If
                                                        Else
                                                            Select Case MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion
                                                                Case 1
                                                                Case 2
                                                                    Dim RetorndoDeConta1 As String = String.Empty
                                                                    Dim BoContabiliza As New ContabilizaSMBAL()
                                                                    Dim IdCliente As Integer = serieInfo.BookId
                                                                    Dim ConsecutivoFactura1 As Integer = objOperacion.FolioNumber

                                                                    Dim ParamObtenInfoFactura As CLS_Book_Document = CType(BoContabiliza, ContabilizaBAL).ObtenInfoFACTURA(serieInfo.Serie, ConsecutivoFactura1)
                                                                    If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CFDI Then

                                                                        RetorndoDeConta1 = BoContabiliza.ContabilizaFactura(clMinetra.Contabilizacionautomaticadefacturas, ParamObtenInfoFactura)

                                                                        MessageBox.Show(
                                                                            clMinetra.ResultadodeContabilizaFactura_ + RetorndoDeConta1, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                                    End If
                                                                    Exit Select
                                                            End Select
                                                        End If

                                                    End If

                                                End If

                                                If New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.CFDI Then

                                                    ' Only a replacement whose relation type is
                                                    ' clMinetra.RelacionNotasCreditoParaFacturaDevolucionSobreFacturaGlobal
                                                    ' gets a credit note. The relation status is set
                                                    ' first, and the note is built from the new
                                                    ' comprobante and stamped with its own addenda. It
                                                    ' is then printed or sent with the same flags and,
                                                    ' when automatic posting applies, posted as a credit
                                                    ' note.
                                                    If objOperacion.TipoRelacionCFDIRelacionado = clMinetra.RelacionNotasCreditoParaFacturaDevolucionSobreFacturaGlobal Then

                                                        ' CreateNotaByComprobante builds the note's
                                                        ' operation from the new comprobante; a Nothing
                                                        ' result means no note is stamped or posted.
                                                        Dim docRelacionBal As New CLS_DocumentoRelacionBAL()

                                                        Dim operacion As New CLS_OperacionInfo()

                                                        docRelacionBal.SetEstatusRelacion(comprobante, True)

                                                        operacion = docRelacionBal.CreateNotaByComprobante(comprobante)

                                                        If Not Information.IsNothing(operacion) Then

                                                            Dim VMAddendaNota As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(operacion.Receptor.Rfc, operacion.TipoComprobante.TipoOperacion, operacion.NumeroOrden)
                                                            Dim catalogoSerieAMov As CLS_ComprobanteInfo = operacionBal.CreateCfdWithLorvavexLibrary2(operacion, VMAddendaNota)

                                                            If Not catalogoSerieAMov Is Nothing Then

                                                                If (gGeneralConfig.SeEnviaAlGenerar Or gGeneralConfig.SeImprimeAlGenerar) Then

                                                                    If gGeneralConfig.SeEnviaAlGenerar And gGeneralConfig.SeImprimeAlGenerar Then

                                                                        comprobanteBal.PrintAndSendByMail(catalogoSerieAMov, True, True)

                                                                    ElseIf gGeneralConfig.SeEnviaAlGenerar Then

                                                                        comprobanteBal.PrintAndSendByMail(catalogoSerieAMov, False, True)

                                                                    Else

                                                                        comprobanteBal.PrintAndSendByMail(catalogoSerieAMov, True, False)

                                                                    End If

                                                                End If

                                                                saved = 1

                                                            End If

                                                            ' The credit note is posted through ContabilizaBAL
                                                            ' whatever the process setting, and this step does
                                                            ' not depend on whether the note's CFDI was created.
                                                            If bAplicaContabilizacionAutomaticaDeFacturas Then

                                                                Dim RetorndoDeConta1 As String = String.Empty
                                                                Dim BoPortalBoContabiliza As New ContabilizaBAL()

                                                                Dim portalIdCliente As Integer = operacion.Serie.BookId
                                                                Dim portalNumeroDeFolio As Integer = operacion.FolioNumber

                                                                ' The document to post is looked up by the original
                                                                ' series code serieInfo.Serie together with the
                                                                ' note's own folio number, under the
                                                                ' Contabilizacionautomaticadenotasdecredito key
                                                                ' instead of the invoice key.
                                                                Dim portalParamObtenInfoFactura As CLS_Book_Document = BoPortalBoContabiliza.ObtenInfoFACTURA(serieInfo.Serie, portalNumeroDeFolio)
                                                                RetorndoDeConta1 = BoPortalBoContabiliza.ContabilizaNotaDeCredito(clMinetra.Contabilizacionautomaticadenotasdecredito, portalParamObtenInfoFactura)

                                                                MessageBox.Show(
                                                                        clMinetra.ResultadodeContabilizaNC_ + RetorndoDeConta1, String.Empty,
                                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                            End If

                                                        End If

                                                    End If

                                                End If
                                                'FIN DEL ENVIO DE DOCUMENTO RELACIONADO CANCELACION DE FACTURA GLOBAL
                                            Else
                                                ' This branch is reached when a product without an
                                                ' account cleared bPasoDocument; idCxC names the
                                                ' last such product.
                                                MessageBox.Show(clMinetra.Elproducto & idCxC & clMinetra.NotieneconfigurationdecntasCONTblprodsinctasCONTcontLaaplicacion & serie & bookTmp,
                                                                    clMinetra.Facturacion, MessageBoxButtons.OK)
                                            End If
                                        End If
                                    End If
                                End If
                            Next

                            SplashScreenManager1.SetWaitFormDescription(Constantes.MSG_SPLASH_VALIDANDO_GENERACION_PETICION_CANCELACION_TIMBRADO)

                            ' The final summary needs no blocked product and at least one saved
                            ' document. Resto switches to Constantes.CFDISinAcuse when the date
                            ' check raised _CanceDisplayMessage.
                            If bPasoDocument And saved > 0 Then

                                Dim Resto As String = Constantes.EstadoDeTimbre_DeRefacturacion
                                Dim AMBIENTEAPREPROD As String = String.Empty
                                Dim RazonDeErrorDeTimbre As String = String.Empty

                                If _CanceDisplayMessage Then
                                    Resto = Constantes.CFDISinAcuse
                                End If

                                'Validación del estatus del Comprobante
                                If gGeneralConfig.CFDVersion = eCFDVersion.v20 OrElse gGeneralConfig.CFDVersion = eCFDVersion.v22 Then
                                    ' The environment text depends on the version: v20 and v22
                                    ' give AMBIENTE_CFD, and v30 and v33 give AMBIENTE_CFDI, plus
                                    ' AMBIENTE_DE_PRUEBAS as the reason when not in production.
                                    ' v40, which the earlier version check requires, matches none
                                    ' of these, so both texts stay empty.
                                    AMBIENTEAPREPROD = Constantes.AMBIENTE_CFD
                                ElseIf (gGeneralConfig.CFDVersion = eCFDVersion.v30 OrElse gGeneralConfig.CFDVersion = eCFDVersion.v33) AndAlso Not gGeneralConfig.CFDIEnProduccion Then
                                    AMBIENTEAPREPROD = Constantes.AMBIENTE_CFDI
                                    RazonDeErrorDeTimbre = Constantes.AMBIENTE_DE_PRUEBAS
                                ElseIf (gGeneralConfig.CFDVersion = eCFDVersion.v30 OrElse gGeneralConfig.CFDVersion = eCFDVersion.v33) AndAlso gGeneralConfig.CFDIEnProduccion Then
                                    AMBIENTEAPREPROD = Constantes.AMBIENTE_CFDI
                                End If

                                ' bEnableEvents is restored before btnCancelar.PerformClick, so
                                ' any handler on this form that checks the flag responds to the
                                ' programmatic click. Finally sets it again anyway.
                                bEnableEvents = True

                                btnCancelar.PerformClick()
                                ' AMBIENTEAPREPROD, Resto and the error reason fill positions 0, 1
                                ' and 2 of Constantes.Refacturaciondel.
                                MessageBox.Show(String.Format(Constantes.Refacturaciondel, AMBIENTEAPREPROD, Resto, RazonDeErrorDeTimbre), cl.BaseDeConocimiento, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If

                    End If

                Next

                ' Leaving here still runs the Finally block.
                Exit Sub

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally

                MyBase.SetProgramMessage(String.Empty)

                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                Me.Cursor = Cursors.Default

                ' Resetting the guard is what lets the next click run; without it, every later
                ' click on btnRefacturar would be ignored.
                bEnableEvents = True

            End Try

        End If

    End Sub
#End Region

End Class
